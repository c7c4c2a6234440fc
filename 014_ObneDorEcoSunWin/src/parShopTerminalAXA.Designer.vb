<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parShopTerminalAXA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopTerminalAXA))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonMedzisucet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditAutoUzavierka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonUzavierka = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTestLinky = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditDebug = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacZakaznik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacObchodnik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditTerminalID = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAplikaciaID = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditLanPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditLanServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemServisneFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTestKniznic = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPripojenie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLanServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLanPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemIdentifikacia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemAplikaciaID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTerminalID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemTlac = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlacObchodnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacZakaznik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDebug = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTestLinky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUzavierka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAutoUzavierka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemMedzisucet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonAdresaIP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemAdresaIP = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditAutoUzavierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDebug.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacObchodnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTerminalID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAplikaciaID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLanPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTestKniznic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLanPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemIdentifikacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAplikaciaID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTerminalID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacObchodnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDebug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTestLinky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzavierka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutoUzavierka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMedzisucet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonAdresaIP)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonMedzisucet)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoUzavierka)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonUzavierka)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTestLinky)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDebug)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacZakaznik)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacObchodnik)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditTerminalID)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAplikaciaID)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditLanPort)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditLanServer)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTest)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1173, 225, 477, 450)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BSimpleButtonMedzisucet
        '
        Me.BSimpleButtonMedzisucet.EnterIndex = 0
        Me.BSimpleButtonMedzisucet.EnterMoveNextControl = False
        Me.BSimpleButtonMedzisucet.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonMedzisucet, "BSimpleButtonMedzisucet")
        Me.BSimpleButtonMedzisucet.Name = "BSimpleButtonMedzisucet"
        Me.BSimpleButtonMedzisucet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonMedzisucet.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoUzavierka
        '
        Me.BCheckEditAutoUzavierka.EnterIndex = 0
        Me.BCheckEditAutoUzavierka.EnterStop = False
        Me.BCheckEditAutoUzavierka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoUzavierka, "BCheckEditAutoUzavierka")
        Me.BCheckEditAutoUzavierka.Name = "BCheckEditAutoUzavierka"
        Me.BCheckEditAutoUzavierka.Properties.Caption = resources.GetString("BCheckEditAutoUzavierka.Properties.Caption")
        Me.BCheckEditAutoUzavierka.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonUzavierka
        '
        Me.BSimpleButtonUzavierka.EnterIndex = 0
        Me.BSimpleButtonUzavierka.EnterMoveNextControl = False
        Me.BSimpleButtonUzavierka.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonUzavierka, "BSimpleButtonUzavierka")
        Me.BSimpleButtonUzavierka.Name = "BSimpleButtonUzavierka"
        Me.BSimpleButtonUzavierka.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUzavierka.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTestLinky
        '
        Me.BSimpleButtonTestLinky.EnterIndex = 0
        Me.BSimpleButtonTestLinky.EnterMoveNextControl = False
        Me.BSimpleButtonTestLinky.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTestLinky, "BSimpleButtonTestLinky")
        Me.BSimpleButtonTestLinky.Name = "BSimpleButtonTestLinky"
        Me.BSimpleButtonTestLinky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestLinky.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditDebug
        '
        Me.BCheckEditDebug.EnterIndex = 0
        Me.BCheckEditDebug.EnterStop = False
        Me.BCheckEditDebug.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDebug, "BCheckEditDebug")
        Me.BCheckEditDebug.Name = "BCheckEditDebug"
        Me.BCheckEditDebug.Properties.Caption = resources.GetString("BCheckEditDebug.Properties.Caption")
        Me.BCheckEditDebug.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditTlacZakaznik
        '
        Me.BCheckEditTlacZakaznik.EnterIndex = 0
        Me.BCheckEditTlacZakaznik.EnterStop = False
        Me.BCheckEditTlacZakaznik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacZakaznik, "BCheckEditTlacZakaznik")
        Me.BCheckEditTlacZakaznik.Name = "BCheckEditTlacZakaznik"
        Me.BCheckEditTlacZakaznik.Properties.Caption = resources.GetString("BCheckEditTlacZakaznik.Properties.Caption")
        Me.BCheckEditTlacZakaznik.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditTlacObchodnik
        '
        Me.BCheckEditTlacObchodnik.EnterIndex = 0
        Me.BCheckEditTlacObchodnik.EnterStop = False
        Me.BCheckEditTlacObchodnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacObchodnik, "BCheckEditTlacObchodnik")
        Me.BCheckEditTlacObchodnik.Name = "BCheckEditTlacObchodnik"
        Me.BCheckEditTlacObchodnik.Properties.Caption = resources.GetString("BCheckEditTlacObchodnik.Properties.Caption")
        Me.BCheckEditTlacObchodnik.StyleController = Me.BLayoutControlMain
        '
        'BTextEditTerminalID
        '
        Me.BTextEditTerminalID.EnterIndex = 0
        Me.BTextEditTerminalID.EnterStop = False
        Me.BTextEditTerminalID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTerminalID, "BTextEditTerminalID")
        Me.BTextEditTerminalID.Name = "BTextEditTerminalID"
        Me.BTextEditTerminalID.NoUpAndDown = True
        Me.BTextEditTerminalID.ReadOnlyKeepNormalColors = True
        Me.BTextEditTerminalID.StyleController = Me.BLayoutControlMain
        '
        'BTextEditAplikaciaID
        '
        Me.BTextEditAplikaciaID.EnterIndex = 0
        Me.BTextEditAplikaciaID.EnterStop = False
        Me.BTextEditAplikaciaID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAplikaciaID, "BTextEditAplikaciaID")
        Me.BTextEditAplikaciaID.Name = "BTextEditAplikaciaID"
        Me.BTextEditAplikaciaID.NoUpAndDown = True
        Me.BTextEditAplikaciaID.ReadOnlyKeepNormalColors = True
        Me.BTextEditAplikaciaID.StyleController = Me.BLayoutControlMain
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
        'LayoutControlGroupRoot
        '
        resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem17, Me.SimpleLabelItemServisneFunkcie, Me.BLayoutControlItemTestKniznic, Me.SimpleLabelItemPripojenie, Me.EmptySpaceItem13, Me.BLayoutControlItemLanServer, Me.BLayoutControlItemLanPort, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.SimpleLabelItemIdentifikacia, Me.BLayoutControlItemAplikaciaID, Me.BLayoutControlItemTerminalID, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.SimpleLabelItemTlac, Me.EmptySpaceItem4, Me.BLayoutControlItemTlacObchodnik, Me.BLayoutControlItemTlacZakaznik, Me.EmptySpaceItem5, Me.BLayoutControlItemDebug, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItemTestLinky, Me.BLayoutControlItemUzavierka, Me.SimpleLabelItemDalsie, Me.EmptySpaceItem1, Me.BLayoutControlItemAutoUzavierka, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.BLayoutControlItemMedzisucet, Me.BLayoutControlItemAdresaIP})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(710, 494)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 375)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(690, 99)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemServisneFunkcie
        '
        Me.SimpleLabelItemServisneFunkcie.AllowHotTrack = False
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemServisneFunkcie.Location = New System.Drawing.Point(0, 228)
        Me.SimpleLabelItemServisneFunkcie.Name = "SimpleLabelItemServisneFunkcie"
        Me.SimpleLabelItemServisneFunkcie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemServisneFunkcie, "SimpleLabelItemServisneFunkcie")
        Me.SimpleLabelItemServisneFunkcie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemServisneFunkcie.TextSize = New System.Drawing.Size(93, 13)
        '
        'BLayoutControlItemTestKniznic
        '
        Me.BLayoutControlItemTestKniznic.Control = Me.BSimpleButtonTest
        Me.BLayoutControlItemTestKniznic.Location = New System.Drawing.Point(0, 245)
        Me.BLayoutControlItemTestKniznic.Name = "BLayoutControlItemTestKniznic"
        Me.BLayoutControlItemTestKniznic.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTestKniznic.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTestKniznic.TextVisible = False
        '
        'SimpleLabelItemPripojenie
        '
        Me.SimpleLabelItemPripojenie.AllowHotTrack = False
        Me.SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenie.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemPripojenie.Name = "SimpleLabelItemPripojenie"
        Me.SimpleLabelItemPripojenie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenie, "SimpleLabelItemPripojenie")
        Me.SimpleLabelItemPripojenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPripojenie.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 41)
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
        Me.BLayoutControlItemLanServer.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemLanServer.Name = "BLayoutControlItemLanServer"
        Me.BLayoutControlItemLanServer.Size = New System.Drawing.Size(344, 24)
        resources.ApplyResources(Me.BLayoutControlItemLanServer, "BLayoutControlItemLanServer")
        Me.BLayoutControlItemLanServer.TextSize = New System.Drawing.Size(73, 13)
        '
        'BLayoutControlItemLanPort
        '
        Me.BLayoutControlItemLanPort.Control = Me.BSpinEditLanPort
        Me.BLayoutControlItemLanPort.Location = New System.Drawing.Point(354, 17)
        Me.BLayoutControlItemLanPort.Name = "BLayoutControlItemLanPort"
        Me.BLayoutControlItemLanPort.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.BLayoutControlItemLanPort, "BLayoutControlItemLanPort")
        Me.BLayoutControlItemLanPort.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(344, 17)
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
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(554, 17)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(136, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemIdentifikacia
        '
        Me.SimpleLabelItemIdentifikacia.AllowHotTrack = False
        Me.SimpleLabelItemIdentifikacia.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemIdentifikacia.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemIdentifikacia.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemIdentifikacia.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItemIdentifikacia.Name = "SimpleLabelItemIdentifikacia"
        Me.SimpleLabelItemIdentifikacia.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemIdentifikacia, "SimpleLabelItemIdentifikacia")
        Me.SimpleLabelItemIdentifikacia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemIdentifikacia.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemAplikaciaID
        '
        Me.BLayoutControlItemAplikaciaID.Control = Me.BTextEditAplikaciaID
        Me.BLayoutControlItemAplikaciaID.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemAplikaciaID.Name = "BLayoutControlItemAplikaciaID"
        Me.BLayoutControlItemAplikaciaID.Size = New System.Drawing.Size(344, 24)
        resources.ApplyResources(Me.BLayoutControlItemAplikaciaID, "BLayoutControlItemAplikaciaID")
        Me.BLayoutControlItemAplikaciaID.TextSize = New System.Drawing.Size(73, 13)
        '
        'BLayoutControlItemTerminalID
        '
        Me.BLayoutControlItemTerminalID.Control = Me.BTextEditTerminalID
        Me.BLayoutControlItemTerminalID.Location = New System.Drawing.Point(354, 68)
        Me.BLayoutControlItemTerminalID.Name = "BLayoutControlItemTerminalID"
        Me.BLayoutControlItemTerminalID.Size = New System.Drawing.Size(336, 24)
        resources.ApplyResources(Me.BLayoutControlItemTerminalID, "BLayoutControlItemTerminalID")
        Me.BLayoutControlItemTerminalID.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(344, 68)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemTlac
        '
        Me.SimpleLabelItemTlac.AllowHotTrack = False
        Me.SimpleLabelItemTlac.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTlac.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTlac.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemTlac.Location = New System.Drawing.Point(0, 102)
        Me.SimpleLabelItemTlac.Name = "SimpleLabelItemTlac"
        Me.SimpleLabelItemTlac.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemTlac, "SimpleLabelItemTlac")
        Me.SimpleLabelItemTlac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemTlac.TextSize = New System.Drawing.Size(200, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 167)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTlacObchodnik
        '
        Me.BLayoutControlItemTlacObchodnik.Control = Me.BCheckEditTlacObchodnik
        Me.BLayoutControlItemTlacObchodnik.Location = New System.Drawing.Point(0, 119)
        Me.BLayoutControlItemTlacObchodnik.Name = "BLayoutControlItemTlacObchodnik"
        Me.BLayoutControlItemTlacObchodnik.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItemTlacObchodnik.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacObchodnik.TextVisible = False
        '
        'BLayoutControlItemTlacZakaznik
        '
        Me.BLayoutControlItemTlacZakaznik.Control = Me.BCheckEditTlacZakaznik
        Me.BLayoutControlItemTlacZakaznik.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItemTlacZakaznik.Name = "BLayoutControlItemTlacZakaznik"
        Me.BLayoutControlItemTlacZakaznik.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItemTlacZakaznik.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacZakaznik.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(354, 119)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(336, 48)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDebug
        '
        Me.BLayoutControlItemDebug.Control = Me.BCheckEditDebug
        Me.BLayoutControlItemDebug.Location = New System.Drawing.Point(355, 245)
        Me.BLayoutControlItemDebug.Name = "BLayoutControlItemDebug"
        Me.BLayoutControlItemDebug.Size = New System.Drawing.Size(335, 130)
        Me.BLayoutControlItemDebug.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDebug.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(345, 245)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 130)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(344, 119)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTestLinky
        '
        Me.BLayoutControlItemTestLinky.Control = Me.BSimpleButtonTestLinky
        Me.BLayoutControlItemTestLinky.Location = New System.Drawing.Point(0, 271)
        Me.BLayoutControlItemTestLinky.Name = "BLayoutControlItemTestLinky"
        Me.BLayoutControlItemTestLinky.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTestLinky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTestLinky.TextVisible = False
        '
        'BLayoutControlItemUzavierka
        '
        Me.BLayoutControlItemUzavierka.Control = Me.BSimpleButtonUzavierka
        Me.BLayoutControlItemUzavierka.Location = New System.Drawing.Point(0, 323)
        Me.BLayoutControlItemUzavierka.Name = "BLayoutControlItemUzavierka"
        Me.BLayoutControlItemUzavierka.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemUzavierka.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUzavierka.TextVisible = False
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AllowHotTrack = False
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 177)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 218)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAutoUzavierka
        '
        Me.BLayoutControlItemAutoUzavierka.Control = Me.BCheckEditAutoUzavierka
        Me.BLayoutControlItemAutoUzavierka.Location = New System.Drawing.Point(0, 194)
        Me.BLayoutControlItemAutoUzavierka.Name = "BLayoutControlItemAutoUzavierka"
        Me.BLayoutControlItemAutoUzavierka.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItemAutoUzavierka.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAutoUzavierka.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(354, 194)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(336, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(344, 194)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemMedzisucet
        '
        Me.BLayoutControlItemMedzisucet.Control = Me.BSimpleButtonMedzisucet
        Me.BLayoutControlItemMedzisucet.Location = New System.Drawing.Point(0, 349)
        Me.BLayoutControlItemMedzisucet.Name = "BLayoutControlItemMedzisucet"
        Me.BLayoutControlItemMedzisucet.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemMedzisucet.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMedzisucet.TextVisible = False
        '
        'BSimpleButtonAdresaIP
        '
        Me.BSimpleButtonAdresaIP.EnterIndex = 0
        Me.BSimpleButtonAdresaIP.EnterMoveNextControl = False
        Me.BSimpleButtonAdresaIP.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAdresaIP, "BSimpleButtonAdresaIP")
        Me.BSimpleButtonAdresaIP.Name = "BSimpleButtonAdresaIP"
        Me.BSimpleButtonAdresaIP.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAdresaIP.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItemAdresaIP
        '
        Me.BLayoutControlItemAdresaIP.Control = Me.BSimpleButtonAdresaIP
        Me.BLayoutControlItemAdresaIP.Location = New System.Drawing.Point(0, 297)
        Me.BLayoutControlItemAdresaIP.Name = "BLayoutControlItemAdresaIP"
        Me.BLayoutControlItemAdresaIP.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemAdresaIP.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAdresaIP.TextVisible = False
        '
        'parShopTerminalAXA
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopTerminalAXA"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditAutoUzavierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDebug.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacObchodnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTerminalID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAplikaciaID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLanPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTestKniznic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLanPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemIdentifikacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAplikaciaID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTerminalID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacObchodnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDebug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTestLinky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzavierka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutoUzavierka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMedzisucet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem17 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemTestKniznic As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditLanPort As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BTextEditLanServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SimpleLabelItemPripojenie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemLanServer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemLanPort As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemIdentifikacia As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditTlacZakaznik As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditTlacObchodnik As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEditTerminalID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAplikaciaID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemAplikaciaID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTerminalID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemTlac As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemTlacObchodnik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacZakaznik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditDebug As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemDebug As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonUzavierka As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTestLinky As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemTestLinky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUzavierka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAutoUzavierka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemAutoUzavierka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonMedzisucet As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemMedzisucet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonAdresaIP As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemAdresaIP As ObneDor.Fw.Win.bLayoutControlItem
End Class
