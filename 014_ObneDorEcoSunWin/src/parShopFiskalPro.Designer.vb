Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopFiskalPro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopFiskalPro))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZobrazitWaitKolieskoo = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnNajstIP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditLCDPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonTlaciarenTM88 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlaciarenBixolon = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlaciarenEpsonTM20 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlaciarenInterna = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditLanPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditLanServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPripojenieLAN = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemLanServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLanPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlaciarenInterna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlaciarenBixolon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlaciarenEpsonTM20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlaciarenEpsonTM88 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemTlaciaren = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemServisneFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTest = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLCDPortCOM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPopisDisplay = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layNajstIP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZobrazitWaitKoliesko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditZobrazitWaitKolieskoo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLCDPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLanPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenieLAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLanPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciarenInterna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciarenBixolon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciarenEpsonTM20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciarenEpsonTM88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLCDPortCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPopisDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNajstIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazitWaitKoliesko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZobrazitWaitKolieskoo)
        Me.BLayoutControlMain.Controls.Add(Me.btnNajstIP)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditLCDPortCOM)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlaciarenTM88)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlaciarenBixolon)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlaciarenEpsonTM20)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlaciarenInterna)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditLanPort)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditLanServer)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTest)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditCesta)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1173, 225, 477, 450)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Visibility = CType(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility)
        '
        'BCheckEditZobrazitWaitKolieskoo
        '
        Me.BCheckEditZobrazitWaitKolieskoo.EnterIndex = 0
        Me.BCheckEditZobrazitWaitKolieskoo.EnterStop = False
        Me.BCheckEditZobrazitWaitKolieskoo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZobrazitWaitKolieskoo, "BCheckEditZobrazitWaitKolieskoo")
        Me.BCheckEditZobrazitWaitKolieskoo.Name = "BCheckEditZobrazitWaitKolieskoo"
        Me.BCheckEditZobrazitWaitKolieskoo.Properties.Caption = resources.GetString("BCheckEditZobrazitWaitKolieskoo.Properties.Caption")
        Me.BCheckEditZobrazitWaitKolieskoo.StyleController = Me.BLayoutControlMain
        '
        'btnNajstIP
        '
        Me.btnNajstIP.EnterIndex = 0
        Me.btnNajstIP.EnterMoveNextControl = False
        Me.btnNajstIP.EnterStop = False
        resources.ApplyResources(Me.btnNajstIP, "btnNajstIP")
        Me.btnNajstIP.Name = "btnNajstIP"
        Me.btnNajstIP.PaintDisabledAsEnabled = False
        Me.btnNajstIP.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditLCDPortCOM
        '
        resources.ApplyResources(Me.BSpinEditLCDPortCOM, "BSpinEditLCDPortCOM")
        Me.BSpinEditLCDPortCOM.Name = "BSpinEditLCDPortCOM"
        Me.BSpinEditLCDPortCOM.NoUpAndDown = True
        Me.BSpinEditLCDPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditLCDPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditLCDPortCOM.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTlaciarenTM88
        '
        Me.BSimpleButtonTlaciarenTM88.EnterIndex = 0
        Me.BSimpleButtonTlaciarenTM88.EnterMoveNextControl = False
        Me.BSimpleButtonTlaciarenTM88.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTlaciarenTM88, "BSimpleButtonTlaciarenTM88")
        Me.BSimpleButtonTlaciarenTM88.Name = "BSimpleButtonTlaciarenTM88"
        Me.BSimpleButtonTlaciarenTM88.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlaciarenTM88.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTlaciarenBixolon
        '
        Me.BSimpleButtonTlaciarenBixolon.EnterIndex = 0
        Me.BSimpleButtonTlaciarenBixolon.EnterMoveNextControl = False
        Me.BSimpleButtonTlaciarenBixolon.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTlaciarenBixolon, "BSimpleButtonTlaciarenBixolon")
        Me.BSimpleButtonTlaciarenBixolon.Name = "BSimpleButtonTlaciarenBixolon"
        Me.BSimpleButtonTlaciarenBixolon.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlaciarenBixolon.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTlaciarenEpsonTM20
        '
        Me.BSimpleButtonTlaciarenEpsonTM20.EnterIndex = 0
        Me.BSimpleButtonTlaciarenEpsonTM20.EnterMoveNextControl = False
        Me.BSimpleButtonTlaciarenEpsonTM20.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTlaciarenEpsonTM20, "BSimpleButtonTlaciarenEpsonTM20")
        Me.BSimpleButtonTlaciarenEpsonTM20.Name = "BSimpleButtonTlaciarenEpsonTM20"
        Me.BSimpleButtonTlaciarenEpsonTM20.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlaciarenEpsonTM20.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTlaciarenInterna
        '
        Me.BSimpleButtonTlaciarenInterna.EnterIndex = 0
        Me.BSimpleButtonTlaciarenInterna.EnterMoveNextControl = False
        Me.BSimpleButtonTlaciarenInterna.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTlaciarenInterna, "BSimpleButtonTlaciarenInterna")
        Me.BSimpleButtonTlaciarenInterna.Name = "BSimpleButtonTlaciarenInterna"
        Me.BSimpleButtonTlaciarenInterna.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlaciarenInterna.StyleController = Me.BLayoutControlMain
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
        resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCesta, Me.SimpleLabelItemZakladne, Me.EmptySpaceItem17, Me.EmptySpaceItem1, Me.SimpleLabelItemPripojenieLAN, Me.BLayoutControlItemLanServer, Me.BLayoutControlItemLanPort, Me.EmptySpaceItem15, Me.BLayoutControlItemTlaciarenInterna, Me.BLayoutControlItemTlaciarenBixolon, Me.EmptySpaceItem3, Me.BLayoutControlItemTlaciarenEpsonTM20, Me.BLayoutControlItemTlaciarenEpsonTM88, Me.EmptySpaceItem4, Me.SimpleLabelItemTlaciaren, Me.SimpleLabelItemServisneFunkcie, Me.EmptySpaceItem13, Me.BLayoutControlItemTest, Me.EmptySpaceItem6, Me.EmptySpaceItem2, Me.EmptySpaceItem14, Me.BLayoutControlItemLCDPortCOM, Me.SimpleLabelItemPopisDisplay, Me.layNajstIP, Me.layZobrazitWaitKoliesko, Me.BEmptySpaceItem1})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(710, 494)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemCesta
        '
        Me.LayoutControlItemCesta.Control = Me.BButtonEditCesta
        resources.ApplyResources(Me.LayoutControlItemCesta, "LayoutControlItemCesta")
        Me.LayoutControlItemCesta.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemCesta.Name = "LayoutControlItemCesta"
        Me.LayoutControlItemCesta.Size = New System.Drawing.Size(690, 24)
        Me.LayoutControlItemCesta.TextSize = New System.Drawing.Size(83, 13)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 272)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(690, 185)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemPripojenieLAN
        '
        Me.SimpleLabelItemPripojenieLAN.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenieLAN.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenieLAN.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenieLAN.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItemPripojenieLAN.Name = "SimpleLabelItemPripojenieLAN"
        Me.SimpleLabelItemPripojenieLAN.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenieLAN, "SimpleLabelItemPripojenieLAN")
        Me.SimpleLabelItemPripojenieLAN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPripojenieLAN.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLayoutControlItemLanServer
        '
        Me.BLayoutControlItemLanServer.Control = Me.BTextEditLanServer
        Me.BLayoutControlItemLanServer.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemLanServer.Name = "BLayoutControlItemLanServer"
        Me.BLayoutControlItemLanServer.Size = New System.Drawing.Size(265, 26)
        resources.ApplyResources(Me.BLayoutControlItemLanServer, "BLayoutControlItemLanServer")
        Me.BLayoutControlItemLanServer.TextSize = New System.Drawing.Size(83, 13)
        '
        'BLayoutControlItemLanPort
        '
        Me.BLayoutControlItemLanPort.Control = Me.BSpinEditLanPort
        Me.BLayoutControlItemLanPort.Location = New System.Drawing.Point(355, 68)
        Me.BLayoutControlItemLanPort.Name = "BLayoutControlItemLanPort"
        Me.BLayoutControlItemLanPort.Size = New System.Drawing.Size(204, 24)
        resources.ApplyResources(Me.BLayoutControlItemLanPort, "BLayoutControlItemLanPort")
        Me.BLayoutControlItemLanPort.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(559, 68)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(131, 24)
        '
        'BLayoutControlItemTlaciarenInterna
        '
        Me.BLayoutControlItemTlaciarenInterna.Control = Me.BSimpleButtonTlaciarenInterna
        Me.BLayoutControlItemTlaciarenInterna.Location = New System.Drawing.Point(0, 167)
        Me.BLayoutControlItemTlaciarenInterna.Name = "BLayoutControlItemTlaciarenInterna"
        Me.BLayoutControlItemTlaciarenInterna.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTlaciarenInterna.TextVisible = False
        '
        'BLayoutControlItemTlaciarenBixolon
        '
        Me.BLayoutControlItemTlaciarenBixolon.Control = Me.BSimpleButtonTlaciarenBixolon
        Me.BLayoutControlItemTlaciarenBixolon.Location = New System.Drawing.Point(0, 193)
        Me.BLayoutControlItemTlaciarenBixolon.Name = "BLayoutControlItemTlaciarenBixolon"
        Me.BLayoutControlItemTlaciarenBixolon.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTlaciarenBixolon.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(345, 167)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 52)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemTlaciarenEpsonTM20
        '
        Me.BLayoutControlItemTlaciarenEpsonTM20.Control = Me.BSimpleButtonTlaciarenEpsonTM20
        Me.BLayoutControlItemTlaciarenEpsonTM20.Location = New System.Drawing.Point(355, 167)
        Me.BLayoutControlItemTlaciarenEpsonTM20.Name = "BLayoutControlItemTlaciarenEpsonTM20"
        Me.BLayoutControlItemTlaciarenEpsonTM20.Size = New System.Drawing.Size(335, 26)
        Me.BLayoutControlItemTlaciarenEpsonTM20.TextVisible = False
        '
        'BLayoutControlItemTlaciarenEpsonTM88
        '
        Me.BLayoutControlItemTlaciarenEpsonTM88.Control = Me.BSimpleButtonTlaciarenTM88
        Me.BLayoutControlItemTlaciarenEpsonTM88.Location = New System.Drawing.Point(355, 193)
        Me.BLayoutControlItemTlaciarenEpsonTM88.Name = "BLayoutControlItemTlaciarenEpsonTM88"
        Me.BLayoutControlItemTlaciarenEpsonTM88.Size = New System.Drawing.Size(335, 26)
        Me.BLayoutControlItemTlaciarenEpsonTM88.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 94)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(345, 22)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemTlaciaren
        '
        Me.SimpleLabelItemTlaciaren.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTlaciaren.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTlaciaren.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemTlaciaren.Location = New System.Drawing.Point(0, 150)
        Me.SimpleLabelItemTlaciaren.Name = "SimpleLabelItemTlaciaren"
        Me.SimpleLabelItemTlaciaren.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemTlaciaren, "SimpleLabelItemTlaciaren")
        Me.SimpleLabelItemTlaciaren.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemTlaciaren.TextSize = New System.Drawing.Size(97, 13)
        '
        'SimpleLabelItemServisneFunkcie
        '
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemServisneFunkcie.Location = New System.Drawing.Point(0, 229)
        Me.SimpleLabelItemServisneFunkcie.Name = "SimpleLabelItemServisneFunkcie"
        Me.SimpleLabelItemServisneFunkcie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemServisneFunkcie, "SimpleLabelItemServisneFunkcie")
        Me.SimpleLabelItemServisneFunkcie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemServisneFunkcie.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 219)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemTest
        '
        Me.BLayoutControlItemTest.Control = Me.BSimpleButtonTest
        Me.BLayoutControlItemTest.Location = New System.Drawing.Point(0, 246)
        Me.BLayoutControlItemTest.Name = "BLayoutControlItemTest"
        Me.BLayoutControlItemTest.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTest.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(345, 246)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(345, 26)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(559, 92)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(131, 24)
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(83, 0)
        Me.EmptySpaceItem2.TextVisible = True
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(345, 68)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemLCDPortCOM
        '
        Me.BLayoutControlItemLCDPortCOM.Control = Me.BSpinEditLCDPortCOM
        Me.BLayoutControlItemLCDPortCOM.Location = New System.Drawing.Point(355, 92)
        Me.BLayoutControlItemLCDPortCOM.Name = "BLayoutControlItemLCDPortCOM"
        Me.BLayoutControlItemLCDPortCOM.Size = New System.Drawing.Size(204, 24)
        resources.ApplyResources(Me.BLayoutControlItemLCDPortCOM, "BLayoutControlItemLCDPortCOM")
        Me.BLayoutControlItemLCDPortCOM.TextSize = New System.Drawing.Size(83, 13)
        '
        'SimpleLabelItemPopisDisplay
        '
        Me.SimpleLabelItemPopisDisplay.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPopisDisplay.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPopisDisplay.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPopisDisplay.Location = New System.Drawing.Point(0, 457)
        Me.SimpleLabelItemPopisDisplay.Name = "SimpleLabelItemPopisDisplay"
        Me.SimpleLabelItemPopisDisplay.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPopisDisplay, "SimpleLabelItemPopisDisplay")
        Me.SimpleLabelItemPopisDisplay.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPopisDisplay.TextSize = New System.Drawing.Size(179, 13)
        '
        'layNajstIP
        '
        Me.layNajstIP.Control = Me.btnNajstIP
        Me.layNajstIP.Location = New System.Drawing.Point(265, 68)
        Me.layNajstIP.MaxSize = New System.Drawing.Size(80, 0)
        Me.layNajstIP.MinSize = New System.Drawing.Size(80, 26)
        Me.layNajstIP.Name = "layNajstIP"
        Me.layNajstIP.Size = New System.Drawing.Size(80, 26)
        Me.layNajstIP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layNajstIP, "layNajstIP")
        Me.layNajstIP.TextVisible = False
        '
        'layZobrazitWaitKoliesko
        '
        Me.layZobrazitWaitKoliesko.Control = Me.BCheckEditZobrazitWaitKolieskoo
        Me.layZobrazitWaitKoliesko.Location = New System.Drawing.Point(0, 116)
        Me.layZobrazitWaitKoliesko.Name = "layZobrazitWaitKoliesko"
        Me.layZobrazitWaitKoliesko.Size = New System.Drawing.Size(690, 24)
        resources.ApplyResources(Me.layZobrazitWaitKoliesko, "layZobrazitWaitKoliesko")
        Me.layZobrazitWaitKoliesko.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 140)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'parShopFiskalPro
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopFiskalPro"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditZobrazitWaitKolieskoo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLCDPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLanPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenieLAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLanPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciarenInterna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciarenBixolon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciarenEpsonTM20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciarenEpsonTM88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLCDPortCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPopisDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNajstIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazitWaitKoliesko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BButtonEditCesta As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemCesta As bLayoutControlItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem17 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTest As bSimpleButton
    Friend WithEvents BLayoutControlItemTest As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSpinEditLanPort As bSpinEdit
    Friend WithEvents BTextEditLanServer As bTextEdit
    Friend WithEvents SimpleLabelItemPripojenieLAN As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemLanServer As bLayoutControlItem
    Friend WithEvents BLayoutControlItemLanPort As bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonTlaciarenTM88 As bSimpleButton
    Friend WithEvents BSimpleButtonTlaciarenBixolon As bSimpleButton
    Friend WithEvents BSimpleButtonTlaciarenEpsonTM20 As bSimpleButton
    Friend WithEvents BSimpleButtonTlaciarenInterna As bSimpleButton
    Friend WithEvents BLayoutControlItemTlaciarenInterna As bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlaciarenEpsonTM20 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlaciarenBixolon As bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlaciarenEpsonTM88 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemTlaciaren As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditLCDPortCOM As bSpinEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemLCDPortCOM As bLayoutControlItem
    Friend WithEvents SimpleLabelItemPopisDisplay As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents btnNajstIP As bSimpleButton
    Friend WithEvents layNajstIP As bLayoutControlItem
    Friend WithEvents BCheckEditZobrazitWaitKolieskoo As bCheckEdit
    Friend WithEvents layZobrazitWaitKoliesko As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
End Class
