Namespace EcoSun.Win.Fenrevel
Partial Class FormGenerovanieObjednavokZasoby
    Inherits ObneDor.Fw.Win.bXtraForm

    'Poznámka: Nasledujúca procedúra vyžaduje programom Návrhár formulárov systému Windows.
    'Pri úprave je potrebné použit' kód v programe Návrhár formulárov systému Windows. 
    'Nepoužívajte vo vlastnom programe Editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerovanieObjednavokZasoby))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPrednacitatKartyAKat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPodlaRezervacii = New ObneDor.Fw.Win.bCheckEdit()
        Me.TextEditCelkovaSuma = New DevExpress.XtraEditors.TextEdit()
        Me.BCheckEditZobrazitVsetky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BDateEditDatumVystavenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditLenNaHlavnehoDodavatela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditObjednatPredany = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSucetSkladov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonAktualizuj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditNeuvazovatRezervacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNeuvazovatKontrahovane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditObjednavatAkMinimalne = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelGridZoznam = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridGenerOBJV()
        Me.BCheckedComboBoxEditSklad = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditDodavatel = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.layXtraTabs = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDodavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditPrednacitatKartyAKat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodlaRezervacii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCelkovaSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazitVsetky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenNaHlavnehoDodavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObjednatPredany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSucetSkladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeuvazovatRezervacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeuvazovatKontrahovane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObjednavatAkMinimalne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXtraTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPrednacitatKartyAKat)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPodlaRezervacii)
        Me.BLayoutControlMain.Controls.Add(Me.TextEditCelkovaSuma)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZobrazitVsetky)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControlMain.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumVystavenia)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditLenNaHlavnehoDodavatela)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditObjednatPredany)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSucetSkladov)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonAktualizuj)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeuvazovatRezervacie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeuvazovatKontrahovane)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditObjednavatAkMinimalne)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditDodavatel)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layXtraTabs, Me.BLayoutControlItem9})
        Me.BLayoutControlMain.LayoutVersion = "6"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(809, 130, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(754, 422)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditPrednacitatKartyAKat
        '
        Me.BCheckEditPrednacitatKartyAKat.EnterIndex = 0
        Me.BCheckEditPrednacitatKartyAKat.EnterStop = False
        Me.BCheckEditPrednacitatKartyAKat.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPrednacitatKartyAKat.Location = New System.Drawing.Point(12, 156)
        Me.BCheckEditPrednacitatKartyAKat.Name = "BCheckEditPrednacitatKartyAKat"
        Me.BCheckEditPrednacitatKartyAKat.Properties.Caption = "Prednačítať karty (rýchlejšie pri veľkom množstve kariet v sklade)"
        Me.BCheckEditPrednacitatKartyAKat.Size = New System.Drawing.Size(363, 20)
        Me.BCheckEditPrednacitatKartyAKat.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPrednacitatKartyAKat.TabIndex = 23
        '
        'BCheckEditPodlaRezervacii
        '
        Me.BCheckEditPodlaRezervacii.EnterIndex = 0
        Me.BCheckEditPodlaRezervacii.EnterStop = False
        Me.BCheckEditPodlaRezervacii.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPodlaRezervacii.Location = New System.Drawing.Point(12, 132)
        Me.BCheckEditPodlaRezervacii.Name = "BCheckEditPodlaRezervacii"
        Me.BCheckEditPodlaRezervacii.Properties.Caption = "Objednať podľa rezervácií, neuvažovať limity na karte"
        Me.BCheckEditPodlaRezervacii.Size = New System.Drawing.Size(363, 20)
        Me.BCheckEditPodlaRezervacii.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPodlaRezervacii.TabIndex = 22
        '
        'TextEditCelkovaSuma
        '
        Me.TextEditCelkovaSuma.Location = New System.Drawing.Point(601, 364)
        Me.TextEditCelkovaSuma.Name = "TextEditCelkovaSuma"
        Me.TextEditCelkovaSuma.Properties.ReadOnly = True
        Me.TextEditCelkovaSuma.Size = New System.Drawing.Size(141, 20)
        Me.TextEditCelkovaSuma.StyleController = Me.BLayoutControlMain
        Me.TextEditCelkovaSuma.TabIndex = 21
        '
        'BCheckEditZobrazitVsetky
        '
        Me.BCheckEditZobrazitVsetky.EnterIndex = 0
        Me.BCheckEditZobrazitVsetky.EnterStop = False
        Me.BCheckEditZobrazitVsetky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZobrazitVsetky.Location = New System.Drawing.Point(389, 132)
        Me.BCheckEditZobrazitVsetky.Name = "BCheckEditZobrazitVsetky"
        Me.BCheckEditZobrazitVsetky.Properties.Caption = "Zobraziť všetky položky"
        Me.BCheckEditZobrazitVsetky.Size = New System.Drawing.Size(353, 20)
        Me.BCheckEditZobrazitVsetky.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZobrazitVsetky.TabIndex = 20
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZodpovedny.Location = New System.Drawing.Point(111, 319)
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Size = New System.Drawing.Size(631, 20)
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZodpovedny.TabIndex = 19
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(111, 345)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageObrazky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(631, 20)
        Me.BXtraTabControl1.TabIndex = 18
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageObrazky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageObrazky
        '
        Me.BXtraTabPageObrazky.Name = "BXtraTabPageObrazky"
        Me.BXtraTabPageObrazky.PageVisibleByUser = True
        Me.BXtraTabPageObrazky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObrazky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObrazky.Size = New System.Drawing.Size(629, 0)
        Me.BXtraTabPageObrazky.Text = "Obrázky"
        Me.BXtraTabPageObrazky.Visibility = True
        '
        'BDateEditDatumVystavenia
        '
        Me.BDateEditDatumVystavenia.EditValue = Nothing
        Me.BDateEditDatumVystavenia.EnterIndex = 0
        Me.BDateEditDatumVystavenia.EnterStop = False
        Me.BDateEditDatumVystavenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVystavenia.Location = New System.Drawing.Point(640, 190)
        Me.BDateEditDatumVystavenia.Name = "BDateEditDatumVystavenia"
        Me.BDateEditDatumVystavenia.NoUpAndDown = True
        Me.BDateEditDatumVystavenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVystavenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystavenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVystavenia.Size = New System.Drawing.Size(102, 20)
        Me.BDateEditDatumVystavenia.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumVystavenia.TabIndex = 17
        '
        'BCheckEditLenNaHlavnehoDodavatela
        '
        Me.BCheckEditLenNaHlavnehoDodavatela.EnterIndex = 0
        Me.BCheckEditLenNaHlavnehoDodavatela.EnterStop = False
        Me.BCheckEditLenNaHlavnehoDodavatela.HodnotaAutomatickyPamatat = True
        Me.BCheckEditLenNaHlavnehoDodavatela.Location = New System.Drawing.Point(389, 84)
        Me.BCheckEditLenNaHlavnehoDodavatela.Name = "BCheckEditLenNaHlavnehoDodavatela"
        Me.BCheckEditLenNaHlavnehoDodavatela.Properties.Caption = "Generovať objednávky len na hlavného dodávateľa"
        Me.BCheckEditLenNaHlavnehoDodavatela.Size = New System.Drawing.Size(353, 20)
        Me.BCheckEditLenNaHlavnehoDodavatela.StyleController = Me.BLayoutControlMain
        Me.BCheckEditLenNaHlavnehoDodavatela.TabIndex = 16
        '
        'BCalcEditObjednatPredanyZaPoslednychKolkoDni
        '
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.EnterIndex = 0
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.EnterStop = False
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.HodnotaAutomatickyPamatat = True
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.Location = New System.Drawing.Point(264, 84)
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.Name = "BCalcEditObjednatPredanyZaPoslednychKolkoDni"
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.NemenitDisabledColor = False
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.NezobrazovatKalkulacku = True
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.NezobrazovatNulu = False
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.Size = New System.Drawing.Size(56, 20)
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.StyleController = Me.BLayoutControlMain
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.TabIndex = 15
        Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditObjednatPredany
        '
        Me.BCheckEditObjednatPredany.EnterIndex = 0
        Me.BCheckEditObjednatPredany.EnterStop = False
        Me.BCheckEditObjednatPredany.HodnotaAutomatickyPamatat = True
        Me.BCheckEditObjednatPredany.Location = New System.Drawing.Point(12, 84)
        Me.BCheckEditObjednatPredany.Name = "BCheckEditObjednatPredany"
        Me.BCheckEditObjednatPredany.Properties.Caption = "Objednať tovar, ktorý sa predal za posledných"
        Me.BCheckEditObjednatPredany.Size = New System.Drawing.Size(248, 20)
        Me.BCheckEditObjednatPredany.StyleController = Me.BLayoutControlMain
        Me.BCheckEditObjednatPredany.TabIndex = 14
        '
        'BCheckEditSucetSkladov
        '
        Me.BCheckEditSucetSkladov.EnterIndex = 0
        Me.BCheckEditSucetSkladov.EnterStop = False
        Me.BCheckEditSucetSkladov.HodnotaAutomatickyPamatat = True
        Me.BCheckEditSucetSkladov.Location = New System.Drawing.Point(389, 60)
        Me.BCheckEditSucetSkladov.Name = "BCheckEditSucetSkladov"
        Me.BCheckEditSucetSkladov.Properties.Caption = "Uvažovať súčet stavov na všetkých skladoch"
        Me.BCheckEditSucetSkladov.Size = New System.Drawing.Size(353, 20)
        Me.BCheckEditSucetSkladov.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSucetSkladov.TabIndex = 13
        '
        'BSimpleButtonAktualizuj
        '
        Me.BSimpleButtonAktualizuj.EnterIndex = 0
        Me.BSimpleButtonAktualizuj.EnterMoveNextControl = False
        Me.BSimpleButtonAktualizuj.EnterStop = False
        Me.BSimpleButtonAktualizuj.ImageOptions.Image = My.Resources.Resources.db_refresh
        Me.BSimpleButtonAktualizuj.Location = New System.Drawing.Point(275, 190)
        Me.BSimpleButtonAktualizuj.Name = "BSimpleButtonAktualizuj"
        Me.BSimpleButtonAktualizuj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAktualizuj.Size = New System.Drawing.Size(161, 22)
        Me.BSimpleButtonAktualizuj.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonAktualizuj.TabIndex = 12
        Me.BSimpleButtonAktualizuj.Text = "Aktualizovať zoznam"
        '
        'BCheckEditNeuvazovatRezervacie
        '
        Me.BCheckEditNeuvazovatRezervacie.EnterIndex = 0
        Me.BCheckEditNeuvazovatRezervacie.EnterStop = False
        Me.BCheckEditNeuvazovatRezervacie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNeuvazovatRezervacie.Location = New System.Drawing.Point(12, 108)
        Me.BCheckEditNeuvazovatRezervacie.Name = "BCheckEditNeuvazovatRezervacie"
        Me.BCheckEditNeuvazovatRezervacie.Properties.Caption = "Neuvažovať rezervácie"
        Me.BCheckEditNeuvazovatRezervacie.Size = New System.Drawing.Size(363, 20)
        Me.BCheckEditNeuvazovatRezervacie.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeuvazovatRezervacie.TabIndex = 11
        '
        'BCheckEditNeuvazovatKontrahovane
        '
        Me.BCheckEditNeuvazovatKontrahovane.EnterIndex = 0
        Me.BCheckEditNeuvazovatKontrahovane.EnterStop = False
        Me.BCheckEditNeuvazovatKontrahovane.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNeuvazovatKontrahovane.Location = New System.Drawing.Point(389, 108)
        Me.BCheckEditNeuvazovatKontrahovane.Name = "BCheckEditNeuvazovatKontrahovane"
        Me.BCheckEditNeuvazovatKontrahovane.Properties.Caption = "Neuvažovať kontrahované (už objednané) množstvá"
        Me.BCheckEditNeuvazovatKontrahovane.Size = New System.Drawing.Size(353, 20)
        Me.BCheckEditNeuvazovatKontrahovane.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeuvazovatKontrahovane.TabIndex = 10
        '
        'BCheckEditObjednavatAkMinimalne
        '
        Me.BCheckEditObjednavatAkMinimalne.EnterIndex = 0
        Me.BCheckEditObjednavatAkMinimalne.EnterStop = False
        Me.BCheckEditObjednavatAkMinimalne.HodnotaAutomatickyPamatat = True
        Me.BCheckEditObjednavatAkMinimalne.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditObjednavatAkMinimalne.Name = "BCheckEditObjednavatAkMinimalne"
        Me.BCheckEditObjednavatAkMinimalne.Properties.Caption = "Objednať aj tovar u ktorého sa stav na sklade rovná spodnému limitu"
        Me.BCheckEditObjednavatAkMinimalne.Size = New System.Drawing.Size(363, 20)
        Me.BCheckEditObjednavatAkMinimalne.StyleController = Me.BLayoutControlMain
        Me.BCheckEditObjednavatAkMinimalne.TabIndex = 9
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.ExportImport = False
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = 0
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.KontrolovatChybneSumare = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        Me.UPanelGridZoznam.Location = New System.Drawing.Point(12, 216)
        Me.UPanelGridZoznam.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        Me.UPanelGridZoznam.ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.Size = New System.Drawing.Size(730, 144)
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.TabIndex = 8
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BCheckedComboBoxEditSklad
        '
        Me.BCheckedComboBoxEditSklad.EditValue = ""
        Me.BCheckedComboBoxEditSklad.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSklad.Location = New System.Drawing.Point(76, 36)
        Me.BCheckedComboBoxEditSklad.Name = "BCheckedComboBoxEditSklad"
        Me.BCheckedComboBoxEditSklad.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklad.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditSklad.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklad.Size = New System.Drawing.Size(666, 20)
        Me.BCheckedComboBoxEditSklad.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditSklad.TabIndex = 7
        '
        'BCheckedComboBoxEditDodavatel
        '
        Me.BCheckedComboBoxEditDodavatel.EditValue = ""
        Me.BCheckedComboBoxEditDodavatel.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditDodavatel.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditDodavatel.Location = New System.Drawing.Point(76, 12)
        Me.BCheckedComboBoxEditDodavatel.Name = "BCheckedComboBoxEditDodavatel"
        Me.BCheckedComboBoxEditDodavatel.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditDodavatel.NoUpAndDown = False
        Me.BCheckedComboBoxEditDodavatel.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditDodavatel.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditDodavatel.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditDodavatel.Size = New System.Drawing.Size(666, 20)
        Me.BCheckedComboBoxEditDodavatel.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditDodavatel.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(562, 388)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(180, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = My.Resources.Resources.objv
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(379, 388)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(179, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať"
        '
        'layXtraTabs
        '
        Me.layXtraTabs.Control = Me.BXtraTabControl1
        Me.layXtraTabs.Location = New System.Drawing.Point(0, 333)
        Me.layXtraTabs.Name = "layXtraTabs"
        Me.layXtraTabs.Size = New System.Drawing.Size(734, 24)
        Me.layXtraTabs.Text = "Záložky"
        Me.layXtraTabs.TextSize = New System.Drawing.Size(0, 0)
        Me.layXtraTabs.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 307)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(734, 24)
        Me.BLayoutControlItem9.Text = "Zodpovedný"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemGenerovat, Me.EmptySpaceItem2, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemSklad, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemDodavatel, Me.BLayoutControlItem5, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2, Me.BLayoutControlItemDatum, Me.BLayoutControlItem11, Me.EmptySpaceItem5, Me.BLayoutControlItem8, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem10, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BEmptySpaceItem1})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(754, 422)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(734, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemGenerovat
        '
        Me.BLayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemGenerovat.Location = New System.Drawing.Point(367, 376)
        Me.BLayoutControlItemGenerovat.Name = "BLayoutControlItemGenerovat"
        Me.BLayoutControlItemGenerovat.Size = New System.Drawing.Size(183, 26)
        Me.BLayoutControlItemGenerovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGenerovat.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 376)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(367, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(550, 376)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(184, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BCheckedComboBoxEditSklad
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(734, 24)
        Me.BLayoutControlItemSklad.Text = "Sklad"
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(52, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 204)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(734, 148)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditObjednavatAkMinimalne
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(367, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemDodavatel
        '
        Me.BLayoutControlItemDodavatel.Control = Me.BCheckedComboBoxEditDodavatel
        Me.BLayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDodavatel.Name = "BLayoutControlItemDodavatel"
        Me.BLayoutControlItemDodavatel.Size = New System.Drawing.Size(734, 24)
        Me.BLayoutControlItemDodavatel.Text = "Dodávateľ"
        Me.BLayoutControlItemDodavatel.TextSize = New System.Drawing.Size(52, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSimpleButtonAktualizuj
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(263, 178)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(165, 26)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(428, 178)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(108, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 178)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(263, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditSucetSkladov
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(377, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditObjednatPredany
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextToControlDistance = 0
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni
        '
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.Control = Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.Location = New System.Drawing.Point(252, 72)
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.MinSize = New System.Drawing.Size(74, 24)
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.Name = "BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni"
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.Size = New System.Drawing.Size(80, 24)
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.Text = "dní"
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.TextSize = New System.Drawing.Size(15, 13)
        Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni.TextToControlDistance = 5
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(367, 48)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 120)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(332, 72)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(35, 24)
        Me.BEmptySpaceItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatumVystavenia
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(536, 178)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(198, 26)
        Me.BLayoutControlItemDatum.Text = "Dátum vystavenia"
        Me.BLayoutControlItemDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(87, 13)
        Me.BLayoutControlItemDatum.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BLayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItem11.Control = Me.TextEditCelkovaSuma
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(367, 352)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(367, 24)
        Me.BLayoutControlItem11.Text = "Celková suma za objednané množstvo"
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(217, 13)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 352)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(367, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditLenNaHlavnehoDodavatela
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(377, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItem8.Text = "Generovať objednávky len na hlavného dodávateľa"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNeuvazovatRezervacie
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(367, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditNeuvazovatKontrahovane
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(377, 96)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditZobrazitVsetky
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(377, 120)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditPodlaRezervacii
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(367, 24)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditPrednacitatKartyAKat
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(367, 24)
        Me.BLayoutControlItem13.Text = "Prednačítať karty a katalógy (rýchlejšie pri veľkých množstvách kariet)"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(377, 144)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(357, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormGenerovanieObjednavokZasoby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 422)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.IsMdiContainer = True
        Me.Name = "FormGenerovanieObjednavokZasoby"
        Me.Text = "Generovanie objednávok - doporučené zásoby"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditPrednacitatKartyAKat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodlaRezervacii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCelkovaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazitVsetky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenNaHlavnehoDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObjednatPredanyZaPoslednychKolkoDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObjednatPredany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSucetSkladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuvazovatRezervacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuvazovatKontrahovane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObjednavatAkMinimalne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXtraTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
