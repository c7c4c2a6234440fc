<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopEfoxEKasa
    Inherits _parEcoSun

    'Poznamka k preklepom
    '  EKasa je bez medzier
    '  EFox je s pomlckou

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopEfoxEKasa))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditLanPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditLanServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.bButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPripojenieUSBCOM = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPortCOM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemPortCOM = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemServisneFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTest = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPripojenieLAN = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLanServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLanPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BSpinEditPortRychlost = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLayoutControlItemPortRychlost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BSpinEditLanPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenieUSBCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPortCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemPortCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenieLAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLanPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPortRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPortRychlost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPortRychlost)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditLanPort)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditLanServer)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTest)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPortCOM)
        Me.BLayoutControlMain.Controls.Add(Me.bButtonEditCesta)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1173, 225, 477, 450)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BSpinEditLanPort
        '
        resources.ApplyResources(Me.BSpinEditLanPort, "BSpinEditLanPort")
        Me.BSpinEditLanPort.Name = "BSpinEditLanPort"
        Me.BSpinEditLanPort.NoUpAndDown = True
        Me.BSpinEditLanPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditLanPort.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditLanPort.StyleController = Me.BLayoutControlMain
        '
        'BTextEditLanServer
        '
        Me.BTextEditLanServer.EnterIndex = 0
        Me.BTextEditLanServer.EnterStop = False
        Me.BTextEditLanServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLanServer, "BTextEditLanServer")
        Me.BTextEditLanServer.Name = "BTextEditLanServer"
        Me.BTextEditLanServer.NoUpAndDown = True
        Me.BTextEditLanServer.ReadOnlyKeepNormalColors = True
        Me.BTextEditLanServer.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditTyp
        '
        Me.BImageComboBoxEditTyp.EnterIndex = 0
        Me.BImageComboBoxEditTyp.EnterStop = False
        Me.BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTyp, "BImageComboBoxEditTyp")
        Me.BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        Me.BImageComboBoxEditTyp.NoUpAndDown = True
        Me.BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTyp.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTest
        '
        Me.BSimpleButtonTest.EnterIndex = 0
        Me.BSimpleButtonTest.EnterMoveNextControl = False
        Me.BSimpleButtonTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTest, "BSimpleButtonTest")
        Me.BSimpleButtonTest.Name = "BSimpleButtonTest"
        Me.BSimpleButtonTest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTest.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditPortCOM
        '
        resources.ApplyResources(Me.BSpinEditPortCOM, "BSpinEditPortCOM")
        Me.BSpinEditPortCOM.Name = "BSpinEditPortCOM"
        Me.BSpinEditPortCOM.NoUpAndDown = True
        Me.BSpinEditPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPortCOM.StyleController = Me.BLayoutControlMain
        '
        'bButtonEditCesta
        '
        Me.bButtonEditCesta.EnterIndex = 0
        Me.bButtonEditCesta.EnterStop = False
        Me.bButtonEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bButtonEditCesta, "bButtonEditCesta")
        Me.bButtonEditCesta.Name = "bButtonEditCesta"
        Me.bButtonEditCesta.NoUpAndDown = True
        Me.bButtonEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bButtonEditCesta.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCesta, Me.SimpleLabelItemZakladne, Me.EmptySpaceItem17, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItemPripojenieUSBCOM, Me.BLayoutControlItemPortCOM, Me.EmptySpaceItemPortCOM, Me.SimpleLabelItemServisneFunkcie, Me.BLayoutControlItemTest, Me.EmptySpaceItem6, Me.BLayoutControlItemTyp, Me.EmptySpaceItem9, Me.SimpleLabelItemPripojenieLAN, Me.EmptySpaceItem13, Me.BLayoutControlItemLanServer, Me.BLayoutControlItemLanPort, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem3, Me.BLayoutControlItemPortRychlost, Me.EmptySpaceItem4})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(710, 494)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemCesta
        '
        Me.LayoutControlItemCesta.Control = Me.bButtonEditCesta
        resources.ApplyResources(Me.LayoutControlItemCesta, "LayoutControlItemCesta")
        Me.LayoutControlItemCesta.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemCesta.Name = "LayoutControlItemCesta"
        Me.LayoutControlItemCesta.Size = New System.Drawing.Size(690, 24)
        Me.LayoutControlItemCesta.TextSize = New System.Drawing.Size(73, 13)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AllowHotTrack = False
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 220)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(690, 254)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPripojenieUSBCOM
        '
        Me.SimpleLabelItemPripojenieUSBCOM.AllowHotTrack = False
        Me.SimpleLabelItemPripojenieUSBCOM.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenieUSB.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenieUSBCOM.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenieUSBCOM.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItemPripojenieUSBCOM.Name = "SimpleLabelItemPripojenieUSBCOM"
        Me.SimpleLabelItemPripojenieUSBCOM.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenieUSBCOM, "SimpleLabelItemPripojenieUSBCOM")
        Me.SimpleLabelItemPripojenieUSBCOM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPripojenieUSBCOM.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemPortCOM
        '
        Me.BLayoutControlItemPortCOM.Control = Me.BSpinEditPortCOM
        Me.BLayoutControlItemPortCOM.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemPortCOM.Name = "BLayoutControlItemPortCOM"
        Me.BLayoutControlItemPortCOM.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.BLayoutControlItemPortCOM, "BLayoutControlItemPortCOM")
        Me.BLayoutControlItemPortCOM.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItemPortCOM
        '
        Me.EmptySpaceItemPortCOM.AllowHotTrack = False
        Me.EmptySpaceItemPortCOM.Location = New System.Drawing.Point(200, 92)
        Me.EmptySpaceItemPortCOM.Name = "EmptySpaceItemPortCOM"
        Me.EmptySpaceItemPortCOM.Size = New System.Drawing.Size(144, 24)
        Me.EmptySpaceItemPortCOM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmptySpaceItemPortCOM.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemServisneFunkcie
        '
        Me.SimpleLabelItemServisneFunkcie.AllowHotTrack = False
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemServisneFunkcie.Location = New System.Drawing.Point(0, 177)
        Me.SimpleLabelItemServisneFunkcie.Name = "SimpleLabelItemServisneFunkcie"
        Me.SimpleLabelItemServisneFunkcie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemServisneFunkcie, "SimpleLabelItemServisneFunkcie")
        Me.SimpleLabelItemServisneFunkcie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemServisneFunkcie.TextSize = New System.Drawing.Size(93, 13)
        '
        'BLayoutControlItemTest
        '
        Me.BLayoutControlItemTest.Control = Me.BSimpleButtonTest
        Me.BLayoutControlItemTest.Location = New System.Drawing.Point(0, 194)
        Me.BLayoutControlItemTest.Name = "BLayoutControlItemTest"
        Me.BLayoutControlItemTest.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTest.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTest.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(345, 194)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(345, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BImageComboBoxEditTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.BLayoutControlItemTyp, "BLayoutControlItemTyp")
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(345, 41)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(345, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPripojenieLAN
        '
        Me.SimpleLabelItemPripojenieLAN.AllowHotTrack = False
        Me.SimpleLabelItemPripojenieLAN.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenieLAN.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenieLAN.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenieLAN.Location = New System.Drawing.Point(0, 126)
        Me.SimpleLabelItemPripojenieLAN.Name = "SimpleLabelItemPripojenieLAN"
        Me.SimpleLabelItemPripojenieLAN.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenieLAN, "SimpleLabelItemPripojenieLAN")
        Me.SimpleLabelItemPripojenieLAN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPripojenieLAN.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 167)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemLanServer
        '
        Me.BLayoutControlItemLanServer.Control = Me.BTextEditLanServer
        Me.BLayoutControlItemLanServer.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItemLanServer.Name = "BLayoutControlItemLanServer"
        Me.BLayoutControlItemLanServer.Size = New System.Drawing.Size(344, 24)
        resources.ApplyResources(Me.BLayoutControlItemLanServer, "BLayoutControlItemLanServer")
        Me.BLayoutControlItemLanServer.TextSize = New System.Drawing.Size(73, 13)
        '
        'BLayoutControlItemLanPort
        '
        Me.BLayoutControlItemLanPort.Control = Me.BSpinEditLanPort
        Me.BLayoutControlItemLanPort.Location = New System.Drawing.Point(354, 143)
        Me.BLayoutControlItemLanPort.Name = "BLayoutControlItemLanPort"
        Me.BLayoutControlItemLanPort.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.BLayoutControlItemLanPort, "BLayoutControlItemLanPort")
        Me.BLayoutControlItemLanPort.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(344, 143)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(554, 143)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(136, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(554, 92)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(136, 24)
        Me.EmptySpaceItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BSpinEditPortRychlost
        '
        resources.ApplyResources(Me.BSpinEditPortRychlost, "BSpinEditPortRychlost")
        Me.BSpinEditPortRychlost.Name = "BSpinEditPortRychlost"
        Me.BSpinEditPortRychlost.NoUpAndDown = True
        Me.BSpinEditPortRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPortRychlost.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItemPortRychlost
        '
        Me.BLayoutControlItemPortRychlost.Control = Me.BSpinEditPortRychlost
        Me.BLayoutControlItemPortRychlost.Location = New System.Drawing.Point(354, 92)
        Me.BLayoutControlItemPortRychlost.Name = "BLayoutControlItemPortRychlost"
        Me.BLayoutControlItemPortRychlost.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.BLayoutControlItemPortRychlost, "BLayoutControlItemPortRychlost")
        Me.BLayoutControlItemPortRychlost.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(344, 92)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'parShopEfoxEKasa
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopEfoxEKasa"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BSpinEditLanPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenieUSBCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPortCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemPortCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenieLAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLanPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPortRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPortRychlost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents bButtonEditCesta As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemCesta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem17 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPripojenieUSBCOM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditPortCOM As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemPortCOM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItemPortCOM As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemTest As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSpinEditLanPort As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BTextEditLanServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxEditTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPripojenieLAN As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemLanServer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemLanPort As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSpinEditPortRychlost As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemPortRychlost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
