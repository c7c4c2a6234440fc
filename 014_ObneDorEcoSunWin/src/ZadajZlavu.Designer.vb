<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZadajZlavu
    Inherits bXtraFormEcoSun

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
        bLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        BLabelControlCiara1 = New ObneDor.Fw.Win.bLabelControlCiara()
        cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        bSpinEditPercento = New ObneDor.Fw.Win.bSpinEdit()
        cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(bLayoutControl, ComponentModel.ISupportInitialize).BeginInit()
        bLayoutControl.SuspendLayout()
        CType(bSpinEditPercento.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' bLayoutControl
        ' 
        bLayoutControl.Controls.Add(BLabelControlCiara1)
        bLayoutControl.Controls.Add(cmdZrusit)
        bLayoutControl.Controls.Add(bSpinEditPercento)
        bLayoutControl.Controls.Add(cmdOK)
        bLayoutControl.Dock = DockStyle.Fill
        bLayoutControl.Location = New Point(0, 0)
        bLayoutControl.Name = "bLayoutControl"
        bLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(835, 135, 250, 350)
        bLayoutControl.OptionsFocus.AllowFocusGroups = False
        bLayoutControl.OptionsView.UseSkinIndents = False
        bLayoutControl.Root = Root
        bLayoutControl.Size = New Size(286, 104)
        bLayoutControl.TabIndex = 0
        bLayoutControl.Text = "BLayoutControl1"
        ' 
        ' BLabelControlCiara1
        ' 
        BLabelControlCiara1.Appearance.ForeColor = Color.DimGray
        BLabelControlCiara1.Appearance.ImageAlign = ContentAlignment.MiddleLeft
        BLabelControlCiara1.Appearance.Options.UseForeColor = True
        BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        BLabelControlCiara1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        BLabelControlCiara1.FlatStyle = True
        BLabelControlCiara1.FontAutoSize = False
        BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        BLabelControlCiara1.LineColor = Color.Silver
        BLabelControlCiara1.LineVisible = True
        BLabelControlCiara1.Location = New Point(0, 59)
        BLabelControlCiara1.Name = "BLabelControlCiara1"
        BLabelControlCiara1.Size = New Size(286, 13)
        BLabelControlCiara1.StyleController = bLayoutControl
        BLabelControlCiara1.TabIndex = 4
        ' 
        ' cmdZrusit
        ' 
        cmdZrusit.EnterIndex = 0
        cmdZrusit.EnterMoveNextControl = False
        cmdZrusit.EnterStop = False
        cmdZrusit.Image = My.Resources.Resources.Action_Close
        cmdZrusit.Location = New Point(144, 77)
        cmdZrusit.Name = "cmdZrusit"
        cmdZrusit.Size = New Size(137, 22)
        cmdZrusit.StyleController = bLayoutControl
        cmdZrusit.TabIndex = 2
        cmdZrusit.Text = "Zrušiť"
        ' 
        ' bSpinEditPercento
        ' 
        bSpinEditPercento.EditValue = 0D
        bSpinEditPercento.Location = New Point(62, 24)
        bSpinEditPercento.Name = "bSpinEditPercento"
        bSpinEditPercento.NoUpAndDown = True
        bSpinEditPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        bSpinEditPercento.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        bSpinEditPercento.Properties.Mask.EditMask = "f2"
        bSpinEditPercento.Properties.Mask.UseMaskAsDisplayFormat = True
        bSpinEditPercento.Size = New Size(95, 20)
        bSpinEditPercento.StyleController = bLayoutControl
        bSpinEditPercento.TabIndex = 0
        ' 
        ' cmdOK
        ' 
        cmdOK.Appearance.Image = My.Resources.Resources.Action_Close
        cmdOK.Appearance.Options.UseImage = True
        cmdOK.EnterIndex = 0
        cmdOK.EnterMoveNextControl = False
        cmdOK.EnterStop = False
        cmdOK.Image = My.Resources.Resources.Action_Grant
        cmdOK.Location = New Point(5, 77)
        cmdOK.Name = "cmdOK"
        cmdOK.Size = New Size(129, 22)
        cmdOK.StyleController = bLayoutControl
        cmdOK.TabIndex = 1
        cmdOK.Text = "Zadať"
        ' 
        ' Root
        ' 
        Root.CustomizationFormText = "Root"
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, LayoutControlItem3, LayoutControlItem2, EmptySpaceItem1, SimpleLabelItem1, EmptySpaceItem3, EmptySpaceItem2, LayoutControlItem4, EmptySpaceItem4})
        Root.Location = New Point(0, 0)
        Root.Name = "Root"
        Root.OptionsItemText.TextToControlDistance = 5
        Root.Size = New Size(286, 104)
        Root.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = cmdOK
        LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        LayoutControlItem1.Location = New Point(0, 72)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(139, 32)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = cmdZrusit
        LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        LayoutControlItem3.Image = My.Resources.Resources.Action_Close
        LayoutControlItem3.Location = New Point(139, 72)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(147, 32)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = bSpinEditPercento
        LayoutControlItem2.CustomizationFormText = "Percento zľavy"
        LayoutControlItem2.Location = New Point(24, 19)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(138, 30)
        LayoutControlItem2.Text = "Zľava"
        LayoutControlItem2.TextSize = New Size(28, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(200, 19)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(86, 30)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' SimpleLabelItem1
        ' 
        SimpleLabelItem1.AllowHotTrack = False
        SimpleLabelItem1.Location = New Point(162, 19)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Size = New Size(38, 30)
        SimpleLabelItem1.Text = "%"
        SimpleLabelItem1.TextSize = New Size(28, 13)
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(0, 0)
        EmptySpaceItem3.MaxSize = New Size(0, 19)
        EmptySpaceItem3.MinSize = New Size(10, 19)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(286, 19)
        EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(0, 19)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(24, 30)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BLabelControlCiara1
        LayoutControlItem4.Location = New Point(0, 59)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        LayoutControlItem4.Size = New Size(286, 13)
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' EmptySpaceItem4
        ' 
        EmptySpaceItem4.AllowHotTrack = False
        EmptySpaceItem4.Location = New Point(0, 49)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New Size(286, 10)
        EmptySpaceItem4.TextSize = New Size(0, 0)
        ' 
        ' ZadajZlavu
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(286, 104)
        Controls.Add(bLayoutControl)
        Name = "ZadajZlavu"
        Text = "Zľava"
        CType(bLayoutControl, ComponentModel.ISupportInitialize).EndInit()
        bLayoutControl.ResumeLayout(False)
        CType(bSpinEditPercento.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents bLayoutControl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents bSpinEditPercento As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelControlCiara1 As ObneDor.Fw.Win.bLabelControlCiara
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
