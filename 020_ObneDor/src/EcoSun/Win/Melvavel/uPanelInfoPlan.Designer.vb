Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelInfoPlan
    Inherits uPanelInfo

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonDalsiKrok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditCelodenna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDalsiKrok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCelodenna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(875, 32)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonDalsiKrok
        '
        Me.BSimpleButtonDalsiKrok.EnterMoveNextControl = False
        Me.BSimpleButtonDalsiKrok.Image = My.Resources.Resources.PlanKazualie
        Me.BSimpleButtonDalsiKrok.Location = New System.Drawing.Point(758, 5)
        Me.BSimpleButtonDalsiKrok.Name = "BSimpleButtonDalsiKrok"
        Me.BSimpleButtonDalsiKrok.Size = New System.Drawing.Size(112, 22)
        Me.BSimpleButtonDalsiKrok.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonDalsiKrok.TabIndex = 80
        Me.BSimpleButtonDalsiKrok.Text = "&Otvoriť plán"
        '
        'BCheckEditCelodenna
        '
        Me.BCheckEditCelodenna.EnterMoveNextControl = True
        Me.BCheckEditCelodenna.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCelodenna.Location = New System.Drawing.Point(490, 5)
        Me.BCheckEditCelodenna.Name = "BCheckEditCelodenna"
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCelodenna.Properties.Caption = "Celodenná udalosť"
        Me.BCheckEditCelodenna.Properties.ReadOnly = True
        Me.BCheckEditCelodenna.Size = New System.Drawing.Size(258, 19)
        Me.BCheckEditCelodenna.StyleController = Me.BLayoutControl1
        Me.BCheckEditCelodenna.TabIndex = 79
        Me.BCheckEditCelodenna.TabStop = False
        '
        'BTimeEditZaciatok
        '
        Me.BTimeEditZaciatok.EditValue = New Date(2012, 2, 14, 0, 0, 0, 0)
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.Location = New System.Drawing.Point(180, 5)
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeEditZaciatok.Properties.ReadOnly = True
        Me.BTimeEditZaciatok.Size = New System.Drawing.Size(67, 20)
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BTimeEditZaciatok.TabIndex = 77
        Me.BTimeEditZaciatok.TabStop = False
        '
        'BTimeEditKoniec
        '
        Me.BTimeEditKoniec.EditValue = New Date(2012, 2, 14, 0, 0, 0, 0)
        Me.BTimeEditKoniec.EnterMoveNextControl = True
        Me.BTimeEditKoniec.Location = New System.Drawing.Point(415, 5)
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeEditKoniec.Properties.ReadOnly = True
        Me.BTimeEditKoniec.Size = New System.Drawing.Size(65, 20)
        Me.BTimeEditKoniec.StyleController = Me.BLayoutControl1
        Me.BTimeEditKoniec.TabIndex = 78
        Me.BTimeEditKoniec.TabStop = False
        '
        'BDateEditKoniec
        '
        Me.BDateEditKoniec.EditValue = Nothing
        Me.BDateEditKoniec.EnterMoveNextControl = True
        Me.BDateEditKoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniec.Location = New System.Drawing.Point(293, 5)
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditKoniec.NoUpAndDown = True
        Me.BDateEditKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.BDateEditKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditKoniec.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditKoniec.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditKoniec.Properties.ReadOnly = True
        Me.BDateEditKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniec.Size = New System.Drawing.Size(112, 20)
        Me.BDateEditKoniec.StyleController = Me.BLayoutControl1
        Me.BDateEditKoniec.TabIndex = 76
        Me.BDateEditKoniec.TabStop = False
        '
        'BDateEditZaciatok
        '
        Me.BDateEditZaciatok.EditValue = Nothing
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.Location = New System.Drawing.Point(50, 5)
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditZaciatok.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditZaciatok.Properties.ReadOnly = True
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Size = New System.Drawing.Size(120, 20)
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatok.TabIndex = 75
        Me.BDateEditZaciatok.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(875, 32)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditZaciatok
        Me.LayoutControlItem1.CustomizationFormText = "Začiatok"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(175, 32)
        Me.LayoutControlItem1.Text = "Začiatok"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTimeEditZaciatok
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(175, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(77, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditKoniec
        Me.LayoutControlItem3.CustomizationFormText = "Koniec"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem3.Text = "Koniec"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(31, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTimeEditKoniec
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(410, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(75, 32)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditCelodenna
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(485, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(268, 32)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonDalsiKrok
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(753, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'uPanelInfoPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelInfoPlan"
        Me.Size = New System.Drawing.Size(875, 32)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BCheckEditCelodenna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTimeEditZaciatok As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditKoniec As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BDateEditKoniec As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZaciatok As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonDalsiKrok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

End Class
End Namespace
