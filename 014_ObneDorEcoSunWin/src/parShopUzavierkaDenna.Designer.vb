<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopUzavierkaDenna
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopUzavierkaDenna))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditEvidovatBezhotovost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditZasuvkaVydaj = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditZasuvkaVypnutDennyVklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutomatickyVyberHotovosti = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitCharakter = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitPlatidlaDetail = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKumulovatStorno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditCislovanieDL = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditKontrolovatSumy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditTypDokladuNeuzatvorene = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditTlacitZasuvku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditBlockyNeuzatvorene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlacitZasuvku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemNeuzatvorene = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemBlockyNeuzatvorene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypDokladuNeuzatvorene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemTlac = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKontrolovatSumy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislovanieDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKumulovatStorno = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitPlatidlaDetail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitCharakter = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAutomatickyVyberHotovosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZasuvka = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZasuvkaVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemEvidovatBezhotovost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZasuvkaPonukatSumuDennehoVkladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEvidovatBezhotovost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZasuvkaVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZasuvkaVypnutDennyVklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutomatickyVyberHotovosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitCharakter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitPlatidlaDetail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovatStorno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCislovanieDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontrolovatSumy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuNeuzatvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitZasuvku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditBlockyNeuzatvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitZasuvku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNeuzatvorene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBlockyNeuzatvorene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuNeuzatvorene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontrolovatSumy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislovanieDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovatStorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitPlatidlaDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitCharakter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutomatickyVyberHotovosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZasuvka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZasuvkaVypnutDennyVklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZasuvkaVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEvidovatBezhotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZasuvkaPonukatSumuDennehoVkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditEvidovatBezhotovost)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditZasuvkaVydaj)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZasuvkaVypnutDennyVklad)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutomatickyVyberHotovosti)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacitCharakter)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacitPlatidlaDetail)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKumulovatStorno)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditCislovanieDL)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKontrolovatSumy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuNeuzatvorene)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacitZasuvku)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditBlockyNeuzatvorene)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(855, 229, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne
        '
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.EnterIndex = 0
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.EnterStop = False
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne, "BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne")
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Name = "BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne"
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Properties.Caption = resources.GetString("BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Properties.Caption")
        Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditZasuvkaPonukatSumuDennehoVkladu
        '
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.EnterIndex = 0
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.EnterStop = False
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu, "BCheckEditZasuvkaPonukatSumuDennehoVkladu")
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.Name = "BCheckEditZasuvkaPonukatSumuDennehoVkladu"
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.Properties.Caption = resources.GetString("BCheckEditZasuvkaPonukatSumuDennehoVkladu.Properties.Caption")
        Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditEvidovatBezhotovost
        '
        Me.BCheckEditEvidovatBezhotovost.EnterIndex = 0
        Me.BCheckEditEvidovatBezhotovost.EnterStop = False
        Me.BCheckEditEvidovatBezhotovost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEvidovatBezhotovost, "BCheckEditEvidovatBezhotovost")
        Me.BCheckEditEvidovatBezhotovost.Name = "BCheckEditEvidovatBezhotovost"
        Me.BCheckEditEvidovatBezhotovost.Properties.Caption = resources.GetString("BCheckEditEvidovatBezhotovost.Properties.Caption")
        Me.BCheckEditEvidovatBezhotovost.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditZasuvkaVydaj
        '
        Me.BImageComboBoxEditZasuvkaVydaj.EnterIndex = 0
        Me.BImageComboBoxEditZasuvkaVydaj.EnterStop = False
        Me.BImageComboBoxEditZasuvkaVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZasuvkaVydaj, "BImageComboBoxEditZasuvkaVydaj")
        Me.BImageComboBoxEditZasuvkaVydaj.Name = "BImageComboBoxEditZasuvkaVydaj"
        Me.BImageComboBoxEditZasuvkaVydaj.NoUpAndDown = True
        Me.BImageComboBoxEditZasuvkaVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZasuvkaVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZasuvkaVydaj.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditZasuvkaVypnutDennyVklad
        '
        Me.BCheckEditZasuvkaVypnutDennyVklad.EnterIndex = 0
        Me.BCheckEditZasuvkaVypnutDennyVklad.EnterStop = False
        Me.BCheckEditZasuvkaVypnutDennyVklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZasuvkaVypnutDennyVklad, "BCheckEditZasuvkaVypnutDennyVklad")
        Me.BCheckEditZasuvkaVypnutDennyVklad.Name = "BCheckEditZasuvkaVypnutDennyVklad"
        Me.BCheckEditZasuvkaVypnutDennyVklad.Properties.Caption = resources.GetString("BCheckEditZasuvkaVypnutDennyVklad.Properties.Caption")
        Me.BCheckEditZasuvkaVypnutDennyVklad.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutomatickyVyberHotovosti
        '
        Me.BCheckEditAutomatickyVyberHotovosti.EnterIndex = 0
        Me.BCheckEditAutomatickyVyberHotovosti.EnterStop = False
        Me.BCheckEditAutomatickyVyberHotovosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutomatickyVyberHotovosti, "BCheckEditAutomatickyVyberHotovosti")
        Me.BCheckEditAutomatickyVyberHotovosti.Name = "BCheckEditAutomatickyVyberHotovosti"
        Me.BCheckEditAutomatickyVyberHotovosti.Properties.Caption = resources.GetString("BCheckEditAutomatickyVyberHotovosti.Properties.Caption")
        Me.BCheckEditAutomatickyVyberHotovosti.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditTlacitCharakter
        '
        Me.BCheckEditTlacitCharakter.EnterIndex = 0
        Me.BCheckEditTlacitCharakter.EnterStop = False
        Me.BCheckEditTlacitCharakter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitCharakter, "BCheckEditTlacitCharakter")
        Me.BCheckEditTlacitCharakter.Name = "BCheckEditTlacitCharakter"
        Me.BCheckEditTlacitCharakter.Properties.Caption = resources.GetString("BCheckEditTlacitCharakter.Properties.Caption")
        Me.BCheckEditTlacitCharakter.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditTlacitPlatidlaDetail
        '
        Me.BCheckEditTlacitPlatidlaDetail.EnterIndex = 0
        Me.BCheckEditTlacitPlatidlaDetail.EnterStop = False
        Me.BCheckEditTlacitPlatidlaDetail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitPlatidlaDetail, "BCheckEditTlacitPlatidlaDetail")
        Me.BCheckEditTlacitPlatidlaDetail.Name = "BCheckEditTlacitPlatidlaDetail"
        Me.BCheckEditTlacitPlatidlaDetail.Properties.Caption = resources.GetString("BCheckEditTlacitPlatidlaDetail.Properties.Caption")
        Me.BCheckEditTlacitPlatidlaDetail.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditKumulovatStorno
        '
        Me.BCheckEditKumulovatStorno.EnterIndex = 0
        Me.BCheckEditKumulovatStorno.EnterStop = False
        Me.BCheckEditKumulovatStorno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovatStorno, "BCheckEditKumulovatStorno")
        Me.BCheckEditKumulovatStorno.Name = "BCheckEditKumulovatStorno"
        Me.BCheckEditKumulovatStorno.Properties.Caption = resources.GetString("BCheckEditKumulovatStorno.Properties.Caption")
        Me.BCheckEditKumulovatStorno.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditCislovanieDL
        '
        Me.BImageComboBoxEditCislovanieDL.EnterIndex = 0
        Me.BImageComboBoxEditCislovanieDL.EnterStop = False
        Me.BImageComboBoxEditCislovanieDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCislovanieDL, "BImageComboBoxEditCislovanieDL")
        Me.BImageComboBoxEditCislovanieDL.Name = "BImageComboBoxEditCislovanieDL"
        Me.BImageComboBoxEditCislovanieDL.NoUpAndDown = True
        Me.BImageComboBoxEditCislovanieDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCislovanieDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCislovanieDL.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditKontrolovatSumy
        '
        Me.BCheckEditKontrolovatSumy.EnterIndex = 0
        Me.BCheckEditKontrolovatSumy.EnterStop = False
        Me.BCheckEditKontrolovatSumy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKontrolovatSumy, "BCheckEditKontrolovatSumy")
        Me.BCheckEditKontrolovatSumy.Name = "BCheckEditKontrolovatSumy"
        Me.BCheckEditKontrolovatSumy.Properties.Caption = resources.GetString("BCheckEditKontrolovatSumy.Properties.Caption")
        Me.BCheckEditKontrolovatSumy.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditTypDokladuNeuzatvorene
        '
        Me.BLookUpEditTypDokladuNeuzatvorene.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuNeuzatvorene.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuNeuzatvorene.EnterIndex = 0
        Me.BLookUpEditTypDokladuNeuzatvorene.EnterStop = False
        Me.BLookUpEditTypDokladuNeuzatvorene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypDokladuNeuzatvorene, "BLookUpEditTypDokladuNeuzatvorene")
        Me.BLookUpEditTypDokladuNeuzatvorene.Name = "BLookUpEditTypDokladuNeuzatvorene"
        Me.BLookUpEditTypDokladuNeuzatvorene.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuNeuzatvorene.NoUpAndDown = True
        Me.BLookUpEditTypDokladuNeuzatvorene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladuNeuzatvorene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladuNeuzatvorene.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuNeuzatvorene.VypniTriBodkyTlacitka = False
        '
        'BCheckEditTlacitZasuvku
        '
        Me.BCheckEditTlacitZasuvku.EnterIndex = 0
        Me.BCheckEditTlacitZasuvku.EnterStop = False
        Me.BCheckEditTlacitZasuvku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitZasuvku, "BCheckEditTlacitZasuvku")
        Me.BCheckEditTlacitZasuvku.Name = "BCheckEditTlacitZasuvku"
        Me.BCheckEditTlacitZasuvku.Properties.Caption = resources.GetString("BCheckEditTlacitZasuvku.Properties.Caption")
        Me.BCheckEditTlacitZasuvku.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPokladna, "BLookUpEditPokladna")
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPokladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BCheckEditBlockyNeuzatvorene
        '
        Me.BCheckEditBlockyNeuzatvorene.EnterIndex = 0
        Me.BCheckEditBlockyNeuzatvorene.EnterStop = False
        Me.BCheckEditBlockyNeuzatvorene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBlockyNeuzatvorene, "BCheckEditBlockyNeuzatvorene")
        Me.BCheckEditBlockyNeuzatvorene.Name = "BCheckEditBlockyNeuzatvorene"
        Me.BCheckEditBlockyNeuzatvorene.Properties.Caption = resources.GetString("BCheckEditBlockyNeuzatvorene.Properties.Caption")
        Me.BCheckEditBlockyNeuzatvorene.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypDokladu, "BLookUpEditTypDokladu")
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroupMain
        '
        resources.ApplyResources(Me.LayoutControlGroupMain, "LayoutControlGroupMain")
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTypDokladu, Me.LayoutControlItemHS, Me.EmptySpaceItem1, Me.LayoutControlItemPokladna, Me.LayoutControlItemTlacitZasuvku, Me.EmptySpaceItem2, Me.SimpleLabelItemZakladne, Me.SimpleLabelItemNeuzatvorene, Me.EmptySpaceItem3, Me.LayoutControlItemBlockyNeuzatvorene, Me.BLayoutControlItemTypDokladuNeuzatvorene, Me.EmptySpaceItem5, Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie, Me.EmptySpaceItem4, Me.SimpleLabelItemTlac, Me.EmptySpaceItem6, Me.SimpleLabelItemDalsie, Me.BLayoutControlItemKontrolovatSumy, Me.BLayoutControlItemCislovanieDL, Me.BLayoutControlItemKumulovatStorno, Me.BLayoutControlItemTlacitPlatidlaDetail, Me.BLayoutControlItemTlacitCharakter, Me.BLayoutControlItemAutomatickyVyberHotovosti, Me.SimpleLabelItemZasuvka, Me.EmptySpaceItem7, Me.BLayoutControlItemZasuvkaVypnutDennyVklad, Me.BLayoutControlItemZasuvkaVydaj, Me.EmptySpaceItem8, Me.BLayoutControlItemEvidovatBezhotovost, Me.layZasuvkaPonukatSumuDennehoVkladu, Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror, Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(588, 546)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemTypDokladu
        '
        Me.LayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.LayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemTypDokladu.Name = "LayoutControlItemTypDokladu"
        Me.LayoutControlItemTypDokladu.Size = New System.Drawing.Size(383, 24)
        resources.ApplyResources(Me.LayoutControlItemTypDokladu, "LayoutControlItemTypDokladu")
        Me.LayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(158, 13)
        '
        'LayoutControlItemHS
        '
        Me.LayoutControlItemHS.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItemHS.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
        Me.LayoutControlItemHS.Size = New System.Drawing.Size(383, 24)
        resources.ApplyResources(Me.LayoutControlItemHS, "LayoutControlItemHS")
        Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(158, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 509)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(568, 17)
        '
        'LayoutControlItemPokladna
        '
        Me.LayoutControlItemPokladna.Control = Me.BLookUpEditPokladna
        Me.LayoutControlItemPokladna.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItemPokladna.Name = "LayoutControlItemPokladna"
        Me.LayoutControlItemPokladna.Size = New System.Drawing.Size(383, 24)
        resources.ApplyResources(Me.LayoutControlItemPokladna, "LayoutControlItemPokladna")
        Me.LayoutControlItemPokladna.TextSize = New System.Drawing.Size(158, 13)
        '
        'LayoutControlItemTlacitZasuvku
        '
        Me.LayoutControlItemTlacitZasuvku.Control = Me.BCheckEditTlacitZasuvku
        Me.LayoutControlItemTlacitZasuvku.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItemTlacitZasuvku.Name = "LayoutControlItemTlacitZasuvku"
        Me.LayoutControlItemTlacitZasuvku.Size = New System.Drawing.Size(568, 24)
        Me.LayoutControlItemTlacitZasuvku.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(383, 17)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(185, 96)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(568, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'SimpleLabelItemNeuzatvorene
        '
        Me.SimpleLabelItemNeuzatvorene.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemNeuzatvorene.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemNeuzatvorene.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNeuzatvorene.Location = New System.Drawing.Point(0, 321)
        Me.SimpleLabelItemNeuzatvorene.Name = "SimpleLabelItemNeuzatvorene"
        Me.SimpleLabelItemNeuzatvorene.Size = New System.Drawing.Size(568, 17)
        resources.ApplyResources(Me.SimpleLabelItemNeuzatvorene, "SimpleLabelItemNeuzatvorene")
        Me.SimpleLabelItemNeuzatvorene.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemNeuzatvorene.TextSize = New System.Drawing.Size(119, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 212)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(568, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemBlockyNeuzatvorene
        '
        Me.LayoutControlItemBlockyNeuzatvorene.Control = Me.BCheckEditBlockyNeuzatvorene
        Me.LayoutControlItemBlockyNeuzatvorene.Location = New System.Drawing.Point(0, 338)
        Me.LayoutControlItemBlockyNeuzatvorene.Name = "LayoutControlItemBlockyNeuzatvorene"
        Me.LayoutControlItemBlockyNeuzatvorene.Size = New System.Drawing.Size(568, 24)
        Me.LayoutControlItemBlockyNeuzatvorene.TextVisible = False
        '
        'BLayoutControlItemTypDokladuNeuzatvorene
        '
        Me.BLayoutControlItemTypDokladuNeuzatvorene.Control = Me.BLookUpEditTypDokladuNeuzatvorene
        Me.BLayoutControlItemTypDokladuNeuzatvorene.Location = New System.Drawing.Point(0, 362)
        Me.BLayoutControlItemTypDokladuNeuzatvorene.Name = "BLayoutControlItemTypDokladuNeuzatvorene"
        Me.BLayoutControlItemTypDokladuNeuzatvorene.Size = New System.Drawing.Size(383, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypDokladuNeuzatvorene, "BLayoutControlItemTypDokladuNeuzatvorene")
        Me.BLayoutControlItemTypDokladuNeuzatvorene.TextSize = New System.Drawing.Size(158, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(383, 362)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemTypDokladuNeuzatvoreneVarovanie
        '
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.Location = New System.Drawing.Point(393, 362)
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.Name = "SimpleLabelItemTypDokladuNeuzatvoreneVarovanie"
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.Size = New System.Drawing.Size(175, 24)
        resources.ApplyResources(Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie, "SimpleLabelItemTypDokladuNeuzatvoreneVarovanie")
        Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie.TextSize = New System.Drawing.Size(158, 12)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(568, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemTlac
        '
        Me.SimpleLabelItemTlac.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTlac.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTlac.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemTlac.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItemTlac.Name = "SimpleLabelItemTlac"
        Me.SimpleLabelItemTlac.Size = New System.Drawing.Size(568, 17)
        resources.ApplyResources(Me.SimpleLabelItemTlac, "SimpleLabelItemTlac")
        Me.SimpleLabelItemTlac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemTlac.TextSize = New System.Drawing.Size(23, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 386)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(568, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 396)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(568, 17)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(34, 13)
        '
        'BLayoutControlItemKontrolovatSumy
        '
        Me.BLayoutControlItemKontrolovatSumy.Control = Me.BCheckEditKontrolovatSumy
        Me.BLayoutControlItemKontrolovatSumy.Location = New System.Drawing.Point(0, 413)
        Me.BLayoutControlItemKontrolovatSumy.Name = "BLayoutControlItemKontrolovatSumy"
        Me.BLayoutControlItemKontrolovatSumy.Size = New System.Drawing.Size(568, 24)
        Me.BLayoutControlItemKontrolovatSumy.TextVisible = False
        '
        'BLayoutControlItemCislovanieDL
        '
        Me.BLayoutControlItemCislovanieDL.Control = Me.BImageComboBoxEditCislovanieDL
        Me.BLayoutControlItemCislovanieDL.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemCislovanieDL.Name = "BLayoutControlItemCislovanieDL"
        Me.BLayoutControlItemCislovanieDL.Size = New System.Drawing.Size(383, 24)
        resources.ApplyResources(Me.BLayoutControlItemCislovanieDL, "BLayoutControlItemCislovanieDL")
        Me.BLayoutControlItemCislovanieDL.TextSize = New System.Drawing.Size(158, 13)
        '
        'BLayoutControlItemKumulovatStorno
        '
        Me.BLayoutControlItemKumulovatStorno.Control = Me.BCheckEditKumulovatStorno
        Me.BLayoutControlItemKumulovatStorno.Location = New System.Drawing.Point(0, 437)
        Me.BLayoutControlItemKumulovatStorno.Name = "BLayoutControlItemKumulovatStorno"
        Me.BLayoutControlItemKumulovatStorno.Size = New System.Drawing.Size(568, 24)
        Me.BLayoutControlItemKumulovatStorno.TextVisible = False
        '
        'BLayoutControlItemTlacitPlatidlaDetail
        '
        Me.BLayoutControlItemTlacitPlatidlaDetail.Control = Me.BCheckEditTlacitPlatidlaDetail
        Me.BLayoutControlItemTlacitPlatidlaDetail.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItemTlacitPlatidlaDetail.Name = "BLayoutControlItemTlacitPlatidlaDetail"
        Me.BLayoutControlItemTlacitPlatidlaDetail.Size = New System.Drawing.Size(568, 24)
        Me.BLayoutControlItemTlacitPlatidlaDetail.TextVisible = False
        '
        'BLayoutControlItemTlacitCharakter
        '
        Me.BLayoutControlItemTlacitCharakter.Control = Me.BCheckEditTlacitCharakter
        Me.BLayoutControlItemTlacitCharakter.Location = New System.Drawing.Point(0, 188)
        Me.BLayoutControlItemTlacitCharakter.Name = "BLayoutControlItemTlacitCharakter"
        Me.BLayoutControlItemTlacitCharakter.Size = New System.Drawing.Size(568, 24)
        Me.BLayoutControlItemTlacitCharakter.TextVisible = False
        '
        'BLayoutControlItemAutomatickyVyberHotovosti
        '
        Me.BLayoutControlItemAutomatickyVyberHotovosti.Control = Me.BCheckEditAutomatickyVyberHotovosti
        Me.BLayoutControlItemAutomatickyVyberHotovosti.Location = New System.Drawing.Point(0, 461)
        Me.BLayoutControlItemAutomatickyVyberHotovosti.Name = "BLayoutControlItemAutomatickyVyberHotovosti"
        Me.BLayoutControlItemAutomatickyVyberHotovosti.Size = New System.Drawing.Size(568, 24)
        Me.BLayoutControlItemAutomatickyVyberHotovosti.TextVisible = False
        '
        'SimpleLabelItemZasuvka
        '
        Me.SimpleLabelItemZasuvka.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZasuvka.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZasuvka.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZasuvka.Location = New System.Drawing.Point(0, 222)
        Me.SimpleLabelItemZasuvka.Name = "SimpleLabelItemZasuvka"
        Me.SimpleLabelItemZasuvka.Size = New System.Drawing.Size(568, 17)
        resources.ApplyResources(Me.SimpleLabelItemZasuvka, "SimpleLabelItemZasuvka")
        Me.SimpleLabelItemZasuvka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZasuvka.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 311)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(568, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemZasuvkaVypnutDennyVklad
        '
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.Control = Me.BCheckEditZasuvkaVypnutDennyVklad
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.Location = New System.Drawing.Point(0, 239)
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.MaxSize = New System.Drawing.Size(162, 24)
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.MinSize = New System.Drawing.Size(162, 24)
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.Name = "BLayoutControlItemZasuvkaVypnutDennyVklad"
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.Size = New System.Drawing.Size(162, 24)
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZasuvkaVypnutDennyVklad.TextVisible = False
        '
        'BLayoutControlItemZasuvkaVydaj
        '
        Me.BLayoutControlItemZasuvkaVydaj.Control = Me.BImageComboBoxEditZasuvkaVydaj
        Me.BLayoutControlItemZasuvkaVydaj.Location = New System.Drawing.Point(0, 287)
        Me.BLayoutControlItemZasuvkaVydaj.Name = "BLayoutControlItemZasuvkaVydaj"
        Me.BLayoutControlItemZasuvkaVydaj.Size = New System.Drawing.Size(383, 24)
        resources.ApplyResources(Me.BLayoutControlItemZasuvkaVydaj, "BLayoutControlItemZasuvkaVydaj")
        Me.BLayoutControlItemZasuvkaVydaj.TextSize = New System.Drawing.Size(158, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(383, 287)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemEvidovatBezhotovost
        '
        Me.BLayoutControlItemEvidovatBezhotovost.Control = Me.BCheckEditEvidovatBezhotovost
        Me.BLayoutControlItemEvidovatBezhotovost.Location = New System.Drawing.Point(0, 263)
        Me.BLayoutControlItemEvidovatBezhotovost.Name = "BLayoutControlItemEvidovatBezhotovost"
        Me.BLayoutControlItemEvidovatBezhotovost.Size = New System.Drawing.Size(568, 24)
        Me.BLayoutControlItemEvidovatBezhotovost.TextVisible = False
        '
        'layZasuvkaPonukatSumuDennehoVkladu
        '
        Me.layZasuvkaPonukatSumuDennehoVkladu.Control = Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu
        Me.layZasuvkaPonukatSumuDennehoVkladu.Location = New System.Drawing.Point(162, 239)
        Me.layZasuvkaPonukatSumuDennehoVkladu.Name = "layZasuvkaPonukatSumuDennehoVkladu"
        Me.layZasuvkaPonukatSumuDennehoVkladu.Size = New System.Drawing.Size(406, 24)
        resources.ApplyResources(Me.layZasuvkaPonukatSumuDennehoVkladu, "layZasuvkaPonukatSumuDennehoVkladu")
        Me.layZasuvkaPonukatSumuDennehoVkladu.TextVisible = False
        '
        'BEmptySpaceItemAutoVyberLenTaxisAEmultaror
        '
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.AppearanceItemCaption.Font = CType(resources.GetObject("BEmptySpaceItemAutoVyberLenTaxisAEmultaror.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItemAutoVyberLenTaxisAEmultaror.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.Location = New System.Drawing.Point(393, 287)
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.Name = "BEmptySpaceItemAutoVyberLenTaxisAEmultaror"
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.Size = New System.Drawing.Size(175, 24)
        resources.ApplyResources(Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror, "BEmptySpaceItemAutoVyberLenTaxisAEmultaror")
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.TextSize = New System.Drawing.Size(158, 0)
        Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror.TextVisible = True
        '
        'layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne
        '
        Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Control = Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne
        Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Location = New System.Drawing.Point(0, 485)
        Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Name = "layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne"
        Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Size = New System.Drawing.Size(568, 24)
        resources.ApplyResources(Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne, "layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne")
        Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.TextVisible = False
        '
        'parShopUzavierkaDenna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopUzavierkaDenna"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZasuvkaPonukatSumuDennehoVkladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEvidovatBezhotovost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZasuvkaVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZasuvkaVypnutDennyVklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutomatickyVyberHotovosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitCharakter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitPlatidlaDetail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovatStorno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCislovanieDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontrolovatSumy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuNeuzatvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitZasuvku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBlockyNeuzatvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitZasuvku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNeuzatvorene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBlockyNeuzatvorene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuNeuzatvorene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTypDokladuNeuzatvoreneVarovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontrolovatSumy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislovanieDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovatStorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitPlatidlaDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitCharakter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutomatickyVyberHotovosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZasuvka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZasuvkaVypnutDennyVklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZasuvkaVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEvidovatBezhotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZasuvkaPonukatSumuDennehoVkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemAutoVyberLenTaxisAEmultaror, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemTypDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditBlockyNeuzatvorene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemBlockyNeuzatvorene As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPokladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemPokladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitZasuvku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemTlacitZasuvku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemNeuzatvorene As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditTypDokladuNeuzatvorene As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuNeuzatvorene As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemTypDokladuNeuzatvoreneVarovanie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemTlac As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditKontrolovatSumy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKontrolovatSumy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCislovanieDL As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCislovanieDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKumulovatStorno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKumulovatStorno As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitPlatidlaDetail As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitPlatidlaDetail As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitCharakter As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitCharakter As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAutomatickyVyberHotovosti As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemAutomatickyVyberHotovosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZasuvkaVydaj As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCheckEditZasuvkaVypnutDennyVklad As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemZasuvka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemZasuvkaVypnutDennyVklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZasuvkaVydaj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditEvidovatBezhotovost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemEvidovatBezhotovost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZasuvkaPonukatSumuDennehoVkladu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZasuvkaPonukatSumuDennehoVkladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemAutoVyberLenTaxisAEmultaror As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne As ObneDor.Fw.Win.bLayoutControlItem
End Class
