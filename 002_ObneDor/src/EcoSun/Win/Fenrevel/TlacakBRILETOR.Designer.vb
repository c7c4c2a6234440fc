Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BDatePocDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControIPocDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateKonDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlKonDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckZahrnutAjVI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxVyberSkladov = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlVyberSkladov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxVyberSkupKariet = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlVyberSkupKariet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxVyberDodavatela = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlVyberDodavatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDatePocDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDatePocDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControIPocDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateKonDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateKonDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlKonDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZahrnutAjVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberSkladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberSkladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberSkupKariet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberSkupKariet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberDodavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberDodavatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberDodavatela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberSkupKariet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberSkladov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZahrnutAjVI)
        Me.BLayoutControl1.Controls.Add(Me.BDateKonDatum)
        Me.BLayoutControl1.Controls.Add(Me.BDatePocDatum)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(744, 167, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControIPocDatum, Me.EmptySpaceItem1, Me.BLayoutControlKonDatum, Me.BLayoutControlVyberSkladov, Me.BLayoutControlVyberSkupKariet, Me.BLayoutControlVyberDodavatela, Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BDatePocDatum
        '
        Me.BDatePocDatum.EditValue = Nothing
        Me.BDatePocDatum.EnterIndex = 0
        Me.BDatePocDatum.EnterStop = False
        Me.BDatePocDatum.HodnotaAutomatickyPamatat = True
        Me.BDatePocDatum.Location = New System.Drawing.Point(24, 5)
        Me.BDatePocDatum.Name = "BDatePocDatum"
        Me.BDatePocDatum.NoUpAndDown = True
        Me.BDatePocDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDatePocDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDatePocDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDatePocDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDatePocDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BDatePocDatum.Properties.EditFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDatePocDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDatePocDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDatePocDatum.Size = New System.Drawing.Size(121, 20)
        Me.BDatePocDatum.StyleController = Me.BLayoutControl1
        Me.BDatePocDatum.TabIndex = 4
        '
        'BLayoutControIPocDatum
        '
        Me.BLayoutControIPocDatum.Control = Me.BDatePocDatum
        Me.BLayoutControIPocDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControIPocDatum.Name = "BLayoutControIPocDatum"
        Me.BLayoutControIPocDatum.Size = New System.Drawing.Size(150, 30)
        Me.BLayoutControIPocDatum.Text = "Od"
        Me.BLayoutControIPocDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControIPocDatum.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControIPocDatum.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 149)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 234)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateKonDatum
        '
        Me.BDateKonDatum.EditValue = Nothing
        Me.BDateKonDatum.EnterIndex = 0
        Me.BDateKonDatum.EnterStop = False
        Me.BDateKonDatum.HodnotaAutomatickyPamatat = True
        Me.BDateKonDatum.Location = New System.Drawing.Point(173, 5)
        Me.BDateKonDatum.Name = "BDateKonDatum"
        Me.BDateKonDatum.NoUpAndDown = True
        Me.BDateKonDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateKonDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateKonDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateKonDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateKonDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateKonDatum.Properties.EditFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateKonDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateKonDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateKonDatum.Size = New System.Drawing.Size(132, 20)
        Me.BDateKonDatum.StyleController = Me.BLayoutControl1
        Me.BDateKonDatum.TabIndex = 5
        '
        'BLayoutControlKonDatum
        '
        Me.BLayoutControlKonDatum.Control = Me.BDateKonDatum
        Me.BLayoutControlKonDatum.Location = New System.Drawing.Point(150, 0)
        Me.BLayoutControlKonDatum.Name = "BLayoutControlKonDatum"
        Me.BLayoutControlKonDatum.Size = New System.Drawing.Size(160, 30)
        Me.BLayoutControlKonDatum.Text = "Do"
        Me.BLayoutControlKonDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlKonDatum.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlKonDatum.TextToControlDistance = 5
        '
        'BCheckZahrnutAjVI
        '
        Me.BCheckZahrnutAjVI.EnterIndex = 0
        Me.BCheckZahrnutAjVI.EnterStop = False
        Me.BCheckZahrnutAjVI.HodnotaAutomatickyPamatat = True
        Me.BCheckZahrnutAjVI.Location = New System.Drawing.Point(5, 125)
        Me.BCheckZahrnutAjVI.Name = "BCheckZahrnutAjVI"
        Me.BCheckZahrnutAjVI.Properties.Caption = "Zahrnúť aj VI (interný výdaj)"
        Me.BCheckZahrnutAjVI.Size = New System.Drawing.Size(445, 19)
        Me.BCheckZahrnutAjVI.StyleController = Me.BLayoutControl1
        Me.BCheckZahrnutAjVI.TabIndex = 6
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckZahrnutAjVI
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(455, 29)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        Me.BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckedComboBoxVyberSkladov
        '
        Me.BCheckedComboBoxVyberSkladov.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberSkladov.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberSkladov.Location = New System.Drawing.Point(149, 35)
        Me.BCheckedComboBoxVyberSkladov.Name = "BCheckedComboBoxVyberSkladov"
        Me.BCheckedComboBoxVyberSkladov.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberSkladov.NoUpAndDown = False
        Me.BCheckedComboBoxVyberSkladov.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(248, 248, 223)
        Me.BCheckedComboBoxVyberSkladov.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberSkladov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberSkladov.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberSkladov.Size = New System.Drawing.Size(301, 20)
        Me.BCheckedComboBoxVyberSkladov.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberSkladov.TabIndex = 7
        '
        'BLayoutControlVyberSkladov
        '
        Me.BLayoutControlVyberSkladov.Control = Me.BCheckedComboBoxVyberSkladov
        Me.BLayoutControlVyberSkladov.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlVyberSkladov.Name = "BLayoutControlVyberSkladov"
        Me.BLayoutControlVyberSkladov.Size = New System.Drawing.Size(455, 30)
        Me.BLayoutControlVyberSkladov.Text = "Výber skladov"
        Me.BLayoutControlVyberSkladov.TextSize = New System.Drawing.Size(139, 13)
        '
        'BCheckedComboBoxVyberSkupKariet
        '
        Me.BCheckedComboBoxVyberSkupKariet.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberSkupKariet.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberSkupKariet.Location = New System.Drawing.Point(149, 65)
        Me.BCheckedComboBoxVyberSkupKariet.Name = "BCheckedComboBoxVyberSkupKariet"
        Me.BCheckedComboBoxVyberSkupKariet.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberSkupKariet.NoUpAndDown = False
        Me.BCheckedComboBoxVyberSkupKariet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(248, 248, 223)
        Me.BCheckedComboBoxVyberSkupKariet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberSkupKariet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberSkupKariet.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberSkupKariet.Size = New System.Drawing.Size(301, 20)
        Me.BCheckedComboBoxVyberSkupKariet.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberSkupKariet.TabIndex = 8
        '
        'BLayoutControlVyberSkupKariet
        '
        Me.BLayoutControlVyberSkupKariet.Control = Me.BCheckedComboBoxVyberSkupKariet
        Me.BLayoutControlVyberSkupKariet.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlVyberSkupKariet.Name = "BLayoutControlVyberSkupKariet"
        Me.BLayoutControlVyberSkupKariet.Size = New System.Drawing.Size(455, 30)
        Me.BLayoutControlVyberSkupKariet.Text = "Výber skupiny kariet"
        Me.BLayoutControlVyberSkupKariet.TextSize = New System.Drawing.Size(139, 13)
        '
        'BCheckedComboBoxVyberDodavatela
        '
        Me.BCheckedComboBoxVyberDodavatela.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberDodavatela.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberDodavatela.Location = New System.Drawing.Point(149, 95)
        Me.BCheckedComboBoxVyberDodavatela.Name = "BCheckedComboBoxVyberDodavatela"
        Me.BCheckedComboBoxVyberDodavatela.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberDodavatela.NoUpAndDown = False
        Me.BCheckedComboBoxVyberDodavatela.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(248, 248, 223)
        Me.BCheckedComboBoxVyberDodavatela.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberDodavatela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberDodavatela.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberDodavatela.Size = New System.Drawing.Size(301, 20)
        Me.BCheckedComboBoxVyberDodavatela.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberDodavatela.TabIndex = 9
        '
        'BLayoutControlVyberDodavatela
        '
        Me.BLayoutControlVyberDodavatela.Control = Me.BCheckedComboBoxVyberDodavatela
        Me.BLayoutControlVyberDodavatela.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlVyberDodavatela.Name = "BLayoutControlVyberDodavatela"
        Me.BLayoutControlVyberDodavatela.Size = New System.Drawing.Size(455, 30)
        Me.BLayoutControlVyberDodavatela.Text = "Výber hlavných dodávateľov"
        Me.BLayoutControlVyberDodavatela.TextSize = New System.Drawing.Size(139, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(310, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(145, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(455, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(146, 149)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakBRILETOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakBRILETOR"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDatePocDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDatePocDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControIPocDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateKonDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateKonDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlKonDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZahrnutAjVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberSkladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberSkladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberSkupKariet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberSkupKariet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberDodavatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BDatePocDatum As bDateEdit
    Friend WithEvents BLayoutControIPocDatum As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateKonDatum As bDateEdit
End Class
End Namespace
