<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopTerminalSonet
	Inherits _parEcoSun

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopTerminalSonet))
		Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
		Me.BCheckEditUzavierkuTlaciEcosun = New ObneDor.Fw.Win.bCheckEdit()
		Me.BCheckEditAutoUzavierka = New ObneDor.Fw.Win.bCheckEdit()
		Me.BCheckEditLogovat = New ObneDor.Fw.Win.bCheckEdit()
		Me.btnNajdiDkp = New ObneDor.Fw.Win.bSimpleButton()
		Me.btnNajdiIP = New ObneDor.Fw.Win.bSimpleButton()
		Me.btnNajdiRs232Port = New ObneDor.Fw.Win.bSimpleButton()
		Me.BTextEditDkpRespNejakeIDPreSubor = New ObneDor.Fw.Win.bTextEdit()
		Me.btnTestTerminalu = New ObneDor.Fw.Win.bSimpleButton()
		Me.btnOtvorConfigFile = New ObneDor.Fw.Win.bSimpleButton()
		Me.btnVlozitNastaveniaDoConfigFile = New ObneDor.Fw.Win.bSimpleButton()
		Me.BTextEditLanServer = New ObneDor.Fw.Win.bTextEdit()
		Me.btnPrvotnaInit = New ObneDor.Fw.Win.bSimpleButton()
		Me.BTextEditMena = New ObneDor.Fw.Win.bTextEdit()
		Me.BCheckEditPouzitRs232 = New ObneDor.Fw.Win.bCheckEdit()
		Me.BTextEditRs232Port = New ObneDor.Fw.Win.bTextEdit()
		Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.layPrvotnaInit = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.SimpleLabelItemPripojenie = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BLayoutControlItemLanServer = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.layVlozitNastaveniaDoConfigFile = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layOtvorConfigFile = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layTestTerminalu = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.layDkpRespNejakeIDPreSubor = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.layMena = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layNajdiDkp = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.SimpleLabelItemServisneFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.layLogovat = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layNajdiIP = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layNajdiRs232Port = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layAutoUzavierka = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.labelPozorTlacPotvrdeni = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.labelPozorPokracovanie = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.layUzavierkuTlaciEcosun = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layPouzitRs232 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layRs232Port = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControlMain.SuspendLayout()
		CType(Me.BCheckEditUzavierkuTlaciEcosun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditAutoUzavierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditLogovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDkpRespNejakeIDPreSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditPouzitRs232.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditRs232Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layPrvotnaInit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layVlozitNastaveniaDoConfigFile, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layOtvorConfigFile, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layTestTerminalu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layDkpRespNejakeIDPreSubor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layNajdiDkp, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layLogovat, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layNajdiIP, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layNajdiRs232Port, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layAutoUzavierka, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labelPozorTlacPotvrdeni, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labelPozorPokracovanie, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layUzavierkuTlaciEcosun, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layPouzitRs232, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layRs232Port, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControlMain
		'
		Me.BLayoutControlMain.Controls.Add(Me.BCheckEditUzavierkuTlaciEcosun)
		Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoUzavierka)
		Me.BLayoutControlMain.Controls.Add(Me.BCheckEditLogovat)
		Me.BLayoutControlMain.Controls.Add(Me.btnNajdiDkp)
		Me.BLayoutControlMain.Controls.Add(Me.btnNajdiIP)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditDkpRespNejakeIDPreSubor)
		Me.BLayoutControlMain.Controls.Add(Me.btnTestTerminalu)
		Me.BLayoutControlMain.Controls.Add(Me.btnOtvorConfigFile)
		Me.BLayoutControlMain.Controls.Add(Me.btnVlozitNastaveniaDoConfigFile)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditLanServer)
		Me.BLayoutControlMain.Controls.Add(Me.btnPrvotnaInit)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditMena)
		Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPouzitRs232)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditRs232Port)
		Me.BLayoutControlMain.Controls.Add(Me.btnNajdiRs232Port)
		resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
		Me.BLayoutControlMain.Name = "BLayoutControlMain"
		Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1173, 225, 477, 450))
		Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
		Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		'
		'BCheckEditUzavierkuTlaciEcosun
		'
		Me.BCheckEditUzavierkuTlaciEcosun.EnterIndex = 0
		Me.BCheckEditUzavierkuTlaciEcosun.EnterStop = False
		Me.BCheckEditUzavierkuTlaciEcosun.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditUzavierkuTlaciEcosun, "BCheckEditUzavierkuTlaciEcosun")
		Me.BCheckEditUzavierkuTlaciEcosun.Name = "BCheckEditUzavierkuTlaciEcosun"
		Me.BCheckEditUzavierkuTlaciEcosun.Properties.Caption = resources.GetString("BCheckEditUzavierkuTlaciEcosun.Properties.Caption")
		Me.BCheckEditUzavierkuTlaciEcosun.StyleController = Me.BLayoutControlMain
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
		'BCheckEditLogovat
		'
		Me.BCheckEditLogovat.EnterIndex = 0
		Me.BCheckEditLogovat.EnterStop = False
		Me.BCheckEditLogovat.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditLogovat, "BCheckEditLogovat")
		Me.BCheckEditLogovat.Name = "BCheckEditLogovat"
		Me.BCheckEditLogovat.Properties.Caption = resources.GetString("BCheckEditLogovat.Properties.Caption")
		Me.BCheckEditLogovat.StyleController = Me.BLayoutControlMain
		'
		'btnNajdiDkp
		'
		Me.btnNajdiDkp.EnterIndex = 0
		Me.btnNajdiDkp.EnterMoveNextControl = False
		Me.btnNajdiDkp.EnterStop = False
		resources.ApplyResources(Me.btnNajdiDkp, "btnNajdiDkp")
		Me.btnNajdiDkp.Name = "btnNajdiDkp"
		Me.btnNajdiDkp.PaintDisabledAsEnabled = False
		Me.btnNajdiDkp.StyleController = Me.BLayoutControlMain
		'
		'btnNajdiIP
		'
		Me.btnNajdiIP.EnterIndex = 0
		Me.btnNajdiIP.EnterMoveNextControl = False
		Me.btnNajdiIP.EnterStop = False
		resources.ApplyResources(Me.btnNajdiIP, "btnNajdiIP")
		Me.btnNajdiIP.Name = "btnNajdiIP"
		Me.btnNajdiIP.PaintDisabledAsEnabled = False
		Me.btnNajdiIP.StyleController = Me.BLayoutControlMain
		'
		'btnNajdiRs232Port
		'
		Me.btnNajdiRs232Port.EnterIndex = 0
		Me.btnNajdiRs232Port.EnterMoveNextControl = False
		Me.btnNajdiRs232Port.EnterStop = False
		resources.ApplyResources(Me.btnNajdiRs232Port, "btnNajdiRs232Port")
		Me.btnNajdiRs232Port.Name = "btnNajdiRs232Port"
		Me.btnNajdiRs232Port.PaintDisabledAsEnabled = False
		Me.btnNajdiRs232Port.StyleController = Me.BLayoutControlMain
		'
		'BTextEditDkpRespNejakeIDPreSubor
		'
		Me.BTextEditDkpRespNejakeIDPreSubor.EnterIndex = 0
		Me.BTextEditDkpRespNejakeIDPreSubor.EnterStop = False
		Me.BTextEditDkpRespNejakeIDPreSubor.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditDkpRespNejakeIDPreSubor, "BTextEditDkpRespNejakeIDPreSubor")
		Me.BTextEditDkpRespNejakeIDPreSubor.Name = "BTextEditDkpRespNejakeIDPreSubor"
		Me.BTextEditDkpRespNejakeIDPreSubor.NoUpAndDown = True
		Me.BTextEditDkpRespNejakeIDPreSubor.ReadOnlyKeepNormalColors = True
		Me.BTextEditDkpRespNejakeIDPreSubor.StyleController = Me.BLayoutControlMain
		'
		'btnTestTerminalu
		'
		Me.btnTestTerminalu.EnterIndex = 0
		Me.btnTestTerminalu.EnterMoveNextControl = False
		Me.btnTestTerminalu.EnterStop = False
		resources.ApplyResources(Me.btnTestTerminalu, "btnTestTerminalu")
		Me.btnTestTerminalu.Name = "btnTestTerminalu"
		Me.btnTestTerminalu.PaintDisabledAsEnabled = False
		Me.btnTestTerminalu.StyleController = Me.BLayoutControlMain
		'
		'btnOtvorConfigFile
		'
		Me.btnOtvorConfigFile.EnterIndex = 0
		Me.btnOtvorConfigFile.EnterMoveNextControl = False
		Me.btnOtvorConfigFile.EnterStop = False
		resources.ApplyResources(Me.btnOtvorConfigFile, "btnOtvorConfigFile")
		Me.btnOtvorConfigFile.Name = "btnOtvorConfigFile"
		Me.btnOtvorConfigFile.PaintDisabledAsEnabled = False
		Me.btnOtvorConfigFile.StyleController = Me.BLayoutControlMain
		'
		'btnVlozitNastaveniaDoConfigFile
		'
		Me.btnVlozitNastaveniaDoConfigFile.EnterIndex = 0
		Me.btnVlozitNastaveniaDoConfigFile.EnterMoveNextControl = False
		Me.btnVlozitNastaveniaDoConfigFile.EnterStop = False
		resources.ApplyResources(Me.btnVlozitNastaveniaDoConfigFile, "btnVlozitNastaveniaDoConfigFile")
		Me.btnVlozitNastaveniaDoConfigFile.Name = "btnVlozitNastaveniaDoConfigFile"
		Me.btnVlozitNastaveniaDoConfigFile.PaintDisabledAsEnabled = False
		Me.btnVlozitNastaveniaDoConfigFile.StyleController = Me.BLayoutControlMain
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
		'btnPrvotnaInit
		'
		Me.btnPrvotnaInit.EnterIndex = 0
		Me.btnPrvotnaInit.EnterMoveNextControl = False
		Me.btnPrvotnaInit.EnterStop = False
		resources.ApplyResources(Me.btnPrvotnaInit, "btnPrvotnaInit")
		Me.btnPrvotnaInit.Name = "btnPrvotnaInit"
		Me.btnPrvotnaInit.PaintDisabledAsEnabled = False
		Me.btnPrvotnaInit.StyleController = Me.BLayoutControlMain
		'
		'BTextEditMena
		'
		Me.BTextEditMena.EnterIndex = 0
		Me.BTextEditMena.EnterStop = False
		Me.BTextEditMena.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditMena, "BTextEditMena")
		Me.BTextEditMena.Name = "BTextEditMena"
		Me.BTextEditMena.NoUpAndDown = True
		Me.BTextEditMena.ReadOnlyKeepNormalColors = True
		Me.BTextEditMena.StyleController = Me.BLayoutControlMain
		'
		'BCheckEditPouzitRs232
		'
		Me.BCheckEditPouzitRs232.EnterIndex = 0
		Me.BCheckEditPouzitRs232.EnterStop = False
		Me.BCheckEditPouzitRs232.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditPouzitRs232, "BCheckEditPouzitRs232")
		Me.BCheckEditPouzitRs232.Name = "BCheckEditPouzitRs232"
		Me.BCheckEditPouzitRs232.Properties.Caption = resources.GetString("BCheckEditPouzitRs232.Properties.Caption")
		Me.BCheckEditPouzitRs232.StyleController = Me.BLayoutControlMain
		'
		'BTextEditRs232Port
		'
		Me.BTextEditRs232Port.EnterIndex = 0
		Me.BTextEditRs232Port.EnterStop = False
		Me.BTextEditRs232Port.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditRs232Port, "BTextEditRs232Port")
		Me.BTextEditRs232Port.Name = "BTextEditRs232Port"
		Me.BTextEditRs232Port.NoUpAndDown = True
		Me.BTextEditRs232Port.ReadOnlyKeepNormalColors = True
		Me.BTextEditRs232Port.StyleController = Me.BLayoutControlMain
		'
		'LayoutControlGroupRoot
		'
		resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
		Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroupRoot.GroupBordersVisible = False
		Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPrvotnaInit, Me.SimpleLabelItemPripojenie, Me.EmptySpaceItem13, Me.BLayoutControlItemLanServer, Me.EmptySpaceItem14, Me.EmptySpaceItem6, Me.layVlozitNastaveniaDoConfigFile, Me.layOtvorConfigFile, Me.layTestTerminalu, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.layDkpRespNejakeIDPreSubor, Me.SimpleLabelItem1, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.layMena, Me.layNajdiDkp, Me.BEmptySpaceItem6, Me.SimpleLabelItemServisneFunkcie, Me.SimpleLabelItem2, Me.layLogovat, Me.layNajdiIP, Me.layAutoUzavierka, Me.labelPozorTlacPotvrdeni, Me.labelPozorPokracovanie, Me.layUzavierkuTlaciEcosun, Me.layPouzitRs232, Me.layRs232Port, Me.BEmptySpaceItem7, Me.BEmptySpaceItem8, Me.BEmptySpaceItem9, Me.layNajdiRs232Port})
		Me.LayoutControlGroupRoot.Name = "Root"
		Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(710, 549)
		Me.LayoutControlGroupRoot.TextVisible = False
		'
		'layPrvotnaInit
		'
		Me.layPrvotnaInit.Control = Me.btnPrvotnaInit
		Me.layPrvotnaInit.Location = New System.Drawing.Point(0, 359)
		Me.layPrvotnaInit.Name = "layPrvotnaInit"
		Me.layPrvotnaInit.Size = New System.Drawing.Size(342, 26)
		resources.ApplyResources(Me.layPrvotnaInit, "layPrvotnaInit")
		Me.layPrvotnaInit.TextVisible = False
		'
		'SimpleLabelItemPripojenie
		'
		Me.SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
		Me.SimpleLabelItemPripojenie.AppearanceItemCaption.Options.UseFont = True
		Me.SimpleLabelItemPripojenie.Location = New System.Drawing.Point(0, 0)
		Me.SimpleLabelItemPripojenie.Name = "SimpleLabelItemPripojenie"
		Me.SimpleLabelItemPripojenie.Size = New System.Drawing.Size(690, 17)
		resources.ApplyResources(Me.SimpleLabelItemPripojenie, "SimpleLabelItemPripojenie")
		Me.SimpleLabelItemPripojenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
		Me.SimpleLabelItemPripojenie.TextSize = New System.Drawing.Size(57, 13)
		'
		'EmptySpaceItem13
		'
		Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 99)
		Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
		Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
		Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
		Me.EmptySpaceItem13.Size = New System.Drawing.Size(690, 10)
		Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'BLayoutControlItemLanServer
		'
		Me.BLayoutControlItemLanServer.Control = Me.BTextEditLanServer
		Me.BLayoutControlItemLanServer.Location = New System.Drawing.Point(0, 17)
		Me.BLayoutControlItemLanServer.Name = "BLayoutControlItemLanServer"
		Me.BLayoutControlItemLanServer.Size = New System.Drawing.Size(342, 24)
		resources.ApplyResources(Me.BLayoutControlItemLanServer, "BLayoutControlItemLanServer")
		Me.BLayoutControlItemLanServer.TextSize = New System.Drawing.Size(119, 13)
		'
		'EmptySpaceItem14
		'
		Me.EmptySpaceItem14.Location = New System.Drawing.Point(342, 17)
		Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
		Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
		Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
		Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 24)
		Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'EmptySpaceItem6
		'
		Me.EmptySpaceItem6.Location = New System.Drawing.Point(342, 290)
		Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
		Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
		Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
		Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 190)
		Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'layVlozitNastaveniaDoConfigFile
		'
		Me.layVlozitNastaveniaDoConfigFile.Control = Me.btnVlozitNastaveniaDoConfigFile
		Me.layVlozitNastaveniaDoConfigFile.Location = New System.Drawing.Point(0, 402)
		Me.layVlozitNastaveniaDoConfigFile.Name = "layVlozitNastaveniaDoConfigFile"
		Me.layVlozitNastaveniaDoConfigFile.Size = New System.Drawing.Size(342, 26)
		resources.ApplyResources(Me.layVlozitNastaveniaDoConfigFile, "layVlozitNastaveniaDoConfigFile")
		Me.layVlozitNastaveniaDoConfigFile.TextVisible = False
		'
		'layOtvorConfigFile
		'
		Me.layOtvorConfigFile.Control = Me.btnOtvorConfigFile
		Me.layOtvorConfigFile.Location = New System.Drawing.Point(0, 454)
		Me.layOtvorConfigFile.Name = "layOtvorConfigFile"
		Me.layOtvorConfigFile.Size = New System.Drawing.Size(342, 26)
		resources.ApplyResources(Me.layOtvorConfigFile, "layOtvorConfigFile")
		Me.layOtvorConfigFile.TextVisible = False
		'
		'layTestTerminalu
		'
		Me.layTestTerminalu.Control = Me.btnTestTerminalu
		Me.layTestTerminalu.Location = New System.Drawing.Point(0, 428)
		Me.layTestTerminalu.Name = "layTestTerminalu"
		Me.layTestTerminalu.Size = New System.Drawing.Size(342, 26)
		resources.ApplyResources(Me.layTestTerminalu, "layTestTerminalu")
		Me.layTestTerminalu.TextVisible = False
		'
		'BEmptySpaceItem1
		'
		Me.BEmptySpaceItem1.Location = New System.Drawing.Point(352, 290)
		Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
		Me.BEmptySpaceItem1.Size = New System.Drawing.Size(338, 190)
		'
		'BEmptySpaceItem2
		'
		Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 280)
		Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
		Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
		Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
		Me.BEmptySpaceItem2.Size = New System.Drawing.Size(690, 10)
		Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'layDkpRespNejakeIDPreSubor
		'
		Me.layDkpRespNejakeIDPreSubor.Control = Me.BTextEditDkpRespNejakeIDPreSubor
		Me.layDkpRespNejakeIDPreSubor.Location = New System.Drawing.Point(0, 126)
		Me.layDkpRespNejakeIDPreSubor.Name = "layDkpRespNejakeIDPreSubor"
		Me.layDkpRespNejakeIDPreSubor.Size = New System.Drawing.Size(342, 24)
		resources.ApplyResources(Me.layDkpRespNejakeIDPreSubor, "layDkpRespNejakeIDPreSubor")
		Me.layDkpRespNejakeIDPreSubor.TextSize = New System.Drawing.Size(119, 13)
		'
		'SimpleLabelItem1
		'
		Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
		Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
		Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 109)
		Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
		Me.SimpleLabelItem1.Size = New System.Drawing.Size(690, 17)
		resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
		Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(119, 13)
		'
		'BEmptySpaceItem3
		'
		Me.BEmptySpaceItem3.Location = New System.Drawing.Point(352, 17)
		Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
		Me.BEmptySpaceItem3.Size = New System.Drawing.Size(338, 24)
		'
		'BEmptySpaceItem4
		'
		Me.BEmptySpaceItem4.Location = New System.Drawing.Point(342, 126)
		Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
		Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
		Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
		Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 120)
		Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'BEmptySpaceItem5
		'
		Me.BEmptySpaceItem5.Location = New System.Drawing.Point(352, 126)
		Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
		Me.BEmptySpaceItem5.Size = New System.Drawing.Size(338, 120)
		'
		'layMena
		'
		Me.layMena.Control = Me.BTextEditMena
		resources.ApplyResources(Me.layMena, "layMena")
		Me.layMena.Location = New System.Drawing.Point(0, 150)
		Me.layMena.Name = "layMena"
		Me.layMena.Size = New System.Drawing.Size(342, 24)
		Me.layMena.TextSize = New System.Drawing.Size(119, 13)
		'
		'layNajdiDkp
		'
		Me.layNajdiDkp.Control = Me.btnNajdiDkp
		Me.layNajdiDkp.Location = New System.Drawing.Point(0, 333)
		Me.layNajdiDkp.Name = "layNajdiDkp"
		Me.layNajdiDkp.Size = New System.Drawing.Size(342, 26)
		resources.ApplyResources(Me.layNajdiDkp, "layNajdiDkp")
		Me.layNajdiDkp.TextVisible = False
		'
		'BEmptySpaceItem6
		'
		Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 480)
		Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
		Me.BEmptySpaceItem6.Size = New System.Drawing.Size(690, 49)
		'
		'SimpleLabelItemServisneFunkcie
		'
		Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
		Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.Options.UseFont = True
		Me.SimpleLabelItemServisneFunkcie.Location = New System.Drawing.Point(0, 385)
		Me.SimpleLabelItemServisneFunkcie.Name = "SimpleLabelItemServisneFunkcie"
		Me.SimpleLabelItemServisneFunkcie.Size = New System.Drawing.Size(342, 17)
		resources.ApplyResources(Me.SimpleLabelItemServisneFunkcie, "SimpleLabelItemServisneFunkcie")
		Me.SimpleLabelItemServisneFunkcie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
		Me.SimpleLabelItemServisneFunkcie.TextSize = New System.Drawing.Size(93, 13)
		'
		'SimpleLabelItem2
		'
		Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
		Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
		Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 290)
		Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
		Me.SimpleLabelItem2.Size = New System.Drawing.Size(342, 17)
		resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
		Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(119, 13)
		'
		'layLogovat
		'
		Me.layLogovat.Control = Me.BCheckEditLogovat
		Me.layLogovat.Location = New System.Drawing.Point(0, 174)
		Me.layLogovat.Name = "layLogovat"
		Me.layLogovat.Size = New System.Drawing.Size(342, 24)
		resources.ApplyResources(Me.layLogovat, "layLogovat")
		Me.layLogovat.TextVisible = False
		'
		'layNajdiIP
		'
		Me.layNajdiIP.Control = Me.btnNajdiIP
		Me.layNajdiIP.Location = New System.Drawing.Point(0, 307)
		Me.layNajdiIP.Name = "layNajdiIP"
		Me.layNajdiIP.Size = New System.Drawing.Size(171, 26)
		resources.ApplyResources(Me.layNajdiIP, "layNajdiIP")
		Me.layNajdiIP.TextVisible = False
		'
		'layNajdiRs232Port
		'
		Me.layNajdiRs232Port.Control = Me.btnNajdiRs232Port
		Me.layNajdiRs232Port.Location = New System.Drawing.Point(171, 307)
		Me.layNajdiRs232Port.Name = "layNajdiRs232Port"
		Me.layNajdiRs232Port.Size = New System.Drawing.Size(171, 26)
		resources.ApplyResources(Me.layNajdiRs232Port, "layNajdiRs232Port")
		Me.layNajdiRs232Port.TextVisible = False
		'
		'layAutoUzavierka
		'
		Me.layAutoUzavierka.Control = Me.BCheckEditAutoUzavierka
		Me.layAutoUzavierka.Location = New System.Drawing.Point(0, 198)
		Me.layAutoUzavierka.Name = "layAutoUzavierka"
		Me.layAutoUzavierka.Size = New System.Drawing.Size(342, 24)
		resources.ApplyResources(Me.layAutoUzavierka, "layAutoUzavierka")
		Me.layAutoUzavierka.TextVisible = False
		'
		'labelPozorTlacPotvrdeni
		'
		resources.ApplyResources(Me.labelPozorTlacPotvrdeni, "labelPozorTlacPotvrdeni")
		Me.labelPozorTlacPotvrdeni.Location = New System.Drawing.Point(0, 246)
		Me.labelPozorTlacPotvrdeni.Name = "labelPozorTlacPotvrdeni"
		Me.labelPozorTlacPotvrdeni.Size = New System.Drawing.Size(690, 17)
		Me.labelPozorTlacPotvrdeni.StartNewLine = True
		Me.labelPozorTlacPotvrdeni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
		Me.labelPozorTlacPotvrdeni.TextSize = New System.Drawing.Size(382, 13)
		'
		'labelPozorPokracovanie
		'
		Me.labelPozorPokracovanie.Location = New System.Drawing.Point(0, 263)
		Me.labelPozorPokracovanie.Name = "labelPozorPokracovanie"
		Me.labelPozorPokracovanie.Size = New System.Drawing.Size(690, 17)
		resources.ApplyResources(Me.labelPozorPokracovanie, "labelPozorPokracovanie")
		Me.labelPozorPokracovanie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
		Me.labelPozorPokracovanie.TextSize = New System.Drawing.Size(655, 13)
		'
		'layUzavierkuTlaciEcosun
		'
		Me.layUzavierkuTlaciEcosun.Control = Me.BCheckEditUzavierkuTlaciEcosun
		Me.layUzavierkuTlaciEcosun.Location = New System.Drawing.Point(0, 222)
		Me.layUzavierkuTlaciEcosun.Name = "layUzavierkuTlaciEcosun"
		Me.layUzavierkuTlaciEcosun.Size = New System.Drawing.Size(342, 24)
		resources.ApplyResources(Me.layUzavierkuTlaciEcosun, "layUzavierkuTlaciEcosun")
		Me.layUzavierkuTlaciEcosun.TextVisible = False
		'
		'layPouzitRs232
		'
		Me.layPouzitRs232.Control = Me.BCheckEditPouzitRs232
		Me.layPouzitRs232.Location = New System.Drawing.Point(0, 51)
		Me.layPouzitRs232.Name = "layPouzitRs232"
		Me.layPouzitRs232.Size = New System.Drawing.Size(690, 24)
		resources.ApplyResources(Me.layPouzitRs232, "layPouzitRs232")
		Me.layPouzitRs232.TextVisible = False
		'
		'layRs232Port
		'
		Me.layRs232Port.Control = Me.BTextEditRs232Port
		Me.layRs232Port.Location = New System.Drawing.Point(0, 75)
		Me.layRs232Port.Name = "layRs232Port"
		Me.layRs232Port.Size = New System.Drawing.Size(342, 24)
		resources.ApplyResources(Me.layRs232Port, "layRs232Port")
		Me.layRs232Port.TextSize = New System.Drawing.Size(119, 13)
		'
		'BEmptySpaceItem7
		'
		Me.BEmptySpaceItem7.Location = New System.Drawing.Point(352, 75)
		Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
		Me.BEmptySpaceItem7.Size = New System.Drawing.Size(338, 24)
		'
		'BEmptySpaceItem8
		'
		Me.BEmptySpaceItem8.Location = New System.Drawing.Point(342, 75)
		Me.BEmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 24)
		Me.BEmptySpaceItem8.MinSize = New System.Drawing.Size(10, 24)
		Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
		Me.BEmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
		Me.BEmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'BEmptySpaceItem9
		'
		Me.BEmptySpaceItem9.Location = New System.Drawing.Point(0, 41)
		Me.BEmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
		Me.BEmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
		Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
		Me.BEmptySpaceItem9.Size = New System.Drawing.Size(690, 10)
		Me.BEmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'parShopTerminalSonet
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControlMain)
		Me.Name = "parShopTerminalSonet"
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControlMain.ResumeLayout(False)
		CType(Me.BCheckEditUzavierkuTlaciEcosun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditAutoUzavierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditLogovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDkpRespNejakeIDPreSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditLanServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditPouzitRs232.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditRs232Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layPrvotnaInit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemLanServer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layVlozitNastaveniaDoConfigFile, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layOtvorConfigFile, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layTestTerminalu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layDkpRespNejakeIDPreSubor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layNajdiDkp, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layLogovat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layNajdiIP, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layNajdiRs232Port, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layAutoUzavierka, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labelPozorTlacPotvrdeni, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labelPozorPokracovanie, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layUzavierkuTlaciEcosun, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layPouzitRs232, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layRs232Port, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents btnPrvotnaInit As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layPrvotnaInit As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditLanServer As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents SimpleLabelItemPripojenie As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItemLanServer As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents btnOtvorConfigFile As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents btnVlozitNastaveniaDoConfigFile As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layVlozitNastaveniaDoConfigFile As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layOtvorConfigFile As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents btnTestTerminalu As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layTestTerminalu As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BTextEditDkpRespNejakeIDPreSubor As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents layDkpRespNejakeIDPreSubor As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BTextEditMena As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents layMena As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents btnNajdiIP As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layNajdiIP As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents btnNajdiRs232Port As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layNajdiRs232Port As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents btnNajdiDkp As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layNajdiDkp As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents BCheckEditLogovat As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layLogovat As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditAutoUzavierka As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layAutoUzavierka As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents labelPozorTlacPotvrdeni As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents labelPozorPokracovanie As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents BCheckEditUzavierkuTlaciEcosun As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layUzavierkuTlaciEcosun As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditPouzitRs232 As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents BTextEditRs232Port As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents layPouzitRs232 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layRs232Port As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
