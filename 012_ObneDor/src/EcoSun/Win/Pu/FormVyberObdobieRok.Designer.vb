Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVyberObdobieRok
    Inherits Fw.Win.bXtraFormParam

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.bLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFA)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.bLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutControlGroup = Me.LayoutControlGroup1
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 590, 298, 395)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(299, 149)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = True
        Me.BCalcEditRok.Location = New System.Drawing.Point(35, 40)
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRok.Size = New System.Drawing.Size(69, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 20
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BRadioGroupFA
        '
        Me.BRadioGroupFA.Enabled = False
        Me.BRadioGroupFA.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupFA.Location = New System.Drawing.Point(131, 26)
        Me.BRadioGroupFA.Name = "BRadioGroupFA"
        Me.BRadioGroupFA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFA.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFA.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Položkovitý účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad")})
        Me.BRadioGroupFA.Size = New System.Drawing.Size(166, 48)
        Me.BRadioGroupFA.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFA.TabIndex = 19
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(59, 115)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 6
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.CausesValidation = False
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(149, 115)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 7
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'bLookUpEditObdobie
        '
        Me.bLookUpEditObdobie.DajLenPrezeranie = False
        Me.bLookUpEditObdobie.EditValueObject = Nothing
        Me.bLookUpEditObdobie.EnterIndex = 0
        Me.bLookUpEditObdobie.EnterStop = False
        Me.bLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.bLookUpEditObdobie.Location = New System.Drawing.Point(164, 40)
        Me.bLookUpEditObdobie.Name = "bLookUpEditObdobie"
        Me.bLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.bLookUpEditObdobie.NoUpAndDown = True
        Me.bLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpEditObdobie.Size = New System.Drawing.Size(62, 20)
        Me.bLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.bLookUpEditObdobie.TabIndex = 10
        Me.bLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypVyberu.Location = New System.Drawing.Point(89, 74)
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypVyberu.Properties.NullText = "-"
        Me.BLookUpEditTypVyberu.Size = New System.Drawing.Size(198, 20)
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypVyberu.TabIndex = 50
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupFA
        Me.LayoutControlItem4.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(176, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(176, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(176, 58)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem10, Me.layObdobie, Me.lblNadpis, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem15})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(299, 149)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(137, 103)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 103)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(47, 26)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(47, 103)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(227, 103)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(52, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 86)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(279, 17)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'layObdobie
        '
        Me.layObdobie.Control = Me.bLookUpEditObdobie
        Me.layObdobie.CustomizationFormText = "Obdobie"
        Me.layObdobie.Location = New System.Drawing.Point(106, 28)
        Me.layObdobie.Name = "layObdobie"
        Me.layObdobie.Size = New System.Drawing.Size(112, 24)
        Me.layObdobie.Text = "Obdobie"
        Me.layObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layObdobie.TextSize = New System.Drawing.Size(46, 0)
        Me.layObdobie.TextToControlDistance = 0
        '
        'lblNadpis
        '
        Me.lblNadpis.AllowHotTrack = False
        Me.lblNadpis.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblNadpis.AppearanceItemCaption.Options.UseFont = True
        Me.lblNadpis.Location = New System.Drawing.Point(0, 0)
        Me.lblNadpis.Name = "lblNadpis"
        Me.lblNadpis.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.lblNadpis.Size = New System.Drawing.Size(279, 28)
        Me.lblNadpis.Text = "Voľba obdobia"
        Me.lblNadpis.TextSize = New System.Drawing.Size(81, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(96, 28)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditRok
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 28)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(96, 24)
        Me.BLayoutControlItem1.Text = "Rok"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(18, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditTypVyberu
        Me.LayoutControlItem15.CustomizationFormText = "Spôsob výberu"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem15.Text = "Spôsob výberu"
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(218, 28)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(61, 34)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 52)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(218, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormVyberObdobieRok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(299, 149)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormVyberObdobieRok"
        Me.Text = "Výber obdobia a roku"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupFA As Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents bLookUpEditObdobie As Fw.Win.bLookUpEdit
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents layObdobie As Fw.Win.bLayoutControlItem
    Friend WithEvents lblNadpis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditRok As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypVyberu As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
