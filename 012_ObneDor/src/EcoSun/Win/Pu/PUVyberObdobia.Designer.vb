Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PUVyberObdobia
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Me.BRadioGroupRozsah = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEditObdoOD = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObdoDO = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemObdobieOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobieDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdoOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdoDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdoOD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdoDO)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(386, 138, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(349, 175)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BRadioGroupRozsah
        '
        Me.BRadioGroupRozsah.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupRozsah.Location = New System.Drawing.Point(8, 26)
        Me.BRadioGroupRozsah.Name = "BRadioGroupRozsah"
        Me.BRadioGroupRozsah.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRozsah.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRozsah.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupRozsah.Properties.Columns = 1
        Me.BRadioGroupRozsah.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0S, Short), "Len aktuálne obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1S, Short), "Po aktuálne obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2S, Short), "Všetky obdobia"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3S, Short), "Za obdobie OD-DO")})
        Me.BRadioGroupRozsah.Size = New System.Drawing.Size(147, 109)
        Me.BRadioGroupRozsah.StyleController = Me.BLayoutControl1
        Me.BRadioGroupRozsah.TabIndex = 18
        '
        'BLookUpEditObdoOD
        '
        Me.BLookUpEditObdoOD.DajLenPrezeranie = False
        Me.BLookUpEditObdoOD.EditValueObject = Nothing
        Me.BLookUpEditObdoOD.EnterIndex = 0
        Me.BLookUpEditObdoOD.EnterStop = False
        Me.BLookUpEditObdoOD.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditObdoOD.Location = New System.Drawing.Point(165, 105)
        Me.BLookUpEditObdoOD.Name = "BLookUpEditObdoOD"
        Me.BLookUpEditObdoOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdoOD.NoUpAndDown = True
        Me.BLookUpEditObdoOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdoOD.Size = New System.Drawing.Size(57, 20)
        Me.BLookUpEditObdoOD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdoOD.TabIndex = 10
        Me.BLookUpEditObdoOD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditObdoDO
        '
        Me.BLookUpEditObdoDO.DajLenPrezeranie = False
        Me.BLookUpEditObdoDO.EditValueObject = Nothing
        Me.BLookUpEditObdoDO.EnterIndex = 0
        Me.BLookUpEditObdoDO.EnterStop = False
        Me.BLookUpEditObdoDO.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdoDO.Location = New System.Drawing.Point(241, 105)
        Me.BLookUpEditObdoDO.Name = "BLookUpEditObdoDO"
        Me.BLookUpEditObdoDO.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdoDO.NoUpAndDown = True
        Me.BLookUpEditObdoDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdoDO.Size = New System.Drawing.Size(51, 20)
        Me.BLookUpEditObdoDO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdoDO.TabIndex = 10
        Me.BLookUpEditObdoDO.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.CausesValidation = False
        Me.BSimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(165, 148)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(179, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 7
        Me.BSimpleButton1.Text = "Zrušiť"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(5, 148)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 6
        Me.BSimpleButton2.Text = "OK"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(349, 175)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(160, 143)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(189, 32)
        Me.LayoutControlItem4.Text = "LayoutControlItem3"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItem5.Text = "LayoutControlItem2"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemObdobieOd, Me.LayoutControlItemObdobieDo, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(349, 143)
        '
        'LayoutControlItemObdobieOd
        '
        Me.LayoutControlItemObdobieOd.Control = Me.BLookUpEditObdoOD
        Me.LayoutControlItemObdobieOd.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobieOd.Location = New System.Drawing.Point(157, 79)
        Me.LayoutControlItemObdobieOd.Name = "LayoutControlItemObdobie1"
        Me.LayoutControlItemObdobieOd.Size = New System.Drawing.Size(67, 30)
        Me.LayoutControlItemObdobieOd.Text = "Obdobie"
        Me.LayoutControlItemObdobieOd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobieOd.TextVisible = False
        '
        'LayoutControlItemObdobieDo
        '
        Me.LayoutControlItemObdobieDo.Control = Me.BLookUpEditObdoDO
        Me.LayoutControlItemObdobieDo.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobieDo.Location = New System.Drawing.Point(224, 79)
        Me.LayoutControlItemObdobieDo.MinSize = New System.Drawing.Size(69, 30)
        Me.LayoutControlItemObdobieDo.Name = "LayoutControlItemObdobie2"
        Me.LayoutControlItemObdobieDo.Size = New System.Drawing.Size(70, 30)
        Me.LayoutControlItemObdobieDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemObdobieDo.Text = "-"
        Me.LayoutControlItemObdobieDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemObdobieDo.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItemObdobieDo.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(294, 79)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(49, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(157, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(186, 79)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupRozsah
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(60, 33)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(157, 119)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(157, 109)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(186, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'PUVyberObdobia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButton1
        Me.ClientSize = New System.Drawing.Size(349, 175)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PUVyberObdobia"
        Me.Text = "Výberová podmienka"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdoOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdoDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BRadioGroupRozsah As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObdoOD As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditObdoDO As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobieOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobieDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
