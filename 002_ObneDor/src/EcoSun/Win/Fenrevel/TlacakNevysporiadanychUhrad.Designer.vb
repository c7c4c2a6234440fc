Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakNevysporiadanychUhrad
    Inherits TlacakEcoSun

    'Pretožuje formulár. Používa sa to na vyčistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Vyžadovaný návrhárom Windows Form
    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je vyžadovaná Návrhárom Windows Form
    'Môže byť modifikovaná len pomocou Návrhára Windows Form.  
    'Nemodifikujte ju, pomocou editora.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BDateEditKuDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemKuDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditZaOrganizaciu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemZaOrganizaciu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupVsetkyVsAktualne = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLayoutControlItemVyberVsetkyVsAktualne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditZobrazitVysporiadane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemZobrazitVysporiadane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKuDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKuDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKuDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditZaOrganizaciu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZaOrganizaciu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVsetkyVsAktualne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberVsetkyVsAktualne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazitVysporiadane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZobrazitVysporiadane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazitVysporiadane)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVsetkyVsAktualne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditZaOrganizaciu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKuDatumu)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(694, 143, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(648, 422)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItemKuDatumu, Me.BLayoutControlItemZaOrganizaciu, Me.BLayoutControlItemVyberVsetkyVsAktualne, Me.BEmptySpaceItem3, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItemZobrazitVysporiadane, Me.SimpleSeparator1, Me.BEmptySpaceItem4, Me.SimpleSeparator2, Me.BEmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(648, 422)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(10, 165)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(326, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 175)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(648, 247)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditKuDatumu
        '
        Me.BDateEditKuDatumu.EditValue = Nothing
        Me.BDateEditKuDatumu.EnterIndex = 0
        Me.BDateEditKuDatumu.EnterStop = False
        Me.BDateEditKuDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditKuDatumu.Location = New System.Drawing.Point(89, 78)
        Me.BDateEditKuDatumu.Name = "BDateEditKuDatumu"
        Me.BDateEditKuDatumu.NoUpAndDown = True
        Me.BDateEditKuDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKuDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKuDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKuDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKuDatumu.Size = New System.Drawing.Size(242, 20)
        Me.BDateEditKuDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditKuDatumu.TabIndex = 12
        '
        'BLayoutControlItemKuDatumu
        '
        Me.BLayoutControlItemKuDatumu.Control = Me.BDateEditKuDatumu
        Me.BLayoutControlItemKuDatumu.Location = New System.Drawing.Point(10, 76)
        Me.BLayoutControlItemKuDatumu.Name = "BLayoutControlItemKuDatumu"
        Me.BLayoutControlItemKuDatumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemKuDatumu.Size = New System.Drawing.Size(326, 24)
        Me.BLayoutControlItemKuDatumu.Text = "K dátumu"
        Me.BLayoutControlItemKuDatumu.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCheckedComboBoxEditZaOrganizaciu
        '
        Me.BCheckedComboBoxEditZaOrganizaciu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZaOrganizaciu.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditZaOrganizaciu.Location = New System.Drawing.Point(89, 102)
        Me.BCheckedComboBoxEditZaOrganizaciu.Name = "BCheckedComboBoxEditZaOrganizaciu"
        Me.BCheckedComboBoxEditZaOrganizaciu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZaOrganizaciu.NoUpAndDown = False
        Me.BCheckedComboBoxEditZaOrganizaciu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZaOrganizaciu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZaOrganizaciu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditZaOrganizaciu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZaOrganizaciu.Size = New System.Drawing.Size(242, 20)
        Me.BCheckedComboBoxEditZaOrganizaciu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditZaOrganizaciu.TabIndex = 13
        '
        'BLayoutControlItemZaOrganizaciu
        '
        Me.BLayoutControlItemZaOrganizaciu.Control = Me.BCheckedComboBoxEditZaOrganizaciu
        Me.BLayoutControlItemZaOrganizaciu.Location = New System.Drawing.Point(10, 100)
        Me.BLayoutControlItemZaOrganizaciu.Name = "BLayoutControlItemZaOrganizaciu"
        Me.BLayoutControlItemZaOrganizaciu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemZaOrganizaciu.Size = New System.Drawing.Size(326, 24)
        Me.BLayoutControlItemZaOrganizaciu.Text = "Za organizáciu"
        Me.BLayoutControlItemZaOrganizaciu.TextSize = New System.Drawing.Size(69, 13)
        '
        'BRadioGroupVsetkyVsAktualne
        '
        Me.BRadioGroupVsetkyVsAktualne.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVsetkyVsAktualne.Location = New System.Drawing.Point(10, 15)
        Me.BRadioGroupVsetkyVsAktualne.Margin = New System.Windows.Forms.Padding(7, 3, 3, 3)
        Me.BRadioGroupVsetkyVsAktualne.Name = "BRadioGroupVsetkyVsAktualne"
        Me.BRadioGroupVsetkyVsAktualne.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVsetkyVsAktualne.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVsetkyVsAktualne.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVsetkyVsAktualne.Size = New System.Drawing.Size(633, 44)
        Me.BRadioGroupVsetkyVsAktualne.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVsetkyVsAktualne.TabIndex = 14
        '
        'BLayoutControlItemVyberVsetkyVsAktualne
        '
        Me.BLayoutControlItemVyberVsetkyVsAktualne.Control = Me.BRadioGroupVsetkyVsAktualne
        Me.BLayoutControlItemVyberVsetkyVsAktualne.Location = New System.Drawing.Point(0, 10)
        Me.BLayoutControlItemVyberVsetkyVsAktualne.Name = "BLayoutControlItemVyberVsetkyVsAktualne"
        Me.BLayoutControlItemVyberVsetkyVsAktualne.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 5, 5)
        Me.BLayoutControlItemVyberVsetkyVsAktualne.Size = New System.Drawing.Size(648, 54)
        Me.BLayoutControlItemVyberVsetkyVsAktualne.Text = "Výber"
        Me.BLayoutControlItemVyberVsetkyVsAktualne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVyberVsetkyVsAktualne.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVyberVsetkyVsAktualne.TextToControlDistance = 0
        Me.BLayoutControlItemVyberVsetkyVsAktualne.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 64)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 111)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(648, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(336, 64)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(312, 111)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditZobrazitVysporiadane
        '
        Me.BCheckEditZobrazitVysporiadane.EnterIndex = 0
        Me.BCheckEditZobrazitVysporiadane.EnterStop = False
        Me.BCheckEditZobrazitVysporiadane.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZobrazitVysporiadane.Location = New System.Drawing.Point(15, 140)
        Me.BCheckEditZobrazitVysporiadane.Name = "BCheckEditZobrazitVysporiadane"
        Me.BCheckEditZobrazitVysporiadane.Properties.Caption = "Zobraziť vysporiadané"
        Me.BCheckEditZobrazitVysporiadane.Size = New System.Drawing.Size(316, 20)
        Me.BCheckEditZobrazitVysporiadane.StyleController = Me.BLayoutControl1
        Me.BCheckEditZobrazitVysporiadane.TabIndex = 15
        '
        'BLayoutControlItemZobrazitVysporiadane
        '
        Me.BLayoutControlItemZobrazitVysporiadane.Control = Me.BCheckEditZobrazitVysporiadane
        Me.BLayoutControlItemZobrazitVysporiadane.Location = New System.Drawing.Point(10, 135)
        Me.BLayoutControlItemZobrazitVysporiadane.Name = "BLayoutControlItemZobrazitVysporiadane"
        Me.BLayoutControlItemZobrazitVysporiadane.Size = New System.Drawing.Size(326, 30)
        Me.BLayoutControlItemZobrazitVysporiadane.Text = "Zobraziť vysporiadané"
        Me.BLayoutControlItemZobrazitVysporiadane.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZobrazitVysporiadane.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(10, 134)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(326, 1)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(10, 124)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(326, 10)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(10, 64)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(326, 1)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(10, 65)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(326, 11)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakNevysporiadanychUhrad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakNevysporiadanychUhrad"
        Me.Size = New System.Drawing.Size(648, 422)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKuDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKuDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKuDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditZaOrganizaciu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZaOrganizaciu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVsetkyVsAktualne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberVsetkyVsAktualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazitVysporiadane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZobrazitVysporiadane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditKuDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemKuDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditZaOrganizaciu As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemZaOrganizaciu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupVsetkyVsAktualne As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItemVyberVsetkyVsAktualne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZobrazitVysporiadane As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZobrazitVysporiadane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
