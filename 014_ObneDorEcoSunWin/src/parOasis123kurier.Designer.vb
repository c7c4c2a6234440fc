<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasis123kurier
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasis123kurier))
        BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        BCheckEditVytlacitStitky = New ObneDor.Fw.Win.bCheckEdit()
        BTextEditPasswordCZ = New ObneDor.Fw.Win.bTextEdit()
        BTextEditUsernameCZ = New ObneDor.Fw.Win.bTextEdit()
        BTextEditAdrSenderIDCZ = New ObneDor.Fw.Win.bTextEdit()
        BCheckEditPosielatIban = New ObneDor.Fw.Win.bCheckEdit()
        BTextEditAdrSenderID = New ObneDor.Fw.Win.bTextEdit()
        BTextEditPassword = New ObneDor.Fw.Win.bTextEdit()
        BTextEditUsername = New ObneDor.Fw.Win.bTextEdit()
        LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem123CZ = New DevExpress.XtraLayout.SimpleLabelItem()
        BLayoutControlItemAdrSenderIDCZ = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemUsernameCZ = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemPasswordCZ = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutControlItemVytlacitStitky = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlMain.SuspendLayout()
        CType(BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPasswordCZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditUsernameCZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditAdrSenderIDCZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditPosielatIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditAdrSenderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem123CZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemAdrSenderIDCZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemUsernameCZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemPasswordCZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemVytlacitStitky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlMain
        ' 
        BLayoutControlMain.Controls.Add(BComboBoxEditTlaciaren)
        BLayoutControlMain.Controls.Add(BCheckEditVytlacitStitky)
        BLayoutControlMain.Controls.Add(BTextEditPasswordCZ)
        BLayoutControlMain.Controls.Add(BTextEditUsernameCZ)
        BLayoutControlMain.Controls.Add(BTextEditAdrSenderIDCZ)
        BLayoutControlMain.Controls.Add(BCheckEditPosielatIban)
        BLayoutControlMain.Controls.Add(BTextEditAdrSenderID)
        BLayoutControlMain.Controls.Add(BTextEditPassword)
        BLayoutControlMain.Controls.Add(BTextEditUsername)
        resources.ApplyResources(BLayoutControlMain, "BLayoutControlMain")
        BLayoutControlMain.Name = "BLayoutControlMain"
        BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1155, 194, 250, 350)
        BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        BLayoutControlMain.Root = LayoutControlGroupRoot
        ' 
        ' BComboBoxEditTlaciaren
        ' 
        BComboBoxEditTlaciaren.EnterIndex = 0
        BComboBoxEditTlaciaren.EnterStop = False
        BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BComboBoxEditTlaciaren, "BComboBoxEditTlaciaren")
        BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        BComboBoxEditTlaciaren.NoUpAndDown = False
        CType(BComboBoxEditTlaciaren.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange({New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditTlaciaren.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BComboBoxEditTlaciaren.StyleController = BLayoutControlMain
        ' 
        ' BCheckEditVytlacitStitky
        ' 
        BCheckEditVytlacitStitky.EnterIndex = 0
        BCheckEditVytlacitStitky.EnterStop = False
        BCheckEditVytlacitStitky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditVytlacitStitky, "BCheckEditVytlacitStitky")
        BCheckEditVytlacitStitky.Name = "BCheckEditVytlacitStitky"
        CType(BCheckEditVytlacitStitky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditVytlacitStitky.Properties.Caption")
        BCheckEditVytlacitStitky.StyleController = BLayoutControlMain
        ' 
        ' BTextEditPasswordCZ
        ' 
        BTextEditPasswordCZ.EnterIndex = 0
        BTextEditPasswordCZ.EnterStop = False
        BTextEditPasswordCZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditPasswordCZ, "BTextEditPasswordCZ")
        BTextEditPasswordCZ.Name = "BTextEditPasswordCZ"
        BTextEditPasswordCZ.NoUpAndDown = True
        BTextEditPasswordCZ.ReadOnlyKeepNormalColors = True
        BTextEditPasswordCZ.StyleController = BLayoutControlMain
        ' 
        ' BTextEditUsernameCZ
        ' 
        BTextEditUsernameCZ.EnterIndex = 0
        BTextEditUsernameCZ.EnterStop = False
        BTextEditUsernameCZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditUsernameCZ, "BTextEditUsernameCZ")
        BTextEditUsernameCZ.Name = "BTextEditUsernameCZ"
        BTextEditUsernameCZ.NoUpAndDown = True
        BTextEditUsernameCZ.ReadOnlyKeepNormalColors = True
        BTextEditUsernameCZ.StyleController = BLayoutControlMain
        ' 
        ' BTextEditAdrSenderIDCZ
        ' 
        BTextEditAdrSenderIDCZ.EnterIndex = 0
        BTextEditAdrSenderIDCZ.EnterStop = False
        BTextEditAdrSenderIDCZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditAdrSenderIDCZ, "BTextEditAdrSenderIDCZ")
        BTextEditAdrSenderIDCZ.Name = "BTextEditAdrSenderIDCZ"
        BTextEditAdrSenderIDCZ.NoUpAndDown = True
        BTextEditAdrSenderIDCZ.ReadOnlyKeepNormalColors = True
        BTextEditAdrSenderIDCZ.StyleController = BLayoutControlMain
        ' 
        ' BCheckEditPosielatIban
        ' 
        BCheckEditPosielatIban.EnterIndex = 0
        BCheckEditPosielatIban.EnterStop = False
        BCheckEditPosielatIban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditPosielatIban, "BCheckEditPosielatIban")
        BCheckEditPosielatIban.Name = "BCheckEditPosielatIban"
        CType(BCheckEditPosielatIban.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditPosielatIban.Properties.Caption")
        BCheckEditPosielatIban.StyleController = BLayoutControlMain
        ' 
        ' BTextEditAdrSenderID
        ' 
        BTextEditAdrSenderID.EnterIndex = 0
        BTextEditAdrSenderID.EnterStop = False
        BTextEditAdrSenderID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditAdrSenderID, "BTextEditAdrSenderID")
        BTextEditAdrSenderID.Name = "BTextEditAdrSenderID"
        BTextEditAdrSenderID.NoUpAndDown = True
        BTextEditAdrSenderID.ReadOnlyKeepNormalColors = True
        BTextEditAdrSenderID.StyleController = BLayoutControlMain
        ' 
        ' BTextEditPassword
        ' 
        BTextEditPassword.EnterIndex = 0
        BTextEditPassword.EnterStop = False
        BTextEditPassword.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditPassword, "BTextEditPassword")
        BTextEditPassword.Name = "BTextEditPassword"
        BTextEditPassword.NoUpAndDown = True
        BTextEditPassword.ReadOnlyKeepNormalColors = True
        BTextEditPassword.StyleController = BLayoutControlMain
        ' 
        ' BTextEditUsername
        ' 
        BTextEditUsername.EnterIndex = 0
        BTextEditUsername.EnterStop = False
        BTextEditUsername.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditUsername, "BTextEditUsername")
        BTextEditUsername.Name = "BTextEditUsername"
        BTextEditUsername.NoUpAndDown = True
        BTextEditUsername.ReadOnlyKeepNormalColors = True
        BTextEditUsername.StyleController = BLayoutControlMain
        ' 
        ' LayoutControlGroupRoot
        ' 
        LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroupRoot.GroupBordersVisible = False
        LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1, BLayoutControlItem2, BEmptySpaceItem2, BLayoutControlItem3, EmptySpaceItem2, BLayoutControlItem4, SimpleLabelItem1, SimpleLabelItem123CZ, BLayoutControlItemAdrSenderIDCZ, BLayoutControlItemUsernameCZ, BLayoutControlItemPasswordCZ, EmptySpaceItem1, EmptySpaceItem3, BLayoutControlItemVytlacitStitky, BLayoutControlItemTlaciaren})
        LayoutControlGroupRoot.Name = "Root"
        LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupRoot.Size = New Size(520, 320)
        LayoutControlGroupRoot.TextVisible = False
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = BTextEditUsername
        BLayoutControlItem1.Location = New Point(0, 41)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItem1, "BLayoutControlItem1")
        BLayoutControlItem1.TextSize = New Size(130, 13)
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = BTextEditPassword
        BLayoutControlItem2.Location = New Point(0, 65)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItem2, "BLayoutControlItem2")
        BLayoutControlItem2.TextSize = New Size(130, 13)
        ' 
        ' BEmptySpaceItem2
        ' 
        BEmptySpaceItem2.AllowHotTrack = False
        BEmptySpaceItem2.Location = New Point(0, 270)
        BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        BEmptySpaceItem2.Size = New Size(274, 30)
        BEmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = BTextEditAdrSenderID
        BLayoutControlItem3.Location = New Point(0, 17)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItem3, "BLayoutControlItem3")
        BLayoutControlItem3.TextSize = New Size(130, 13)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(274, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(226, 300)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItem4
        ' 
        BLayoutControlItem4.Control = BCheckEditPosielatIban
        BLayoutControlItem4.Location = New Point(0, 198)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Size = New Size(274, 24)
        BLayoutControlItem4.TextSize = New Size(0, 0)
        BLayoutControlItem4.TextVisible = False
        ' 
        ' SimpleLabelItem1
        ' 
        SimpleLabelItem1.AllowHotTrack = False
        SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), FontStyle)
        SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItem1.Location = New Point(0, 0)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Size = New Size(274, 17)
        resources.ApplyResources(SimpleLabelItem1, "SimpleLabelItem1")
        SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        SimpleLabelItem1.TextSize = New Size(123, 13)
        ' 
        ' SimpleLabelItem123CZ
        ' 
        SimpleLabelItem123CZ.AllowHotTrack = False
        SimpleLabelItem123CZ.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem123CZ.AppearanceItemCaption.Font"), Font)
        SimpleLabelItem123CZ.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItem123CZ.Location = New Point(0, 99)
        SimpleLabelItem123CZ.Name = "SimpleLabelItem123CZ"
        SimpleLabelItem123CZ.Size = New Size(274, 17)
        resources.ApplyResources(SimpleLabelItem123CZ, "SimpleLabelItem123CZ")
        SimpleLabelItem123CZ.TextSize = New Size(130, 13)
        ' 
        ' BLayoutControlItemAdrSenderIDCZ
        ' 
        BLayoutControlItemAdrSenderIDCZ.Control = BTextEditAdrSenderIDCZ
        BLayoutControlItemAdrSenderIDCZ.Location = New Point(0, 116)
        BLayoutControlItemAdrSenderIDCZ.Name = "BLayoutControlItemAdrSenderIDCZ"
        BLayoutControlItemAdrSenderIDCZ.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItemAdrSenderIDCZ, "BLayoutControlItemAdrSenderIDCZ")
        BLayoutControlItemAdrSenderIDCZ.TextSize = New Size(130, 13)
        ' 
        ' BLayoutControlItemUsernameCZ
        ' 
        BLayoutControlItemUsernameCZ.Control = BTextEditUsernameCZ
        BLayoutControlItemUsernameCZ.Location = New Point(0, 140)
        BLayoutControlItemUsernameCZ.Name = "BLayoutControlItemUsernameCZ"
        BLayoutControlItemUsernameCZ.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItemUsernameCZ, "BLayoutControlItemUsernameCZ")
        BLayoutControlItemUsernameCZ.TextSize = New Size(130, 13)
        ' 
        ' BLayoutControlItemPasswordCZ
        ' 
        BLayoutControlItemPasswordCZ.Control = BTextEditPasswordCZ
        BLayoutControlItemPasswordCZ.Location = New Point(0, 164)
        BLayoutControlItemPasswordCZ.Name = "BLayoutControlItemPasswordCZ"
        BLayoutControlItemPasswordCZ.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItemPasswordCZ, "BLayoutControlItemPasswordCZ")
        BLayoutControlItemPasswordCZ.TextSize = New Size(130, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(0, 89)
        EmptySpaceItem1.MaxSize = New Size(0, 10)
        EmptySpaceItem1.MinSize = New Size(10, 10)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(274, 10)
        EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(0, 188)
        EmptySpaceItem3.MaxSize = New Size(0, 10)
        EmptySpaceItem3.MinSize = New Size(10, 10)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(274, 10)
        EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItemVytlacitStitky
        ' 
        BLayoutControlItemVytlacitStitky.Control = BCheckEditVytlacitStitky
        BLayoutControlItemVytlacitStitky.Location = New Point(0, 222)
        BLayoutControlItemVytlacitStitky.Name = "BLayoutControlItemVytlacitStitky"
        BLayoutControlItemVytlacitStitky.Size = New Size(274, 24)
        BLayoutControlItemVytlacitStitky.TextSize = New Size(0, 0)
        BLayoutControlItemVytlacitStitky.TextVisible = False
        ' 
        ' BLayoutControlItemTlaciaren
        ' 
        BLayoutControlItemTlaciaren.Control = BComboBoxEditTlaciaren
        BLayoutControlItemTlaciaren.Location = New Point(0, 246)
        BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        BLayoutControlItemTlaciaren.Size = New Size(274, 24)
        resources.ApplyResources(BLayoutControlItemTlaciaren, "BLayoutControlItemTlaciaren")
        BLayoutControlItemTlaciaren.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItemTlaciaren.TextSize = New Size(43, 13)
        BLayoutControlItemTlaciaren.TextToControlDistance = 5
        ' 
        ' parOasis123kurier
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControlMain)
        Name = "parOasis123kurier"
        CType(BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlMain.ResumeLayout(False)
        CType(BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditPasswordCZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditUsernameCZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditAdrSenderIDCZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditPosielatIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditAdrSenderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem123CZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemAdrSenderIDCZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemUsernameCZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemPasswordCZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemVytlacitStitky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditPassword As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUsername As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditAdrSenderID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPosielatIban As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPasswordCZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUsernameCZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAdrSenderIDCZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SimpleLabelItem123CZ As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemAdrSenderIDCZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUsernameCZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPasswordCZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BComboBoxEditTlaciaren As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BCheckEditVytlacitStitky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVytlacitStitky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlaciaren As ObneDor.Fw.Win.bLayoutControlItem
End Class
