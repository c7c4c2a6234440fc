<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parOasisSDS
    Inherits _parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisSDS))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcZvozovaAdresa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditSenderID = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPassword = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUserName = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditVyberRezimu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BCheckEditVytlacitStitky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVytlacitStitky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyberRezimu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNastaveniaAPI = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemUserName = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPassword = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemSenderID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZvozovaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditXpcZvozovaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSenderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVyberRezimu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVytlacitStitky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberRezimu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNastaveniaAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSenderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZvozovaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcZvozovaAdresa)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditSenderID)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPassword)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUserName)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditVyberRezimu)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVytlacitStitky)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditCesta)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BLookUpEditXpcZvozovaAdresa
        '
        Me.BLookUpEditXpcZvozovaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXpcZvozovaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXpcZvozovaAdresa.EnterIndex = 0
        Me.BLookUpEditXpcZvozovaAdresa.EnterStop = False
        Me.BLookUpEditXpcZvozovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcZvozovaAdresa, "BLookUpEditXpcZvozovaAdresa")
        Me.BLookUpEditXpcZvozovaAdresa.Name = "BLookUpEditXpcZvozovaAdresa"
        Me.BLookUpEditXpcZvozovaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZvozovaAdresa.NoUpAndDown = True
        Me.BLookUpEditXpcZvozovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZvozovaAdresa.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcZvozovaAdresa.VypniTriBodkyTlacitka = False
        '
        'BTextEditSenderID
        '
        Me.BTextEditSenderID.EnterIndex = 0
        Me.BTextEditSenderID.EnterStop = False
        Me.BTextEditSenderID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSenderID, "BTextEditSenderID")
        Me.BTextEditSenderID.Name = "BTextEditSenderID"
        Me.BTextEditSenderID.NoUpAndDown = True
        Me.BTextEditSenderID.ReadOnlyKeepNormalColors = True
        Me.BTextEditSenderID.StyleController = Me.BLayoutControlMain
        '
        'BTextEditPassword
        '
        Me.BTextEditPassword.EnterIndex = 0
        Me.BTextEditPassword.EnterStop = False
        Me.BTextEditPassword.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPassword, "BTextEditPassword")
        Me.BTextEditPassword.Name = "BTextEditPassword"
        Me.BTextEditPassword.NoUpAndDown = True
        Me.BTextEditPassword.ReadOnlyKeepNormalColors = True
        Me.BTextEditPassword.StyleController = Me.BLayoutControlMain
        '
        'BTextEditUserName
        '
        Me.BTextEditUserName.EnterIndex = 0
        Me.BTextEditUserName.EnterStop = False
        Me.BTextEditUserName.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUserName, "BTextEditUserName")
        Me.BTextEditUserName.Name = "BTextEditUserName"
        Me.BTextEditUserName.NoUpAndDown = True
        Me.BTextEditUserName.ReadOnlyKeepNormalColors = True
        Me.BTextEditUserName.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditVyberRezimu
        '
        Me.BImageComboBoxEditVyberRezimu.EnterIndex = 0
        Me.BImageComboBoxEditVyberRezimu.EnterStop = False
        Me.BImageComboBoxEditVyberRezimu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVyberRezimu, "BImageComboBoxEditVyberRezimu")
        Me.BImageComboBoxEditVyberRezimu.Name = "BImageComboBoxEditVyberRezimu"
        Me.BImageComboBoxEditVyberRezimu.NoUpAndDown = True
        Me.BImageComboBoxEditVyberRezimu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVyberRezimu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVyberRezimu.StyleController = Me.BLayoutControlMain
        '
        'BComboBoxEditTlaciaren
        '
        Me.BComboBoxEditTlaciaren.EnterIndex = 0
        Me.BComboBoxEditTlaciaren.EnterStop = False
        Me.BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditTlaciaren, "BComboBoxEditTlaciaren")
        Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        Me.BComboBoxEditTlaciaren.NoUpAndDown = False
        Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditTlaciaren.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVytlacitStitky
        '
        Me.BCheckEditVytlacitStitky.EnterIndex = 0
        Me.BCheckEditVytlacitStitky.EnterStop = False
        Me.BCheckEditVytlacitStitky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVytlacitStitky, "BCheckEditVytlacitStitky")
        Me.BCheckEditVytlacitStitky.Name = "BCheckEditVytlacitStitky"
        Me.BCheckEditVytlacitStitky.Properties.Caption = resources.GetString("BCheckEditVytlacitStitky.Properties.Caption")
        Me.BCheckEditVytlacitStitky.StyleController = Me.BLayoutControlMain
        '
        'BButtonEditCesta
        '
        Me.BButtonEditCesta.EnterIndex = 0
        Me.BButtonEditCesta.EnterStop = False
        Me.BButtonEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCesta, "BButtonEditCesta")
        Me.BButtonEditCesta.Name = "BButtonEditCesta"
        Me.BButtonEditCesta.NoUpAndDown = True
        Me.BButtonEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCesta.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemCesta, Me.BEmptySpaceItem2, Me.BLayoutControlItemVytlacitStitky, Me.BLayoutControlItemTlaciaren, Me.BLayoutControlItemVyberRezimu, Me.SimpleLabelItemNastaveniaAPI, Me.BLayoutControlItemUserName, Me.BLayoutControlItemPassword, Me.SimpleLabelItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItemSenderID, Me.layZvozovaAdresa})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemCesta
        '
        Me.BLayoutControlItemCesta.Control = Me.BButtonEditCesta
        Me.BLayoutControlItemCesta.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemCesta.Name = "BLayoutControlItemCesta"
        Me.BLayoutControlItemCesta.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemCesta, "BLayoutControlItemCesta")
        Me.BLayoutControlItemCesta.TextSize = New System.Drawing.Size(86, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 226)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(500, 74)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVytlacitStitky
        '
        Me.BLayoutControlItemVytlacitStitky.Control = Me.BCheckEditVytlacitStitky
        Me.BLayoutControlItemVytlacitStitky.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemVytlacitStitky.Name = "BLayoutControlItemVytlacitStitky"
        Me.BLayoutControlItemVytlacitStitky.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemVytlacitStitky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemVytlacitStitky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVytlacitStitky.TextToControlDistance = 0
        Me.BLayoutControlItemVytlacitStitky.TextVisible = False
        '
        'BLayoutControlItemTlaciaren
        '
        Me.BLayoutControlItemTlaciaren.Control = Me.BComboBoxEditTlaciaren
        Me.BLayoutControlItemTlaciaren.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        Me.BLayoutControlItemTlaciaren.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemTlaciaren, "BLayoutControlItemTlaciaren")
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItemVyberRezimu
        '
        Me.BLayoutControlItemVyberRezimu.Control = Me.BImageComboBoxEditVyberRezimu
        Me.BLayoutControlItemVyberRezimu.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVyberRezimu.MaxSize = New System.Drawing.Size(176, 24)
        Me.BLayoutControlItemVyberRezimu.MinSize = New System.Drawing.Size(176, 24)
        Me.BLayoutControlItemVyberRezimu.Name = "BLayoutControlItemVyberRezimu"
        Me.BLayoutControlItemVyberRezimu.Size = New System.Drawing.Size(176, 24)
        Me.BLayoutControlItemVyberRezimu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItemVyberRezimu, "BLayoutControlItemVyberRezimu")
        Me.BLayoutControlItemVyberRezimu.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItemNastaveniaAPI
        '
        Me.SimpleLabelItemNastaveniaAPI.AllowHotTrack = False
        Me.SimpleLabelItemNastaveniaAPI.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemNastaveniaAPI.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemNastaveniaAPI.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNastaveniaAPI.Location = New System.Drawing.Point(0, 113)
        Me.SimpleLabelItemNastaveniaAPI.Name = "SimpleLabelItemNastaveniaAPI"
        Me.SimpleLabelItemNastaveniaAPI.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemNastaveniaAPI, "SimpleLabelItemNastaveniaAPI")
        Me.SimpleLabelItemNastaveniaAPI.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItemUserName
        '
        Me.BLayoutControlItemUserName.Control = Me.BTextEditUserName
        Me.BLayoutControlItemUserName.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItemUserName.Name = "BLayoutControlItemUserName"
        Me.BLayoutControlItemUserName.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemUserName, "BLayoutControlItemUserName")
        Me.BLayoutControlItemUserName.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItemPassword
        '
        Me.BLayoutControlItemPassword.Control = Me.BTextEditPassword
        Me.BLayoutControlItemPassword.Location = New System.Drawing.Point(0, 178)
        Me.BLayoutControlItemPassword.Name = "BLayoutControlItemPassword"
        Me.BLayoutControlItemPassword.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemPassword, "BLayoutControlItemPassword")
        Me.BLayoutControlItemPassword.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(89, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(176, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(324, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemSenderID
        '
        Me.BLayoutControlItemSenderID.Control = Me.BTextEditSenderID
        Me.BLayoutControlItemSenderID.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItemSenderID.Name = "BLayoutControlItemSenderID"
        Me.BLayoutControlItemSenderID.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemSenderID, "BLayoutControlItemSenderID")
        Me.BLayoutControlItemSenderID.TextSize = New System.Drawing.Size(86, 13)
        '
        'layZvozovaAdresa
        '
        Me.layZvozovaAdresa.Control = Me.BLookUpEditXpcZvozovaAdresa
        Me.layZvozovaAdresa.Location = New System.Drawing.Point(0, 202)
        Me.layZvozovaAdresa.Name = "layZvozovaAdresa"
        Me.layZvozovaAdresa.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.layZvozovaAdresa, "layZvozovaAdresa")
        Me.layZvozovaAdresa.TextSize = New System.Drawing.Size(86, 13)
        '
        'parOasisSDS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisSDS"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditXpcZvozovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSenderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVyberRezimu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVytlacitStitky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberRezimu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNastaveniaAPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSenderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZvozovaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditCesta As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemCesta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BComboBoxEditTlaciaren As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BCheckEditVytlacitStitky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVytlacitStitky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlaciaren As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditVyberRezimu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemVyberRezimu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemNastaveniaAPI As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditPassword As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUserName As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemUserName As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPassword As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditSenderID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemSenderID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZvozovaAdresa As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layZvozovaAdresa As ObneDor.Fw.Win.bLayoutControlItem
End Class
