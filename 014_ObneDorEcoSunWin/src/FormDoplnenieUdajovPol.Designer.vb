Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDoplnenieUdajovPol
	Inherits ObneDor.Fw.Win._frmEditDetail

	'Formulár overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Potrebné pre Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'POZNÁMKA: nasledujúci postup je vyžadovaný pre Windows Form Designer
	'Môže sa upraviť pomocou programu Windows Form Designer.  
	'Nemôžte to upraviť v editore zdrojového kódu.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDoplnenieUdajovPol))
		Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BTextEditDatumVyrobyEAN = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditLotKodEan = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditLotKod = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditDatumVyroby = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditCisloPrijemky = New ObneDor.Fw.Win.bTextEdit()
		Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemCisloPrijemky = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemLotEan = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemDatumVyrobyEan = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BTextEditSklad = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditDataMatrix = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditMnozstvo = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditCena = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditDPH = New ObneDor.Fw.Win.bTextEdit()
		Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemDataMatrix = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControlMain.SuspendLayout()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl2.SuspendLayout()
		CType(Me.BTextEditDatumVyrobyEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditLotKodEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditLotKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditCisloPrijemky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemCisloPrijemky, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemLotEan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDatumVyrobyEan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDataMatrix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDataMatrix, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarButtonItemNovy
		'
		Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
		'
		'BarButtonItemUlozZavri
		'
		Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
		'
		'UcStyriEditTlacitka1
		'
		Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 282)
		Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(517, 44)
		'
		'BarButtonItemStromObjektu
		'
		Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
		'
		'BarHlavny
		'
		Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
		Me.BarHlavny.OptionsBar.DisableClose = True
		Me.BarHlavny.OptionsBar.DisableCustomization = True
		Me.BarHlavny.OptionsBar.DrawDragBorder = False
		Me.BarHlavny.OptionsBar.UseWholeRow = True
		'
		'BarButtonItemTlacUni
		'
		Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
		'
		'BarSubItemFnc
		'
		Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
		'
		'BarStaticItemNadpis
		'
		Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
		Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
		Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
		Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
		'
		'BarButtonItemUloz
		'
		Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
		'
		'BLayoutControlMain
		'
		Me.BLayoutControlMain.Controls.Add(Me.BLayoutControl1)
		Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
		Me.BLayoutControlMain.Name = "BLayoutControlMain"
		Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(611, 38, 650, 400))
		Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
		Me.BLayoutControlMain.Size = New System.Drawing.Size(517, 302)
		Me.BLayoutControlMain.TabIndex = 0
		Me.BLayoutControlMain.Text = "BLayoutControl1"
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BLayoutControl2)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditSklad)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditDataMatrix)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditMnozstvo)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditCena)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditDPH)
		Me.BLayoutControl1.Location = New System.Drawing.Point(12, 12)
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(-1012, 298, 650, 400))
		Me.BLayoutControl1.Root = Me.Root
		Me.BLayoutControl1.Size = New System.Drawing.Size(493, 278)
		Me.BLayoutControl1.TabIndex = 4
		Me.BLayoutControl1.Text = "BLayoutControl1"
		'
		'BLayoutControl2
		'
		Me.BLayoutControl2.Controls.Add(Me.BTextEditDatumVyrobyEAN)
		Me.BLayoutControl2.Controls.Add(Me.BTextEditLotKodEan)
		Me.BLayoutControl2.Controls.Add(Me.BTextEditLotKod)
		Me.BLayoutControl2.Controls.Add(Me.BTextEditDatumVyroby)
		Me.BLayoutControl2.Controls.Add(Me.BTextEditCisloPrijemky)
		Me.BLayoutControl2.Location = New System.Drawing.Point(12, 124)
		Me.BLayoutControl2.Name = "BLayoutControl2"
		Me.BLayoutControl2.Root = Me.BLayoutControlGroup1
		Me.BLayoutControl2.Size = New System.Drawing.Size(469, 142)
		Me.BLayoutControl2.TabIndex = 5
		Me.BLayoutControl2.Text = "BLayoutControl2"
		'
		'BTextEditDatumVyrobyEAN
		'
		Me.BTextEditDatumVyrobyEAN.EnterIndex = 0
		Me.BTextEditDatumVyrobyEAN.EnterStop = False
		Me.BTextEditDatumVyrobyEAN.HodnotaAutomatickyPamatat = False
		Me.BTextEditDatumVyrobyEAN.Location = New System.Drawing.Point(231, 36)
		Me.BTextEditDatumVyrobyEAN.MenuManager = Me.BarManagerEdit
		Me.BTextEditDatumVyrobyEAN.Name = "BTextEditDatumVyrobyEAN"
		Me.BTextEditDatumVyrobyEAN.NoUpAndDown = True
		Me.BTextEditDatumVyrobyEAN.ReadOnlyKeepNormalColors = True
		Me.BTextEditDatumVyrobyEAN.Size = New System.Drawing.Size(226, 20)
		Me.BTextEditDatumVyrobyEAN.StyleController = Me.BLayoutControl2
		Me.BTextEditDatumVyrobyEAN.TabIndex = 6
		'
		'BTextEditLotKodEan
		'
		Me.BTextEditLotKodEan.EnterIndex = 0
		Me.BTextEditLotKodEan.EnterStop = False
		Me.BTextEditLotKodEan.HodnotaAutomatickyPamatat = False
		Me.BTextEditLotKodEan.Location = New System.Drawing.Point(231, 12)
		Me.BTextEditLotKodEan.MenuManager = Me.BarManagerEdit
		Me.BTextEditLotKodEan.Name = "BTextEditLotKodEan"
		Me.BTextEditLotKodEan.NoUpAndDown = True
		Me.BTextEditLotKodEan.ReadOnlyKeepNormalColors = True
		Me.BTextEditLotKodEan.Size = New System.Drawing.Size(226, 20)
		Me.BTextEditLotKodEan.StyleController = Me.BLayoutControl2
		Me.BTextEditLotKodEan.TabIndex = 5
		'
		'BTextEditLotKod
		'
		Me.BTextEditLotKod.EnterIndex = 0
		Me.BTextEditLotKod.EnterStop = False
		Me.BTextEditLotKod.HodnotaAutomatickyPamatat = False
		Me.BTextEditLotKod.Location = New System.Drawing.Point(92, 12)
		Me.BTextEditLotKod.Name = "BTextEditLotKod"
		Me.BTextEditLotKod.NoUpAndDown = True
		Me.BTextEditLotKod.ReadOnlyKeepNormalColors = True
		Me.BTextEditLotKod.Size = New System.Drawing.Size(135, 20)
		Me.BTextEditLotKod.StyleController = Me.BLayoutControl2
		Me.BTextEditLotKod.TabIndex = 4
		'
		'BTextEditDatumVyroby
		'
		Me.BTextEditDatumVyroby.EnterIndex = 0
		Me.BTextEditDatumVyroby.EnterStop = False
		Me.BTextEditDatumVyroby.HodnotaAutomatickyPamatat = False
		Me.BTextEditDatumVyroby.Location = New System.Drawing.Point(92, 36)
		Me.BTextEditDatumVyroby.Name = "BTextEditDatumVyroby"
		Me.BTextEditDatumVyroby.NoUpAndDown = True
		Me.BTextEditDatumVyroby.ReadOnlyKeepNormalColors = True
		Me.BTextEditDatumVyroby.Size = New System.Drawing.Size(135, 20)
		Me.BTextEditDatumVyroby.StyleController = Me.BLayoutControl2
		Me.BTextEditDatumVyroby.TabIndex = 4
		'
		'BTextEditCisloPrijemky
		'
		Me.BTextEditCisloPrijemky.EnterIndex = 0
		Me.BTextEditCisloPrijemky.EnterStop = False
		Me.BTextEditCisloPrijemky.HodnotaAutomatickyPamatat = False
		Me.BTextEditCisloPrijemky.Location = New System.Drawing.Point(92, 60)
		Me.BTextEditCisloPrijemky.Name = "BTextEditCisloPrijemky"
		Me.BTextEditCisloPrijemky.NoUpAndDown = True
		Me.BTextEditCisloPrijemky.ReadOnlyKeepNormalColors = True
		Me.BTextEditCisloPrijemky.Size = New System.Drawing.Size(135, 20)
		Me.BTextEditCisloPrijemky.StyleController = Me.BLayoutControl2
		Me.BTextEditCisloPrijemky.TabIndex = 4
		'
		'BLayoutControlGroup1
		'
		Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
		Me.BLayoutControlGroup1.GroupBordersVisible = False
		Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItemCisloPrijemky, Me.BLayoutControlItemLotEan, Me.BLayoutControlItemDatumVyrobyEan, Me.BEmptySpaceItem3})
		Me.BLayoutControlGroup1.Name = "Root"
		Me.BLayoutControlGroup1.Size = New System.Drawing.Size(469, 142)
		Me.BLayoutControlGroup1.TextVisible = False
		'
		'EmptySpaceItem2
		'
		Me.EmptySpaceItem2.AllowHotTrack = False
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(449, 50)
		Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
		'
		'BLayoutControlItem10
		'
		Me.BLayoutControlItem10.Control = Me.BTextEditLotKod
		Me.BLayoutControlItem10.CustomizationFormText = "LOT kód"
		Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
		Me.BLayoutControlItem10.Size = New System.Drawing.Size(219, 24)
		Me.BLayoutControlItem10.Text = "LOT kód"
		Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItem11
		'
		Me.BLayoutControlItem11.Control = Me.BTextEditDatumVyroby
		Me.BLayoutControlItem11.CustomizationFormText = "Dátum výroby"
		Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 24)
		Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
		Me.BLayoutControlItem11.Size = New System.Drawing.Size(219, 24)
		Me.BLayoutControlItem11.Text = "Dátum výroby"
		Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItemCisloPrijemky
		'
		Me.BLayoutControlItemCisloPrijemky.Control = Me.BTextEditCisloPrijemky
		Me.BLayoutControlItemCisloPrijemky.CustomizationFormText = "Číslo príjemky"
		Me.BLayoutControlItemCisloPrijemky.Location = New System.Drawing.Point(0, 48)
		Me.BLayoutControlItemCisloPrijemky.Name = "BLayoutControlItemCisloPrijemky"
		Me.BLayoutControlItemCisloPrijemky.Size = New System.Drawing.Size(219, 24)
		Me.BLayoutControlItemCisloPrijemky.Text = "Číslo príjemky"
		Me.BLayoutControlItemCisloPrijemky.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItemLotEan
		'
		Me.BLayoutControlItemLotEan.Control = Me.BTextEditLotKodEan
		Me.BLayoutControlItemLotEan.Location = New System.Drawing.Point(219, 0)
		Me.BLayoutControlItemLotEan.Name = "BLayoutControlItemLotEan"
		Me.BLayoutControlItemLotEan.Size = New System.Drawing.Size(230, 24)
		Me.BLayoutControlItemLotEan.Text = "LOT kód EAN"
		Me.BLayoutControlItemLotEan.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemLotEan.TextVisible = False
		'
		'BLayoutControlItemDatumVyrobyEan
		'
		Me.BLayoutControlItemDatumVyrobyEan.Control = Me.BTextEditDatumVyrobyEAN
		Me.BLayoutControlItemDatumVyrobyEan.Location = New System.Drawing.Point(219, 24)
		Me.BLayoutControlItemDatumVyrobyEan.Name = "BLayoutControlItemDatumVyrobyEan"
		Me.BLayoutControlItemDatumVyrobyEan.Size = New System.Drawing.Size(230, 24)
		Me.BLayoutControlItemDatumVyrobyEan.Text = "Dátum výroby EAN"
		Me.BLayoutControlItemDatumVyrobyEan.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemDatumVyrobyEan.TextVisible = False
		'
		'BEmptySpaceItem3
		'
		Me.BEmptySpaceItem3.AllowHotTrack = False
		Me.BEmptySpaceItem3.Location = New System.Drawing.Point(219, 48)
		Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
		Me.BEmptySpaceItem3.Size = New System.Drawing.Size(230, 24)
		Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
		'
		'BTextEditSklad
		'
		Me.BTextEditSklad.EnterIndex = 0
		Me.BTextEditSklad.EnterStop = False
		Me.BTextEditSklad.HodnotaAutomatickyPamatat = False
		Me.BTextEditSklad.Location = New System.Drawing.Point(80, 12)
		Me.BTextEditSklad.MenuManager = Me.BarManagerEdit
		Me.BTextEditSklad.Name = "BTextEditSklad"
		Me.BTextEditSklad.NoUpAndDown = True
		Me.BTextEditSklad.ReadOnlyKeepNormalColors = True
		Me.BTextEditSklad.Size = New System.Drawing.Size(223, 20)
		Me.BTextEditSklad.StyleController = Me.BLayoutControl1
		Me.BTextEditSklad.TabIndex = 4
		'
		'BTextEditCislo
		'
		Me.BTextEditCislo.EnterIndex = 0
		Me.BTextEditCislo.EnterStop = False
		Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
		Me.BTextEditCislo.Location = New System.Drawing.Point(80, 36)
		Me.BTextEditCislo.Name = "BTextEditCislo"
		Me.BTextEditCislo.NoUpAndDown = True
		Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
		Me.BTextEditCislo.Size = New System.Drawing.Size(223, 20)
		Me.BTextEditCislo.StyleController = Me.BLayoutControl1
		Me.BTextEditCislo.TabIndex = 4
		'
		'BTextEditDataMatrix
		'
		Me.BTextEditDataMatrix.EnterIndex = 0
		Me.BTextEditDataMatrix.EnterStop = False
		Me.BTextEditDataMatrix.HodnotaAutomatickyPamatat = False
		Me.BTextEditDataMatrix.Location = New System.Drawing.Point(80, 100)
		Me.BTextEditDataMatrix.MenuManager = Me.BarManagerEdit
		Me.BTextEditDataMatrix.Name = "BTextEditDataMatrix"
		Me.BTextEditDataMatrix.NoUpAndDown = True
		Me.BTextEditDataMatrix.ReadOnlyKeepNormalColors = True
		Me.BTextEditDataMatrix.Size = New System.Drawing.Size(401, 20)
		Me.BTextEditDataMatrix.StyleController = Me.BLayoutControl1
		Me.BTextEditDataMatrix.TabIndex = 4
		'
		'BTextEditNazov
		'
		Me.BTextEditNazov.EnterIndex = 0
		Me.BTextEditNazov.EnterStop = False
		Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
		Me.BTextEditNazov.Location = New System.Drawing.Point(80, 60)
		Me.BTextEditNazov.Name = "BTextEditNazov"
		Me.BTextEditNazov.NoUpAndDown = True
		Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
		Me.BTextEditNazov.Size = New System.Drawing.Size(223, 20)
		Me.BTextEditNazov.StyleController = Me.BLayoutControl1
		Me.BTextEditNazov.TabIndex = 4
		'
		'BTextEditMnozstvo
		'
		Me.BTextEditMnozstvo.EnterIndex = 0
		Me.BTextEditMnozstvo.EnterStop = False
		Me.BTextEditMnozstvo.HodnotaAutomatickyPamatat = False
		Me.BTextEditMnozstvo.Location = New System.Drawing.Point(385, 12)
		Me.BTextEditMnozstvo.Name = "BTextEditMnozstvo"
		Me.BTextEditMnozstvo.NoUpAndDown = True
		Me.BTextEditMnozstvo.ReadOnlyKeepNormalColors = True
		Me.BTextEditMnozstvo.Size = New System.Drawing.Size(96, 20)
		Me.BTextEditMnozstvo.StyleController = Me.BLayoutControl1
		Me.BTextEditMnozstvo.TabIndex = 4
		'
		'BTextEditCena
		'
		Me.BTextEditCena.EnterIndex = 0
		Me.BTextEditCena.EnterStop = False
		Me.BTextEditCena.HodnotaAutomatickyPamatat = False
		Me.BTextEditCena.Location = New System.Drawing.Point(385, 36)
		Me.BTextEditCena.Name = "BTextEditCena"
		Me.BTextEditCena.NoUpAndDown = True
		Me.BTextEditCena.ReadOnlyKeepNormalColors = True
		Me.BTextEditCena.Size = New System.Drawing.Size(96, 20)
		Me.BTextEditCena.StyleController = Me.BLayoutControl1
		Me.BTextEditCena.TabIndex = 4
		'
		'BTextEditDPH
		'
		Me.BTextEditDPH.EnterIndex = 0
		Me.BTextEditDPH.EnterStop = False
		Me.BTextEditDPH.HodnotaAutomatickyPamatat = False
		Me.BTextEditDPH.Location = New System.Drawing.Point(385, 60)
		Me.BTextEditDPH.Name = "BTextEditDPH"
		Me.BTextEditDPH.NoUpAndDown = True
		Me.BTextEditDPH.ReadOnlyKeepNormalColors = True
		Me.BTextEditDPH.Size = New System.Drawing.Size(96, 20)
		Me.BTextEditDPH.StyleController = Me.BLayoutControl1
		Me.BTextEditDPH.TabIndex = 4
		'
		'Root
		'
		Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
		Me.Root.GroupBordersVisible = False
		Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem8, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItemDataMatrix})
		Me.Root.Name = "Root"
		Me.Root.Size = New System.Drawing.Size(493, 278)
		Me.Root.TextVisible = False
		'
		'BLayoutControlItem2
		'
		Me.BLayoutControlItem2.Control = Me.BTextEditSklad
		Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
		Me.BLayoutControlItem2.Size = New System.Drawing.Size(295, 24)
		Me.BLayoutControlItem2.Text = "Sklad"
		Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
		'
		'BLayoutControlItem4
		'
		Me.BLayoutControlItem4.Control = Me.BTextEditNazov
		Me.BLayoutControlItem4.CustomizationFormText = "Názov"
		Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
		Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
		Me.BLayoutControlItem4.Size = New System.Drawing.Size(295, 24)
		Me.BLayoutControlItem4.Text = "Názov"
		Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
		'
		'BLayoutControlItem3
		'
		Me.BLayoutControlItem3.Control = Me.BTextEditCislo
		Me.BLayoutControlItem3.CustomizationFormText = "Číslo"
		Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
		Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
		Me.BLayoutControlItem3.Size = New System.Drawing.Size(295, 24)
		Me.BLayoutControlItem3.Text = "Číslo"
		Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(473, 16)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'BEmptySpaceItem1
		'
		Me.BEmptySpaceItem1.AllowHotTrack = False
		Me.BEmptySpaceItem1.Location = New System.Drawing.Point(295, 0)
		Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
		Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 72)
		Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'BLayoutControlItem8
		'
		Me.BLayoutControlItem8.Control = Me.BLayoutControl2
		Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 112)
		Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
		Me.BLayoutControlItem8.Size = New System.Drawing.Size(473, 146)
		Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItem8.TextVisible = False
		'
		'BLayoutControlItem5
		'
		Me.BLayoutControlItem5.Control = Me.BTextEditMnozstvo
		Me.BLayoutControlItem5.CustomizationFormText = "Množstvo"
		Me.BLayoutControlItem5.Location = New System.Drawing.Point(305, 0)
		Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
		Me.BLayoutControlItem5.Size = New System.Drawing.Size(168, 24)
		Me.BLayoutControlItem5.Text = "Množstvo"
		Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
		'
		'BLayoutControlItem6
		'
		Me.BLayoutControlItem6.Control = Me.BTextEditCena
		Me.BLayoutControlItem6.CustomizationFormText = "Cena"
		Me.BLayoutControlItem6.Location = New System.Drawing.Point(305, 24)
		Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
		Me.BLayoutControlItem6.Size = New System.Drawing.Size(168, 24)
		Me.BLayoutControlItem6.Text = "Cena"
		Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
		'
		'BLayoutControlItem7
		'
		Me.BLayoutControlItem7.Control = Me.BTextEditDPH
		Me.BLayoutControlItem7.CustomizationFormText = "DPH"
		Me.BLayoutControlItem7.Location = New System.Drawing.Point(305, 48)
		Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
		Me.BLayoutControlItem7.Size = New System.Drawing.Size(168, 24)
		Me.BLayoutControlItem7.Text = "DPH"
		Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
		'
		'BLayoutControlItemDataMatrix
		'
		Me.BLayoutControlItemDataMatrix.Control = Me.BTextEditDataMatrix
		Me.BLayoutControlItemDataMatrix.Location = New System.Drawing.Point(0, 88)
		Me.BLayoutControlItemDataMatrix.Name = "BLayoutControlItemDataMatrix"
		Me.BLayoutControlItemDataMatrix.Size = New System.Drawing.Size(473, 24)
		Me.BLayoutControlItemDataMatrix.Text = "Data matrix"
		Me.BLayoutControlItemDataMatrix.TextSize = New System.Drawing.Size(56, 13)
		'
		'BLayoutControlGroupRoot
		'
		Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
		Me.BLayoutControlGroupRoot.GroupBordersVisible = False
		Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
		Me.BLayoutControlGroupRoot.Name = "Root"
		Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(517, 302)
		Me.BLayoutControlGroupRoot.TextVisible = False
		'
		'BLayoutControlItem1
		'
		Me.BLayoutControlItem1.Control = Me.BLayoutControl1
		Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
		Me.BLayoutControlItem1.Size = New System.Drawing.Size(497, 282)
		Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItem1.TextVisible = False
		'
		'FormDoplnenieUdajovPol
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(517, 326)
		Me.Controls.Add(Me.BLayoutControlMain)
		Me.Name = "FormDoplnenieUdajovPol"
		Me.Text = "Doplňujúce údaje"
		Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
		Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControlMain.ResumeLayout(False)
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl2.ResumeLayout(False)
		CType(Me.BTextEditDatumVyrobyEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditLotKodEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditLotKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditCisloPrijemky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemCisloPrijemky, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemLotEan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDatumVyrobyEan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDataMatrix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDataMatrix, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents BLayoutControlMain As bLayoutControl
	Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
	Friend WithEvents BLayoutControl1 As bLayoutControl
	Friend WithEvents BTextEditSklad As bTextEdit
	Friend WithEvents Root As bLayoutControlGroup
	Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
	Friend WithEvents BTextEditCislo As bTextEdit
	Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
	Friend WithEvents BTextEditNazov As bTextEdit
	Friend WithEvents BTextEditMnozstvo As bTextEdit
	Friend WithEvents BTextEditCena As bTextEdit
	Friend WithEvents BTextEditDPH As bTextEdit
	Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
	Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
	Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
	Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
	Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
	Friend WithEvents BLayoutControl2 As bLayoutControl
	Friend WithEvents BTextEditDataMatrix As bTextEdit
	Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
	Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
	Friend WithEvents BTextEditLotKod As bTextEdit
	Friend WithEvents BTextEditDatumVyroby As bTextEdit
	Friend WithEvents BTextEditCisloPrijemky As bTextEdit
	Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
	Friend WithEvents BLayoutControlItem11 As bLayoutControlItem
	Friend WithEvents BLayoutControlItemCisloPrijemky As bLayoutControlItem
	Friend WithEvents BTextEditDatumVyrobyEAN As bTextEdit
	Friend WithEvents BTextEditLotKodEan As bTextEdit
	Friend WithEvents BLayoutControlItemLotEan As bLayoutControlItem
	Friend WithEvents BLayoutControlItemDatumVyrobyEan As bLayoutControlItem
	Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
	Friend WithEvents BLayoutControlItemDataMatrix As bLayoutControlItem
End Class
