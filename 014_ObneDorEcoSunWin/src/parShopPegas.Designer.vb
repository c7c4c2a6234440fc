<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parShopPegas
    Inherits _parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopPegas))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPegasTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BComboBoxEditPegasComRychlost = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BCheckEditPegasZdielanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditPegasCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSpinEditPegasPortCom = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BComboBoxEditPegasComRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPegasZdielanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditPegasCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPegasPortCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPegasTest)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditPegasComRychlost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPegasZdielanie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPegasCesta)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPegasPortCom)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(816, 229, 477, 450)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonPegasTest
        '
        Me.BSimpleButtonPegasTest.EnterIndex = 0
        Me.BSimpleButtonPegasTest.EnterMoveNextControl = False
        Me.BSimpleButtonPegasTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPegasTest, "BSimpleButtonPegasTest")
        Me.BSimpleButtonPegasTest.Name = "BSimpleButtonPegasTest"
        Me.BSimpleButtonPegasTest.StyleController = Me.BLayoutControl1
        '
        'BComboBoxEditPegasComRychlost
        '
        Me.BComboBoxEditPegasComRychlost.EnterIndex = 0
        Me.BComboBoxEditPegasComRychlost.EnterStop = False
        Me.BComboBoxEditPegasComRychlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditPegasComRychlost, "BComboBoxEditPegasComRychlost")
        Me.BComboBoxEditPegasComRychlost.Name = "BComboBoxEditPegasComRychlost"
        Me.BComboBoxEditPegasComRychlost.NoUpAndDown = False
        Me.BComboBoxEditPegasComRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditPegasComRychlost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditPegasComRychlost.Properties.Items.AddRange(New Object() {resources.GetString("BComboBoxEditPegasComRychlost.Properties.Items"), resources.GetString("BComboBoxEditPegasComRychlost.Properties.Items1"), resources.GetString("BComboBoxEditPegasComRychlost.Properties.Items2"), resources.GetString("BComboBoxEditPegasComRychlost.Properties.Items3"), resources.GetString("BComboBoxEditPegasComRychlost.Properties.Items4")})
        Me.BComboBoxEditPegasComRychlost.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditPegasComRychlost.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPegasZdielanie
        '
        Me.BCheckEditPegasZdielanie.EnterIndex = 0
        Me.BCheckEditPegasZdielanie.EnterMoveNextControl = True
        Me.BCheckEditPegasZdielanie.EnterStop = False
        Me.BCheckEditPegasZdielanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPegasZdielanie, "BCheckEditPegasZdielanie")
        Me.BCheckEditPegasZdielanie.Name = "BCheckEditPegasZdielanie"
        Me.BCheckEditPegasZdielanie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditPegasZdielanie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditPegasZdielanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPegasZdielanie.Properties.Caption = resources.GetString("BCheckEditPegasZdielanie.Properties.Caption")
        Me.BCheckEditPegasZdielanie.StyleController = Me.BLayoutControl1
        '
        'BButtonEditPegasCesta
        '
        Me.BButtonEditPegasCesta.EnterIndex = 0
        Me.BButtonEditPegasCesta.EnterStop = False
        Me.BButtonEditPegasCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditPegasCesta, "BButtonEditPegasCesta")
        Me.BButtonEditPegasCesta.Name = "BButtonEditPegasCesta"
        Me.BButtonEditPegasCesta.NoUpAndDown = True
        Me.BButtonEditPegasCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditPegasCesta.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPegasPortCom
        '
        resources.ApplyResources(Me.BSpinEditPegasPortCom, "BSpinEditPegasPortCom")
        Me.BSpinEditPegasPortCom.EnterMoveNextControl = True
        Me.BSpinEditPegasPortCom.Name = "BSpinEditPegasPortCom"
        Me.BSpinEditPegasPortCom.NoUpAndDown = True
        Me.BSpinEditPegasPortCom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPegasPortCom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPegasPortCom.Properties.IsFloatValue = False
        Me.BSpinEditPegasPortCom.Properties.Mask.EditMask = resources.GetString("BSpinEditPegasPortCom.Properties.Mask.EditMask")
        Me.BSpinEditPegasPortCom.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.BSpinEditPegasPortCom.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPegasPortCom.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.EmptySpaceItem3, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditPegasCesta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 195)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 105)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditPegasZdielanie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonPegasTest
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(260, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(170, 51)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(330, 65)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(170, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSpinEditPegasPortCom
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BComboBoxEditPegasComRychlost
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 149)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(500, 20)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(260, 169)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(240, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'parShopPegas
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShopPegas"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BComboBoxEditPegasComRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPegasZdielanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditPegasCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPegasPortCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As _
            ObneDor.Fw.Win.bLayoutControl

    Friend WithEvents LayoutControlGroup1 As _
            ObneDor.Fw.Win.bLayoutControlGroup

    Friend WithEvents BSpinEditPegasPortCom As _
        ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BButtonEditPegasCesta As _
        ObneDor.Fw.Win.bButtonEdit

    Friend WithEvents LayoutControlItem1 As _
        ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents BCheckEditPegasZdielanie As _
        ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As _
        ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents BComboBoxEditPegasComRychlost As _
        ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents EmptySpaceItem1 As _
        ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPegasTest As _
        ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem9 As _
        ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As _
        ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As _
        ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem4 As _
        ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As _
        ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As _
        ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As _
        ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As _
        ObneDor.Fw.Win.bEmptySpaceItem
End Class
