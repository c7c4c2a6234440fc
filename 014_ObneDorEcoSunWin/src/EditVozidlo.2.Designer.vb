Partial Class EditVozidlo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVozidlo))
        Dim LookUpEditFunkcie1 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BCheckEditPocitatSkutSp = New Fw.Win.bCheckEdit()
        Me.BImageComboBoxTypHnacichNaprav = New Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxDruhKaroserie = New Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditZodpovednaOsoba = New Fw.Win.bLookUpEdit()
        Me.UPanelGridVyuzitie = New ObneDor.EcoSun.Win.uPanelGridRok()
        Me.BLookUpEditXnoHS = New Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPaliva = New Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhVozidla = New Fw.Win.bLookUpEditXno()
        Me.bDateEditStavKDatumu = New Fw.Win.bDateEdit()
        Me.BTextEditStavNadrze = New Fw.Win.bCalcEdit()
        Me.BTextEditStavTachometra = New Fw.Win.bCalcEdit()
        Me.BCheckEditPocitatNahrady = New Fw.Win.bCheckEdit()
        Me.BTextEditRozmerPneu = New Fw.Win.bTextEdit()
        Me.BTextEditRozmerDisku = New Fw.Win.bTextEdit()
        Me.BTextEditDruhMotorOlej = New Fw.Win.bTextEdit()
        Me.BTextEditObjemMotorovyOlej = New Fw.Win.bCalcEdit()
        Me.BTextEditObjemNadrze = New Fw.Win.bCalcEdit()
        Me.BTextEditVIN = New Fw.Win.bTextEdit()
        Me.BTextEditObjemMotora = New Fw.Win.bCalcEdit()
        Me.BTextEditSpotrebaMesto = New Fw.Win.bCalcEdit()
        Me.BTextEditPriemernaSpotreba = New Fw.Win.bCalcEdit()
        Me.BTextEditNazovVozidla = New Fw.Win.bTextEdit()
        Me.BTextEditSpz = New Fw.Win.bTextEdit()
        Me.BCheckEditSluzobneVozidlo = New Fw.Win.bCheckEdit()
        Me.BTextEditUzitkovaHmotnost = New Fw.Win.bCalcEdit()
        Me.BTextEditUloznyObjem = New Fw.Win.bCalcEdit()
        Me.BTextEditVykonMotora = New Fw.Win.bCalcEdit()
        Me.BTextEditHmotnostVozidla = New Fw.Win.bCalcEdit()
        Me.BTextEditPocetNaprav = New Fw.Win.bCalcEdit()
        Me.BTextEditObjemMotora1 = New Fw.Win.bCalcEdit()
        Me.bDateEditStavDatumPrvejEvidencie = New Fw.Win.bDateEdit()
        Me.bDateEditStavVznikDanovejPovinnosti = New Fw.Win.bDateEdit()
        Me.bDateEditStavZanikDanovejPovinnosti = New Fw.Win.bDateEdit()
        Me.BCheckEditTahac = New Fw.Win.bCheckEdit()
        Me.BCheckEditNaves = New Fw.Win.bCheckEdit()
        Me.BCheckEditDmvOslobodene = New Fw.Win.bCheckEdit()
        Me.BCheckEditVozidloHybridne = New Fw.Win.bCheckEdit()
        Me.BCheckEditVozidloVodik = New Fw.Win.bCheckEdit()
        Me.BCheckEditPlynovyPohon = New Fw.Win.bCheckEdit()
        Me.BImageComboBoxKategoria = New Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxPar3 = New Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxPar4 = New Fw.Win.bImageComboBoxEdit()
        Me.BTextEditSpz1 = New Fw.Win.bTextEdit()
        Me.BCheckEditVozidloKombinovanaDoprava = New Fw.Win.bCheckEdit()
        Me.BCheckEditElektrickyPohon = New Fw.Win.bCheckEdit()
        Me.BTextEditHmotnostVozidlaSupravy = New Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSPZ = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruh = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPalivo = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObjemNadrze = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObjMotora = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObjOleja = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDisky = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTachometer = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNadrz = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNosnost = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUloznyObj = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSluzobne = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNahrady = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVIN = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHS = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSpotrebaPr = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSpotrebaMesto = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDruhOleja = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPneu = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNadrzDatum = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVykonMotora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemHmotnostVozidla = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPocetNaprav = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemObjMotora1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemNaves = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemVozidloHybridne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVozidloVodik = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPlynovyPohon = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatumPrvejEvidencie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemVznikDanovejPovinnosti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemZanikDanovejPovinnosti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemKategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPar3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPar4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemDmvOslobodene = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemSPZ1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemVozidloKombinovanaDoprava = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemElektrickyPohon = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHmotnostVozidlaSupravy = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTahac = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem4 = New Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroup3 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPocitatSkutSp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypHnacichNaprav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxDruhKaroserie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovednaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStavNadrze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStavTachometra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPocitatNahrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozmerPneu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozmerDisku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhMotorOlej.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjemMotorovyOlej.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjemNadrze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjemMotora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpotrebaMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriemernaSpotreba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSluzobneVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzitkovaHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUloznyObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykonMotora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotnostVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetNaprav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjemMotora1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavDatumPrvejEvidencie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavDatumPrvejEvidencie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavVznikDanovejPovinnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavVznikDanovejPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavZanikDanovejPovinnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditStavZanikDanovejPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTahac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDmvOslobodene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVozidloHybridne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVozidloVodik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPlynovyPohon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPar3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPar4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpz1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVozidloKombinovanaDoprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditElektrickyPohon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotnostVozidlaSupravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPalivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObjemNadrze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObjMotora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObjOleja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDisky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTachometer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNadrz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNosnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUloznyObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSluzobne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNahrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpotrebaPr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpotrebaMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhOleja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPneu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNadrzDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykonMotora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHmotnostVozidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocetNaprav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObjMotora1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNaves, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVozidloHybridne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVozidloVodik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlynovyPohon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumPrvejEvidencie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVznikDanovejPovinnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZanikDanovejPovinnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDmvOslobodene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSPZ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVozidloKombinovanaDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemElektrickyPohon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHmotnostVozidlaSupravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTahac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocitatSkutSp)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTypHnacichNaprav)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxDruhKaroserie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovednaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyuzitie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPaliva)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhVozidla)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditStavKDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStavNadrze)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStavTachometra)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocitatNahrady)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozmerPneu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozmerDisku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhMotorOlej)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotorovyOlej)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemNadrze)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVIN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotora)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpotrebaMesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriemernaSpotreba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovVozidla)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSluzobneVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUzitkovaHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUloznyObjem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykonMotora)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnostVozidla)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetNaprav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotora1)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditStavDatumPrvejEvidencie)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditStavVznikDanovejPovinnosti)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditStavZanikDanovejPovinnosti)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTahac)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaves)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDmvOslobodene)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVozidloHybridne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVozidloVodik)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPlynovyPohon)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPar3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPar4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpz1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVozidloKombinovanaDoprava)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditElektrickyPohon)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnostVozidlaSupravy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(890, 212, 287, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditPocitatSkutSp
        '
        Me.BCheckEditPocitatSkutSp.EnterIndex = 0
        Me.BCheckEditPocitatSkutSp.EnterStop = False
        Me.BCheckEditPocitatSkutSp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPocitatSkutSp, "BCheckEditPocitatSkutSp")
        Me.BCheckEditPocitatSkutSp.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPocitatSkutSp.Name = "BCheckEditPocitatSkutSp"
        Me.BCheckEditPocitatSkutSp.Properties.Caption = resources.GetString("BCheckEditPocitatSkutSp.Properties.Caption")
        Me.BCheckEditPocitatSkutSp.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxTypHnacichNaprav
        '
        Me.BImageComboBoxTypHnacichNaprav.EnterIndex = 0
        Me.BImageComboBoxTypHnacichNaprav.EnterStop = False
        Me.BImageComboBoxTypHnacichNaprav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTypHnacichNaprav, "BImageComboBoxTypHnacichNaprav")
        Me.BImageComboBoxTypHnacichNaprav.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxTypHnacichNaprav.Name = "BImageComboBoxTypHnacichNaprav"
        Me.BImageComboBoxTypHnacichNaprav.NoUpAndDown = True
        Me.BImageComboBoxTypHnacichNaprav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTypHnacichNaprav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTypHnacichNaprav.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxDruhKaroserie
        '
        Me.BImageComboBoxDruhKaroserie.EnterIndex = 0
        Me.BImageComboBoxDruhKaroserie.EnterStop = False
        Me.BImageComboBoxDruhKaroserie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxDruhKaroserie, "BImageComboBoxDruhKaroserie")
        Me.BImageComboBoxDruhKaroserie.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxDruhKaroserie.Name = "BImageComboBoxDruhKaroserie"
        Me.BImageComboBoxDruhKaroserie.NoUpAndDown = True
        Me.BImageComboBoxDruhKaroserie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxDruhKaroserie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxDruhKaroserie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZodpovednaOsoba
        '
        Me.BLookUpEditZodpovednaOsoba.DajLenPrezeranie = False
        Me.BLookUpEditZodpovednaOsoba.EditValueObject = Nothing
        Me.BLookUpEditZodpovednaOsoba.EnterIndex = 0
        Me.BLookUpEditZodpovednaOsoba.EnterStop = False
        Me.BLookUpEditZodpovednaOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovednaOsoba, "BLookUpEditZodpovednaOsoba")
        Me.BLookUpEditZodpovednaOsoba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovednaOsoba.Name = "BLookUpEditZodpovednaOsoba"
        Me.BLookUpEditZodpovednaOsoba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovednaOsoba.NoUpAndDown = True
        Me.BLookUpEditZodpovednaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovednaOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovednaOsoba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovednaOsoba.VypniTriBodkyTlacitka = False
        '
        'UPanelGridVyuzitie
        '
        Me.UPanelGridVyuzitie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyuzitie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyuzitie.ChangeColumnsDict = Nothing
        Me.UPanelGridVyuzitie.DataObjectType = Nothing
        Me.UPanelGridVyuzitie.DataSource = Nothing
        Me.UPanelGridVyuzitie.DataTypeCollection = Nothing
        Me.UPanelGridVyuzitie.DC_Postfix = ""
        Me.UPanelGridVyuzitie.ExportImport = False
        Me.UPanelGridVyuzitie.filteringUIContext = Nothing
        Me.UPanelGridVyuzitie.FormatColumnsDict = Nothing
        Me.UPanelGridVyuzitie.GridID = Nothing
        Me.UPanelGridVyuzitie.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.UPanelGridVyuzitie.IsLinqDatasource = False
        Me.UPanelGridVyuzitie.jePrezeraciMod = False
        Me.UPanelGridVyuzitie.KontrolovatChybneSumare = False
        Me.UPanelGridVyuzitie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVyuzitie, "UPanelGridVyuzitie")
        Me.UPanelGridVyuzitie.MaSumary = False
        Me.UPanelGridVyuzitie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyuzitie.Name = "UPanelGridVyuzitie"
        Me.UPanelGridVyuzitie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyuzitie.NechcemNacitavatPohlady = False
        Me.UPanelGridVyuzitie.NechcemSpravuFiltrov = False
        Me.UPanelGridVyuzitie.NedavatMesiacDoTextu = False
        Me.UPanelGridVyuzitie.NotSaveRestore = False
        Me.UPanelGridVyuzitie.oAplikaciaData = Nothing
        Me.UPanelGridVyuzitie.oAplikaciaWin = Nothing
        Me.UPanelGridVyuzitie.ObdobiePanelu = Nothing
        Me.UPanelGridVyuzitie.Oid = ""
        Me.UPanelGridVyuzitie.oStlpceHelper = Nothing
        Me.UPanelGridVyuzitie.ParentPanel = Nothing
        Me.UPanelGridVyuzitie.PivotForm = Nothing
        Me.UPanelGridVyuzitie.PomObjectType = Nothing
        Me.UPanelGridVyuzitie.PovolDragDropNaPaneli = False
        Me.UPanelGridVyuzitie.PriamaTlac = False
        Me.UPanelGridVyuzitie.QuickSearchEnabled = False
        Me.UPanelGridVyuzitie.RiadkovaEditacia = False
        Me.UPanelGridVyuzitie.RokVisible = False
        Me.UPanelGridVyuzitie.SchovavatTooBar = False
        Me.UPanelGridVyuzitie.SchovavatZalozku = False
        Me.UPanelGridVyuzitie.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyuzitie.StlpcePostFix = Nothing
        Me.UPanelGridVyuzitie.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyuzitie.Uow = Nothing
        Me.UPanelGridVyuzitie.UseQuickSearch = True
        Me.UPanelGridVyuzitie.ZakazKopia = False
        Me.UPanelGridVyuzitie.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoHS
        '
        Me.BLookUpEditXnoHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoHS.DetailMember = Nothing
        Me.BLookUpEditXnoHS.EditValueObject = Nothing
        Me.BLookUpEditXnoHS.EnterIndex = 0
        Me.BLookUpEditXnoHS.EnterMoveNextControl = True
        Me.BLookUpEditXnoHS.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoHS.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHS, "BLookUpEditXnoHS")
        Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
        Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHS.NoUpAndDown = True
        Me.BLookUpEditXnoHS.ParentObject = Nothing
        Me.BLookUpEditXnoHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHS.Properties.NullText = resources.GetString("BLookUpEditXnoHS.Properties.NullText")
        Me.BLookUpEditXnoHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoHS.VypniEditTlacitka = True
        Me.BLookUpEditXnoHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoHS.VypniNovy = False
        Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhPaliva
        '
        Me.BLookUpEditXnoDruhPaliva.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPaliva.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPaliva.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPaliva.EnterIndex = 0
        Me.BLookUpEditXnoDruhPaliva.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPaliva.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhPaliva.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoDruhPaliva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhPaliva, "BLookUpEditXnoDruhPaliva")
        Me.BLookUpEditXnoDruhPaliva.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPaliva.Name = "BLookUpEditXnoDruhPaliva"
        Me.BLookUpEditXnoDruhPaliva.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPaliva.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPaliva.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPaliva.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPaliva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhPaliva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPaliva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPaliva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPaliva.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPaliva.Properties.NullText")
        Me.BLookUpEditXnoDruhPaliva.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPaliva.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPaliva.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPaliva.VypniNovy = False
        Me.BLookUpEditXnoDruhPaliva.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhVozidla
        '
        Me.BLookUpEditXnoDruhVozidla.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhVozidla.DetailMember = Nothing
        Me.BLookUpEditXnoDruhVozidla.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhVozidla.EnterIndex = 0
        Me.BLookUpEditXnoDruhVozidla.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhVozidla.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhVozidla.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoDruhVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhVozidla, "BLookUpEditXnoDruhVozidla")
        Me.BLookUpEditXnoDruhVozidla.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhVozidla.Name = "BLookUpEditXnoDruhVozidla"
        Me.BLookUpEditXnoDruhVozidla.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhVozidla.NoUpAndDown = True
        Me.BLookUpEditXnoDruhVozidla.ParentObject = Nothing
        Me.BLookUpEditXnoDruhVozidla.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhVozidla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhVozidla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhVozidla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhVozidla.Properties.NullText = resources.GetString("BLookUpEditXnoDruhVozidla.Properties.NullText")
        Me.BLookUpEditXnoDruhVozidla.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhVozidla.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhVozidla.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhVozidla.VypniNovy = False
        Me.BLookUpEditXnoDruhVozidla.VypniTriBodkyTlacitka = False
        '
        'bDateEditStavKDatumu
        '
        resources.ApplyResources(Me.bDateEditStavKDatumu, "bDateEditStavKDatumu")
        Me.bDateEditStavKDatumu.EnterIndex = 0
        Me.bDateEditStavKDatumu.EnterMoveNextControl = True
        Me.bDateEditStavKDatumu.EnterStop = False
        Me.bDateEditStavKDatumu.HodnotaAutomatickyPamatat = False
        Me.bDateEditStavKDatumu.MenuManager = Me.BarManagerEdit
        Me.bDateEditStavKDatumu.Name = "bDateEditStavKDatumu"
        Me.bDateEditStavKDatumu.NoUpAndDown = True
        Me.bDateEditStavKDatumu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditStavKDatumu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditStavKDatumu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditStavKDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditStavKDatumu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditStavKDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditStavKDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditStavKDatumu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditStavKDatumu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditStavKDatumu.Properties.Mask.EditMask = resources.GetString("bDateEditStavKDatumu.Properties.Mask.EditMask")
        Me.bDateEditStavKDatumu.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditStavKDatumu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditStavKDatumu.Properties.ShowWeekNumbers = True
        Me.bDateEditStavKDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditStavKDatumu.StyleController = Me.BLayoutControl1
        '
        'BTextEditStavNadrze
        '
        Me.BTextEditStavNadrze.EnterIndex = 0
        Me.BTextEditStavNadrze.EnterMoveNextControl = True
        Me.BTextEditStavNadrze.EnterStop = False
        Me.BTextEditStavNadrze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStavNadrze, "BTextEditStavNadrze")
        Me.BTextEditStavNadrze.MenuManager = Me.BarManagerEdit
        Me.BTextEditStavNadrze.Name = "BTextEditStavNadrze"
        Me.BTextEditStavNadrze.NemenitDisabledColor = False
        Me.BTextEditStavNadrze.NezobrazovatKalkulacku = True
        Me.BTextEditStavNadrze.NezobrazovatNulu = False
        Me.BTextEditStavNadrze.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditStavNadrze.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStavNadrze.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditStavNadrze.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditStavNadrze.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditStavNadrze.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStavNadrze.Properties.Mask.EditMask = resources.GetString("BTextEditStavNadrze.Properties.Mask.EditMask")
        Me.BTextEditStavNadrze.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditStavNadrze.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditStavNadrze.StyleController = Me.BLayoutControl1
        Me.BTextEditStavNadrze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditStavTachometra
        '
        Me.BTextEditStavTachometra.EnterIndex = 0
        Me.BTextEditStavTachometra.EnterMoveNextControl = True
        Me.BTextEditStavTachometra.EnterStop = False
        Me.BTextEditStavTachometra.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStavTachometra, "BTextEditStavTachometra")
        Me.BTextEditStavTachometra.MenuManager = Me.BarManagerEdit
        Me.BTextEditStavTachometra.Name = "BTextEditStavTachometra"
        Me.BTextEditStavTachometra.NemenitDisabledColor = False
        Me.BTextEditStavTachometra.NezobrazovatKalkulacku = True
        Me.BTextEditStavTachometra.NezobrazovatNulu = False
        Me.BTextEditStavTachometra.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditStavTachometra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStavTachometra.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditStavTachometra.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditStavTachometra.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditStavTachometra.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStavTachometra.Properties.Mask.EditMask = resources.GetString("BTextEditStavTachometra.Properties.Mask.EditMask")
        Me.BTextEditStavTachometra.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditStavTachometra.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditStavTachometra.StyleController = Me.BLayoutControl1
        Me.BTextEditStavTachometra.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPocitatNahrady
        '
        Me.BCheckEditPocitatNahrady.EnterIndex = 0
        Me.BCheckEditPocitatNahrady.EnterMoveNextControl = True
        Me.BCheckEditPocitatNahrady.EnterStop = False
        Me.BCheckEditPocitatNahrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPocitatNahrady, "BCheckEditPocitatNahrady")
        Me.BCheckEditPocitatNahrady.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPocitatNahrady.Name = "BCheckEditPocitatNahrady"
        Me.BCheckEditPocitatNahrady.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPocitatNahrady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPocitatNahrady.Properties.Caption = resources.GetString("BCheckEditPocitatNahrady.Properties.Caption")
        Me.BCheckEditPocitatNahrady.StyleController = Me.BLayoutControl1
        '
        'BTextEditRozmerPneu
        '
        Me.BTextEditRozmerPneu.EnterIndex = 0
        Me.BTextEditRozmerPneu.EnterMoveNextControl = True
        Me.BTextEditRozmerPneu.EnterStop = False
        Me.BTextEditRozmerPneu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozmerPneu, "BTextEditRozmerPneu")
        Me.BTextEditRozmerPneu.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozmerPneu.Name = "BTextEditRozmerPneu"
        Me.BTextEditRozmerPneu.NoUpAndDown = True
        Me.BTextEditRozmerPneu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRozmerPneu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRozmerPneu.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozmerPneu.StyleController = Me.BLayoutControl1
        '
        'BTextEditRozmerDisku
        '
        Me.BTextEditRozmerDisku.EnterIndex = 0
        Me.BTextEditRozmerDisku.EnterMoveNextControl = True
        Me.BTextEditRozmerDisku.EnterStop = False
        Me.BTextEditRozmerDisku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozmerDisku, "BTextEditRozmerDisku")
        Me.BTextEditRozmerDisku.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozmerDisku.Name = "BTextEditRozmerDisku"
        Me.BTextEditRozmerDisku.NoUpAndDown = True
        Me.BTextEditRozmerDisku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRozmerDisku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRozmerDisku.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozmerDisku.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhMotorOlej
        '
        Me.BTextEditDruhMotorOlej.EnterIndex = 0
        Me.BTextEditDruhMotorOlej.EnterMoveNextControl = True
        Me.BTextEditDruhMotorOlej.EnterStop = False
        Me.BTextEditDruhMotorOlej.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhMotorOlej, "BTextEditDruhMotorOlej")
        Me.BTextEditDruhMotorOlej.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhMotorOlej.Name = "BTextEditDruhMotorOlej"
        Me.BTextEditDruhMotorOlej.NoUpAndDown = True
        Me.BTextEditDruhMotorOlej.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDruhMotorOlej.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhMotorOlej.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhMotorOlej.StyleController = Me.BLayoutControl1
        '
        'BTextEditObjemMotorovyOlej
        '
        Me.BTextEditObjemMotorovyOlej.EnterIndex = 0
        Me.BTextEditObjemMotorovyOlej.EnterMoveNextControl = True
        Me.BTextEditObjemMotorovyOlej.EnterStop = False
        Me.BTextEditObjemMotorovyOlej.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjemMotorovyOlej, "BTextEditObjemMotorovyOlej")
        Me.BTextEditObjemMotorovyOlej.MenuManager = Me.BarManagerEdit
        Me.BTextEditObjemMotorovyOlej.Name = "BTextEditObjemMotorovyOlej"
        Me.BTextEditObjemMotorovyOlej.NemenitDisabledColor = False
        Me.BTextEditObjemMotorovyOlej.NezobrazovatKalkulacku = True
        Me.BTextEditObjemMotorovyOlej.NezobrazovatNulu = False
        Me.BTextEditObjemMotorovyOlej.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditObjemMotorovyOlej.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemMotorovyOlej.Properties.Mask.EditMask = resources.GetString("BTextEditObjemMotorovyOlej.Properties.Mask.EditMask")
        Me.BTextEditObjemMotorovyOlej.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemMotorovyOlej.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditObjemMotorovyOlej.StyleController = Me.BLayoutControl1
        Me.BTextEditObjemMotorovyOlej.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditObjemNadrze
        '
        Me.BTextEditObjemNadrze.EnterIndex = 0
        Me.BTextEditObjemNadrze.EnterMoveNextControl = True
        Me.BTextEditObjemNadrze.EnterStop = False
        Me.BTextEditObjemNadrze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjemNadrze, "BTextEditObjemNadrze")
        Me.BTextEditObjemNadrze.MenuManager = Me.BarManagerEdit
        Me.BTextEditObjemNadrze.Name = "BTextEditObjemNadrze"
        Me.BTextEditObjemNadrze.NemenitDisabledColor = False
        Me.BTextEditObjemNadrze.NezobrazovatKalkulacku = True
        Me.BTextEditObjemNadrze.NezobrazovatNulu = False
        Me.BTextEditObjemNadrze.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditObjemNadrze.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemNadrze.Properties.Mask.EditMask = resources.GetString("BTextEditObjemNadrze.Properties.Mask.EditMask")
        Me.BTextEditObjemNadrze.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemNadrze.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditObjemNadrze.StyleController = Me.BLayoutControl1
        Me.BTextEditObjemNadrze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditVIN
        '
        Me.BTextEditVIN.EnterIndex = 0
        Me.BTextEditVIN.EnterMoveNextControl = True
        Me.BTextEditVIN.EnterStop = False
        Me.BTextEditVIN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVIN, "BTextEditVIN")
        Me.BTextEditVIN.MenuManager = Me.BarManagerEdit
        Me.BTextEditVIN.Name = "BTextEditVIN"
        Me.BTextEditVIN.NoUpAndDown = True
        Me.BTextEditVIN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVIN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVIN.ReadOnlyKeepNormalColors = True
        Me.BTextEditVIN.StyleController = Me.BLayoutControl1
        '
        'BTextEditObjemMotora
        '
        Me.BTextEditObjemMotora.EnterIndex = 0
        Me.BTextEditObjemMotora.EnterMoveNextControl = True
        Me.BTextEditObjemMotora.EnterStop = False
        Me.BTextEditObjemMotora.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjemMotora, "BTextEditObjemMotora")
        Me.BTextEditObjemMotora.Name = "BTextEditObjemMotora"
        Me.BTextEditObjemMotora.NemenitDisabledColor = False
        Me.BTextEditObjemMotora.NezobrazovatKalkulacku = True
        Me.BTextEditObjemMotora.NezobrazovatNulu = False
        Me.BTextEditObjemMotora.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditObjemMotora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemMotora.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjemMotora.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjemMotora.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditObjemMotora.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemMotora.Properties.Mask.EditMask = resources.GetString("BTextEditObjemMotora.Properties.Mask.EditMask")
        Me.BTextEditObjemMotora.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemMotora.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditObjemMotora.StyleController = Me.BLayoutControl1
        Me.BTextEditObjemMotora.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditSpotrebaMesto
        '
        Me.BTextEditSpotrebaMesto.EnterIndex = 0
        Me.BTextEditSpotrebaMesto.EnterMoveNextControl = True
        Me.BTextEditSpotrebaMesto.EnterStop = False
        Me.BTextEditSpotrebaMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpotrebaMesto, "BTextEditSpotrebaMesto")
        Me.BTextEditSpotrebaMesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpotrebaMesto.Name = "BTextEditSpotrebaMesto"
        Me.BTextEditSpotrebaMesto.NemenitDisabledColor = False
        Me.BTextEditSpotrebaMesto.NezobrazovatKalkulacku = True
        Me.BTextEditSpotrebaMesto.NezobrazovatNulu = False
        Me.BTextEditSpotrebaMesto.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditSpotrebaMesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditSpotrebaMesto.Properties.Mask.EditMask = resources.GetString("BTextEditSpotrebaMesto.Properties.Mask.EditMask")
        Me.BTextEditSpotrebaMesto.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditSpotrebaMesto.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditSpotrebaMesto.StyleController = Me.BLayoutControl1
        Me.BTextEditSpotrebaMesto.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPriemernaSpotreba
        '
        Me.BTextEditPriemernaSpotreba.EnterIndex = 0
        Me.BTextEditPriemernaSpotreba.EnterMoveNextControl = True
        Me.BTextEditPriemernaSpotreba.EnterStop = False
        Me.BTextEditPriemernaSpotreba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriemernaSpotreba, "BTextEditPriemernaSpotreba")
        Me.BTextEditPriemernaSpotreba.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriemernaSpotreba.Name = "BTextEditPriemernaSpotreba"
        Me.BTextEditPriemernaSpotreba.NemenitDisabledColor = False
        Me.BTextEditPriemernaSpotreba.NezobrazovatKalkulacku = True
        Me.BTextEditPriemernaSpotreba.NezobrazovatNulu = False
        Me.BTextEditPriemernaSpotreba.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPriemernaSpotreba.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPriemernaSpotreba.Properties.Mask.EditMask = resources.GetString("BTextEditPriemernaSpotreba.Properties.Mask.EditMask")
        Me.BTextEditPriemernaSpotreba.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPriemernaSpotreba.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPriemernaSpotreba.StyleController = Me.BLayoutControl1
        Me.BTextEditPriemernaSpotreba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazovVozidla
        '
        Me.BTextEditNazovVozidla.EnterIndex = 0
        Me.BTextEditNazovVozidla.EnterMoveNextControl = True
        Me.BTextEditNazovVozidla.EnterStop = False
        Me.BTextEditNazovVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovVozidla, "BTextEditNazovVozidla")
        Me.BTextEditNazovVozidla.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovVozidla.Name = "BTextEditNazovVozidla"
        Me.BTextEditNazovVozidla.NoUpAndDown = True
        Me.BTextEditNazovVozidla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazovVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazovVozidla.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovVozidla.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpz
        '
        Me.BTextEditSpz.EnterIndex = 0
        Me.BTextEditSpz.EnterMoveNextControl = True
        Me.BTextEditSpz.EnterStop = False
        Me.BTextEditSpz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpz, "BTextEditSpz")
        Me.BTextEditSpz.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpz.Name = "BTextEditSpz"
        Me.BTextEditSpz.NoUpAndDown = True
        Me.BTextEditSpz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpz.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpz.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSluzobneVozidlo
        '
        Me.BCheckEditSluzobneVozidlo.EnterIndex = 0
        Me.BCheckEditSluzobneVozidlo.EnterMoveNextControl = True
        Me.BCheckEditSluzobneVozidlo.EnterStop = False
        Me.BCheckEditSluzobneVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSluzobneVozidlo, "BCheckEditSluzobneVozidlo")
        Me.BCheckEditSluzobneVozidlo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSluzobneVozidlo.Name = "BCheckEditSluzobneVozidlo"
        Me.BCheckEditSluzobneVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSluzobneVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSluzobneVozidlo.Properties.Caption = resources.GetString("BCheckEditSluzobneVozidlo.Properties.Caption")
        Me.BCheckEditSluzobneVozidlo.StyleController = Me.BLayoutControl1
        '
        'BTextEditUzitkovaHmotnost
        '
        Me.BTextEditUzitkovaHmotnost.EnterIndex = 0
        Me.BTextEditUzitkovaHmotnost.EnterMoveNextControl = True
        Me.BTextEditUzitkovaHmotnost.EnterStop = False
        Me.BTextEditUzitkovaHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUzitkovaHmotnost, "BTextEditUzitkovaHmotnost")
        Me.BTextEditUzitkovaHmotnost.Name = "BTextEditUzitkovaHmotnost"
        Me.BTextEditUzitkovaHmotnost.NemenitDisabledColor = False
        Me.BTextEditUzitkovaHmotnost.NezobrazovatKalkulacku = True
        Me.BTextEditUzitkovaHmotnost.NezobrazovatNulu = False
        Me.BTextEditUzitkovaHmotnost.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditUzitkovaHmotnost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUzitkovaHmotnost.Properties.Mask.EditMask = resources.GetString("BTextEditUzitkovaHmotnost.Properties.Mask.EditMask")
        Me.BTextEditUzitkovaHmotnost.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditUzitkovaHmotnost.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditUzitkovaHmotnost.StyleController = Me.BLayoutControl1
        Me.BTextEditUzitkovaHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditUloznyObjem
        '
        Me.BTextEditUloznyObjem.EnterIndex = 0
        Me.BTextEditUloznyObjem.EnterMoveNextControl = True
        Me.BTextEditUloznyObjem.EnterStop = False
        Me.BTextEditUloznyObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUloznyObjem, "BTextEditUloznyObjem")
        Me.BTextEditUloznyObjem.Name = "BTextEditUloznyObjem"
        Me.BTextEditUloznyObjem.NemenitDisabledColor = False
        Me.BTextEditUloznyObjem.NezobrazovatKalkulacku = True
        Me.BTextEditUloznyObjem.NezobrazovatNulu = False
        Me.BTextEditUloznyObjem.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditUloznyObjem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditUloznyObjem.Properties.Mask.EditMask = resources.GetString("BTextEditUloznyObjem.Properties.Mask.EditMask")
        Me.BTextEditUloznyObjem.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditUloznyObjem.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditUloznyObjem.StyleController = Me.BLayoutControl1
        Me.BTextEditUloznyObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditVykonMotora
        '
        Me.BTextEditVykonMotora.EnterIndex = 0
        Me.BTextEditVykonMotora.EnterMoveNextControl = True
        Me.BTextEditVykonMotora.EnterStop = False
        Me.BTextEditVykonMotora.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykonMotora, "BTextEditVykonMotora")
        Me.BTextEditVykonMotora.Name = "BTextEditVykonMotora"
        Me.BTextEditVykonMotora.NemenitDisabledColor = False
        Me.BTextEditVykonMotora.NezobrazovatKalkulacku = True
        Me.BTextEditVykonMotora.NezobrazovatNulu = False
        Me.BTextEditVykonMotora.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVykonMotora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVykonMotora.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVykonMotora.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVykonMotora.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVykonMotora.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVykonMotora.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BTextEditVykonMotora.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVykonMotora.Properties.EditFormat.FormatString = "#0.000000"
        Me.BTextEditVykonMotora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVykonMotora.Properties.Mask.EditMask = resources.GetString("BTextEditVykonMotora.Properties.Mask.EditMask")
        Me.BTextEditVykonMotora.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVykonMotora.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVykonMotora.StyleController = Me.BLayoutControl1
        Me.BTextEditVykonMotora.ZobrazovatNulyZaDesCiarkou = True
        '
        'BTextEditHmotnostVozidla
        '
        Me.BTextEditHmotnostVozidla.EnterIndex = 0
        Me.BTextEditHmotnostVozidla.EnterMoveNextControl = True
        Me.BTextEditHmotnostVozidla.EnterStop = False
        Me.BTextEditHmotnostVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnostVozidla, "BTextEditHmotnostVozidla")
        Me.BTextEditHmotnostVozidla.Name = "BTextEditHmotnostVozidla"
        Me.BTextEditHmotnostVozidla.NemenitDisabledColor = False
        Me.BTextEditHmotnostVozidla.NezobrazovatKalkulacku = True
        Me.BTextEditHmotnostVozidla.NezobrazovatNulu = False
        Me.BTextEditHmotnostVozidla.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditHmotnostVozidla.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHmotnostVozidla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHmotnostVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotnostVozidla.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditHmotnostVozidla.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHmotnostVozidla.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BTextEditHmotnostVozidla.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHmotnostVozidla.Properties.EditFormat.FormatString = "#0.000000"
        Me.BTextEditHmotnostVozidla.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHmotnostVozidla.Properties.Mask.EditMask = resources.GetString("BTextEditHmotnostVozidla.Properties.Mask.EditMask")
        Me.BTextEditHmotnostVozidla.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditHmotnostVozidla.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditHmotnostVozidla.StyleController = Me.BLayoutControl1
        Me.BTextEditHmotnostVozidla.ZobrazovatNulyZaDesCiarkou = True
        '
        'BTextEditPocetNaprav
        '
        Me.BTextEditPocetNaprav.EnterIndex = 0
        Me.BTextEditPocetNaprav.EnterMoveNextControl = True
        Me.BTextEditPocetNaprav.EnterStop = False
        Me.BTextEditPocetNaprav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocetNaprav, "BTextEditPocetNaprav")
        Me.BTextEditPocetNaprav.Name = "BTextEditPocetNaprav"
        Me.BTextEditPocetNaprav.NemenitDisabledColor = False
        Me.BTextEditPocetNaprav.NezobrazovatKalkulacku = True
        Me.BTextEditPocetNaprav.NezobrazovatNulu = False
        Me.BTextEditPocetNaprav.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPocetNaprav.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPocetNaprav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPocetNaprav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocetNaprav.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPocetNaprav.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPocetNaprav.Properties.Mask.EditMask = resources.GetString("BTextEditPocetNaprav.Properties.Mask.EditMask")
        Me.BTextEditPocetNaprav.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPocetNaprav.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPocetNaprav.StyleController = Me.BLayoutControl1
        Me.BTextEditPocetNaprav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditObjemMotora1
        '
        Me.BTextEditObjemMotora1.EnterIndex = 0
        Me.BTextEditObjemMotora1.EnterMoveNextControl = True
        Me.BTextEditObjemMotora1.EnterStop = False
        Me.BTextEditObjemMotora1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjemMotora1, "BTextEditObjemMotora1")
        Me.BTextEditObjemMotora1.Name = "BTextEditObjemMotora1"
        Me.BTextEditObjemMotora1.NemenitDisabledColor = False
        Me.BTextEditObjemMotora1.NezobrazovatKalkulacku = True
        Me.BTextEditObjemMotora1.NezobrazovatNulu = False
        Me.BTextEditObjemMotora1.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditObjemMotora1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemMotora1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjemMotora1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjemMotora1.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditObjemMotora1.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjemMotora1.Properties.Mask.EditMask = resources.GetString("BTextEditObjemMotora1.Properties.Mask.EditMask")
        Me.BTextEditObjemMotora1.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemMotora1.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditObjemMotora1.StyleController = Me.BLayoutControl1
        Me.BTextEditObjemMotora1.ZobrazovatNulyZaDesCiarkou = False
        '
        'bDateEditStavDatumPrvejEvidencie
        '
        resources.ApplyResources(Me.bDateEditStavDatumPrvejEvidencie, "bDateEditStavDatumPrvejEvidencie")
        Me.bDateEditStavDatumPrvejEvidencie.EnterIndex = 0
        Me.bDateEditStavDatumPrvejEvidencie.EnterMoveNextControl = True
        Me.bDateEditStavDatumPrvejEvidencie.EnterStop = False
        Me.bDateEditStavDatumPrvejEvidencie.HodnotaAutomatickyPamatat = False
        Me.bDateEditStavDatumPrvejEvidencie.Name = "bDateEditStavDatumPrvejEvidencie"
        Me.bDateEditStavDatumPrvejEvidencie.NoUpAndDown = True
        Me.bDateEditStavDatumPrvejEvidencie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditStavDatumPrvejEvidencie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditStavDatumPrvejEvidencie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditStavDatumPrvejEvidencie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditStavDatumPrvejEvidencie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditStavDatumPrvejEvidencie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditStavDatumPrvejEvidencie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditStavDatumPrvejEvidencie.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditStavDatumPrvejEvidencie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditStavDatumPrvejEvidencie.Properties.Mask.EditMask = resources.GetString("bDateEditStavDatumPrvejEvidencie.Properties.Mask.EditMask")
        Me.bDateEditStavDatumPrvejEvidencie.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditStavDatumPrvejEvidencie.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditStavDatumPrvejEvidencie.Properties.ShowWeekNumbers = True
        Me.bDateEditStavDatumPrvejEvidencie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditStavDatumPrvejEvidencie.StyleController = Me.BLayoutControl1
        '
        'bDateEditStavVznikDanovejPovinnosti
        '
        resources.ApplyResources(Me.bDateEditStavVznikDanovejPovinnosti, "bDateEditStavVznikDanovejPovinnosti")
        Me.bDateEditStavVznikDanovejPovinnosti.EnterIndex = 0
        Me.bDateEditStavVznikDanovejPovinnosti.EnterMoveNextControl = True
        Me.bDateEditStavVznikDanovejPovinnosti.EnterStop = False
        Me.bDateEditStavVznikDanovejPovinnosti.HodnotaAutomatickyPamatat = False
        Me.bDateEditStavVznikDanovejPovinnosti.Name = "bDateEditStavVznikDanovejPovinnosti"
        Me.bDateEditStavVznikDanovejPovinnosti.NoUpAndDown = True
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditStavVznikDanovejPovinnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.Mask.EditMask = resources.GetString("bDateEditStavVznikDanovejPovinnosti.Properties.Mask.EditMask")
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditStavVznikDanovejPovinnosti.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.ShowWeekNumbers = True
        Me.bDateEditStavVznikDanovejPovinnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditStavVznikDanovejPovinnosti.StyleController = Me.BLayoutControl1
        '
        'bDateEditStavZanikDanovejPovinnosti
        '
        resources.ApplyResources(Me.bDateEditStavZanikDanovejPovinnosti, "bDateEditStavZanikDanovejPovinnosti")
        Me.bDateEditStavZanikDanovejPovinnosti.EnterIndex = 0
        Me.bDateEditStavZanikDanovejPovinnosti.EnterMoveNextControl = True
        Me.bDateEditStavZanikDanovejPovinnosti.EnterStop = False
        Me.bDateEditStavZanikDanovejPovinnosti.HodnotaAutomatickyPamatat = False
        Me.bDateEditStavZanikDanovejPovinnosti.Name = "bDateEditStavZanikDanovejPovinnosti"
        Me.bDateEditStavZanikDanovejPovinnosti.NoUpAndDown = True
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditStavZanikDanovejPovinnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.Mask.EditMask = resources.GetString("bDateEditStavZanikDanovejPovinnosti.Properties.Mask.EditMask")
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditStavZanikDanovejPovinnosti.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.ShowWeekNumbers = True
        Me.bDateEditStavZanikDanovejPovinnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditStavZanikDanovejPovinnosti.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTahac
        '
        Me.BCheckEditTahac.EnterIndex = 0
        Me.BCheckEditTahac.EnterMoveNextControl = True
        Me.BCheckEditTahac.EnterStop = False
        Me.BCheckEditTahac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTahac, "BCheckEditTahac")
        Me.BCheckEditTahac.Name = "BCheckEditTahac"
        Me.BCheckEditTahac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditTahac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditTahac.Properties.Caption = resources.GetString("BCheckEditTahac.Properties.Caption")
        Me.BCheckEditTahac.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNaves
        '
        Me.BCheckEditNaves.EnterIndex = 0
        Me.BCheckEditNaves.EnterMoveNextControl = True
        Me.BCheckEditNaves.EnterStop = False
        Me.BCheckEditNaves.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaves, "BCheckEditNaves")
        Me.BCheckEditNaves.Name = "BCheckEditNaves"
        Me.BCheckEditNaves.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNaves.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNaves.Properties.Caption = resources.GetString("BCheckEditNaves.Properties.Caption")
        Me.BCheckEditNaves.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDmvOslobodene
        '
        Me.BCheckEditDmvOslobodene.EnterIndex = 0
        Me.BCheckEditDmvOslobodene.EnterMoveNextControl = True
        Me.BCheckEditDmvOslobodene.EnterStop = False
        Me.BCheckEditDmvOslobodene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDmvOslobodene, "BCheckEditDmvOslobodene")
        Me.BCheckEditDmvOslobodene.Name = "BCheckEditDmvOslobodene"
        Me.BCheckEditDmvOslobodene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDmvOslobodene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDmvOslobodene.Properties.Caption = resources.GetString("BCheckEditDmvOslobodene.Properties.Caption")
        Me.BCheckEditDmvOslobodene.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVozidloHybridne
        '
        Me.BCheckEditVozidloHybridne.EnterIndex = 0
        Me.BCheckEditVozidloHybridne.EnterMoveNextControl = True
        Me.BCheckEditVozidloHybridne.EnterStop = False
        Me.BCheckEditVozidloHybridne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVozidloHybridne, "BCheckEditVozidloHybridne")
        Me.BCheckEditVozidloHybridne.Name = "BCheckEditVozidloHybridne"
        Me.BCheckEditVozidloHybridne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVozidloHybridne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVozidloHybridne.Properties.Caption = resources.GetString("BCheckEditVozidloHybridne.Properties.Caption")
        Me.BCheckEditVozidloHybridne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVozidloVodik
        '
        Me.BCheckEditVozidloVodik.EnterIndex = 0
        Me.BCheckEditVozidloVodik.EnterMoveNextControl = True
        Me.BCheckEditVozidloVodik.EnterStop = False
        Me.BCheckEditVozidloVodik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVozidloVodik, "BCheckEditVozidloVodik")
        Me.BCheckEditVozidloVodik.Name = "BCheckEditVozidloVodik"
        Me.BCheckEditVozidloVodik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVozidloVodik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVozidloVodik.Properties.Caption = resources.GetString("BCheckEditVozidloVodik.Properties.Caption")
        Me.BCheckEditVozidloVodik.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPlynovyPohon
        '
        Me.BCheckEditPlynovyPohon.EnterIndex = 0
        Me.BCheckEditPlynovyPohon.EnterMoveNextControl = True
        Me.BCheckEditPlynovyPohon.EnterStop = False
        Me.BCheckEditPlynovyPohon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPlynovyPohon, "BCheckEditPlynovyPohon")
        Me.BCheckEditPlynovyPohon.Name = "BCheckEditPlynovyPohon"
        Me.BCheckEditPlynovyPohon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPlynovyPohon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPlynovyPohon.Properties.Caption = resources.GetString("BCheckEditPlynovyPohon.Properties.Caption")
        Me.BCheckEditPlynovyPohon.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxKategoria
        '
        Me.BImageComboBoxKategoria.EnterIndex = 0
        Me.BImageComboBoxKategoria.EnterMoveNextControl = True
        Me.BImageComboBoxKategoria.EnterStop = False
        Me.BImageComboBoxKategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxKategoria, "BImageComboBoxKategoria")
        Me.BImageComboBoxKategoria.Name = "BImageComboBoxKategoria"
        Me.BImageComboBoxKategoria.NoUpAndDown = True
        Me.BImageComboBoxKategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxKategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxKategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxKategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxKategoria.Properties.NullText = resources.GetString("BImageComboBoxKategoria.Properties.NullText")
        Me.BImageComboBoxKategoria.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxPar3
        '
        Me.BImageComboBoxPar3.EnterIndex = 0
        Me.BImageComboBoxPar3.EnterMoveNextControl = True
        Me.BImageComboBoxPar3.EnterStop = False
        Me.BImageComboBoxPar3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxPar3, "BImageComboBoxPar3")
        Me.BImageComboBoxPar3.Name = "BImageComboBoxPar3"
        Me.BImageComboBoxPar3.NoUpAndDown = True
        Me.BImageComboBoxPar3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxPar3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxPar3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxPar3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPar3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPar3.Properties.NullText = resources.GetString("BImageComboBoxPar3.Properties.NullText")
        Me.BImageComboBoxPar3.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxPar4
        '
        Me.BImageComboBoxPar4.EnterIndex = 0
        Me.BImageComboBoxPar4.EnterMoveNextControl = True
        Me.BImageComboBoxPar4.EnterStop = False
        Me.BImageComboBoxPar4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxPar4, "BImageComboBoxPar4")
        Me.BImageComboBoxPar4.Name = "BImageComboBoxPar4"
        Me.BImageComboBoxPar4.NoUpAndDown = True
        Me.BImageComboBoxPar4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxPar4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxPar4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxPar4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPar4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPar4.Properties.NullText = resources.GetString("BImageComboBoxPar4.Properties.NullText")
        Me.BImageComboBoxPar4.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpz1
        '
        Me.BTextEditSpz1.EnterIndex = 0
        Me.BTextEditSpz1.EnterMoveNextControl = True
        Me.BTextEditSpz1.EnterStop = False
        Me.BTextEditSpz1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpz1, "BTextEditSpz1")
        Me.BTextEditSpz1.Name = "BTextEditSpz1"
        Me.BTextEditSpz1.NoUpAndDown = True
        Me.BTextEditSpz1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpz1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpz1.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpz1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVozidloKombinovanaDoprava
        '
        Me.BCheckEditVozidloKombinovanaDoprava.EnterIndex = 0
        Me.BCheckEditVozidloKombinovanaDoprava.EnterMoveNextControl = True
        Me.BCheckEditVozidloKombinovanaDoprava.EnterStop = False
        Me.BCheckEditVozidloKombinovanaDoprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVozidloKombinovanaDoprava, "BCheckEditVozidloKombinovanaDoprava")
        Me.BCheckEditVozidloKombinovanaDoprava.Name = "BCheckEditVozidloKombinovanaDoprava"
        Me.BCheckEditVozidloKombinovanaDoprava.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVozidloKombinovanaDoprava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVozidloKombinovanaDoprava.Properties.Caption = resources.GetString("BCheckEditVozidloKombinovanaDoprava.Properties.Caption")
        Me.BCheckEditVozidloKombinovanaDoprava.StyleController = Me.BLayoutControl1
        '
        'BCheckEditElektrickyPohon
        '
        Me.BCheckEditElektrickyPohon.EnterIndex = 0
        Me.BCheckEditElektrickyPohon.EnterMoveNextControl = True
        Me.BCheckEditElektrickyPohon.EnterStop = False
        Me.BCheckEditElektrickyPohon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditElektrickyPohon, "BCheckEditElektrickyPohon")
        Me.BCheckEditElektrickyPohon.Name = "BCheckEditElektrickyPohon"
        Me.BCheckEditElektrickyPohon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditElektrickyPohon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditElektrickyPohon.Properties.Caption = resources.GetString("BCheckEditElektrickyPohon.Properties.Caption")
        Me.BCheckEditElektrickyPohon.StyleController = Me.BLayoutControl1
        '
        'BTextEditHmotnostVozidlaSupravy
        '
        Me.BTextEditHmotnostVozidlaSupravy.EnterIndex = 0
        Me.BTextEditHmotnostVozidlaSupravy.EnterMoveNextControl = True
        Me.BTextEditHmotnostVozidlaSupravy.EnterStop = False
        Me.BTextEditHmotnostVozidlaSupravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnostVozidlaSupravy, "BTextEditHmotnostVozidlaSupravy")
        Me.BTextEditHmotnostVozidlaSupravy.Name = "BTextEditHmotnostVozidlaSupravy"
        Me.BTextEditHmotnostVozidlaSupravy.NemenitDisabledColor = False
        Me.BTextEditHmotnostVozidlaSupravy.NezobrazovatKalkulacku = True
        Me.BTextEditHmotnostVozidlaSupravy.NezobrazovatNulu = False
        Me.BTextEditHmotnostVozidlaSupravy.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditHmotnostVozidlaSupravy.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHmotnostVozidlaSupravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHmotnostVozidlaSupravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotnostVozidlaSupravy.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditHmotnostVozidlaSupravy.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHmotnostVozidlaSupravy.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BTextEditHmotnostVozidlaSupravy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHmotnostVozidlaSupravy.Properties.EditFormat.FormatString = "#0.000000"
        Me.BTextEditHmotnostVozidlaSupravy.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHmotnostVozidlaSupravy.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditHmotnostVozidlaSupravy.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditHmotnostVozidlaSupravy.Properties.MaskSettings.Set("mask", "n2")
        Me.BTextEditHmotnostVozidlaSupravy.StyleController = Me.BLayoutControl1
        Me.BTextEditHmotnostVozidlaSupravy.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(745, 396)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(725, 376)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSPZ, Me.LayoutControlItemNazov, Me.LayoutControlItemDruh, Me.LayoutControlItemPalivo, Me.LayoutControlItemObjemNadrze, Me.LayoutControlItemObjMotora, Me.LayoutControlItemObjOleja, Me.LayoutControlItemDisky, Me.LayoutControlItemTachometer, Me.LayoutControlItemNadrz, Me.LayoutControlItemNosnost, Me.LayoutControlItemUloznyObj, Me.LayoutControlItemSluzobne, Me.LayoutControlItemNahrady, Me.LayoutControlItemVIN, Me.LayoutControlItemHS, Me.LayoutControlItemSpotrebaPr, Me.LayoutControlItemSpotrebaMesto, Me.EmptySpaceItem1, Me.LayoutControlItemDruhOleja, Me.LayoutControlItemPneu, Me.LayoutControlItemNadrzDatum, Me.EmptySpaceItem4, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem5})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(701, 329)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItemSPZ
        '
        Me.LayoutControlItemSPZ.Control = Me.BTextEditSpz
        resources.ApplyResources(Me.LayoutControlItemSPZ, "LayoutControlItemSPZ")
        Me.LayoutControlItemSPZ.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSPZ.Name = "LayoutControlItemSPZ"
        Me.LayoutControlItemSPZ.Size = New System.Drawing.Size(227, 24)
        Me.LayoutControlItemSPZ.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazovVozidla
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemDruh
        '
        Me.LayoutControlItemDruh.Control = Me.BLookUpEditXnoDruhVozidla
        resources.ApplyResources(Me.LayoutControlItemDruh, "LayoutControlItemDruh")
        Me.LayoutControlItemDruh.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemDruh.Name = "LayoutControlItemDruh"
        Me.LayoutControlItemDruh.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItemDruh.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemPalivo
        '
        Me.LayoutControlItemPalivo.Control = Me.BLookUpEditXnoDruhPaliva
        resources.ApplyResources(Me.LayoutControlItemPalivo, "LayoutControlItemPalivo")
        Me.LayoutControlItemPalivo.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPalivo.Name = "LayoutControlItemPalivo"
        Me.LayoutControlItemPalivo.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemPalivo.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemObjemNadrze
        '
        Me.LayoutControlItemObjemNadrze.Control = Me.BTextEditObjemNadrze
        resources.ApplyResources(Me.LayoutControlItemObjemNadrze, "LayoutControlItemObjemNadrze")
        Me.LayoutControlItemObjemNadrze.Location = New System.Drawing.Point(173, 72)
        Me.LayoutControlItemObjemNadrze.Name = "LayoutControlItemObjemNadrze"
        Me.LayoutControlItemObjemNadrze.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemObjemNadrze.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemObjMotora
        '
        Me.LayoutControlItemObjMotora.Control = Me.BTextEditObjemMotora
        resources.ApplyResources(Me.LayoutControlItemObjMotora, "LayoutControlItemObjMotora")
        Me.LayoutControlItemObjMotora.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemObjMotora.Name = "LayoutControlItemObjMotora"
        Me.LayoutControlItemObjMotora.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemObjMotora.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemObjOleja
        '
        Me.LayoutControlItemObjOleja.Control = Me.BTextEditObjemMotorovyOlej
        resources.ApplyResources(Me.LayoutControlItemObjOleja, "LayoutControlItemObjOleja")
        Me.LayoutControlItemObjOleja.Location = New System.Drawing.Point(173, 96)
        Me.LayoutControlItemObjOleja.Name = "LayoutControlItemObjOleja"
        Me.LayoutControlItemObjOleja.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemObjOleja.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemDisky
        '
        Me.LayoutControlItemDisky.Control = Me.BTextEditRozmerDisku
        resources.ApplyResources(Me.LayoutControlItemDisky, "LayoutControlItemDisky")
        Me.LayoutControlItemDisky.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemDisky.Name = "LayoutControlItemDisky"
        Me.LayoutControlItemDisky.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItemDisky.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemTachometer
        '
        Me.LayoutControlItemTachometer.Control = Me.BTextEditStavTachometra
        resources.ApplyResources(Me.LayoutControlItemTachometer, "LayoutControlItemTachometer")
        Me.LayoutControlItemTachometer.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemTachometer.Name = "LayoutControlItemTachometer"
        Me.LayoutControlItemTachometer.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemTachometer.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemNadrz
        '
        Me.LayoutControlItemNadrz.Control = Me.BTextEditStavNadrze
        resources.ApplyResources(Me.LayoutControlItemNadrz, "LayoutControlItemNadrz")
        Me.LayoutControlItemNadrz.Location = New System.Drawing.Point(173, 144)
        Me.LayoutControlItemNadrz.Name = "LayoutControlItemNadrz"
        Me.LayoutControlItemNadrz.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemNadrz.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemNosnost
        '
        Me.LayoutControlItemNosnost.Control = Me.BTextEditUzitkovaHmotnost
        resources.ApplyResources(Me.LayoutControlItemNosnost, "LayoutControlItemNosnost")
        Me.LayoutControlItemNosnost.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItemNosnost.Name = "LayoutControlItemNosnost"
        Me.LayoutControlItemNosnost.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemNosnost.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemUloznyObj
        '
        Me.LayoutControlItemUloznyObj.Control = Me.BTextEditUloznyObjem
        resources.ApplyResources(Me.LayoutControlItemUloznyObj, "LayoutControlItemUloznyObj")
        Me.LayoutControlItemUloznyObj.Location = New System.Drawing.Point(173, 168)
        Me.LayoutControlItemUloznyObj.Name = "LayoutControlItemUloznyObj"
        Me.LayoutControlItemUloznyObj.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemUloznyObj.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemSluzobne
        '
        Me.LayoutControlItemSluzobne.Control = Me.BCheckEditSluzobneVozidlo
        resources.ApplyResources(Me.LayoutControlItemSluzobne, "LayoutControlItemSluzobne")
        Me.LayoutControlItemSluzobne.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItemSluzobne.Name = "LayoutControlItemSluzobne"
        Me.LayoutControlItemSluzobne.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItemSluzobne.TextVisible = False
        '
        'LayoutControlItemNahrady
        '
        Me.LayoutControlItemNahrady.Control = Me.BCheckEditPocitatNahrady
        resources.ApplyResources(Me.LayoutControlItemNahrady, "LayoutControlItemNahrady")
        Me.LayoutControlItemNahrady.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItemNahrady.Name = "LayoutControlItemNahrady"
        Me.LayoutControlItemNahrady.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItemNahrady.TextVisible = False
        '
        'LayoutControlItemVIN
        '
        Me.LayoutControlItemVIN.Control = Me.BTextEditVIN
        resources.ApplyResources(Me.LayoutControlItemVIN, "LayoutControlItemVIN")
        Me.LayoutControlItemVIN.Location = New System.Drawing.Point(356, 0)
        Me.LayoutControlItemVIN.Name = "LayoutControlItemVIN"
        Me.LayoutControlItemVIN.Size = New System.Drawing.Size(345, 24)
        Me.LayoutControlItemVIN.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemHS
        '
        Me.LayoutControlItemHS.Control = Me.BLookUpEditXnoHS
        resources.ApplyResources(Me.LayoutControlItemHS, "LayoutControlItemHS")
        Me.LayoutControlItemHS.Location = New System.Drawing.Point(356, 24)
        Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
        Me.LayoutControlItemHS.Size = New System.Drawing.Size(345, 24)
        Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemSpotrebaPr
        '
        Me.LayoutControlItemSpotrebaPr.Control = Me.BTextEditPriemernaSpotreba
        resources.ApplyResources(Me.LayoutControlItemSpotrebaPr, "LayoutControlItemSpotrebaPr")
        Me.LayoutControlItemSpotrebaPr.Location = New System.Drawing.Point(356, 48)
        Me.LayoutControlItemSpotrebaPr.Name = "LayoutControlItemSpotrebaPr"
        Me.LayoutControlItemSpotrebaPr.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItemSpotrebaPr.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemSpotrebaMesto
        '
        Me.LayoutControlItemSpotrebaMesto.Control = Me.BTextEditSpotrebaMesto
        resources.ApplyResources(Me.LayoutControlItemSpotrebaMesto, "LayoutControlItemSpotrebaMesto")
        Me.LayoutControlItemSpotrebaMesto.Location = New System.Drawing.Point(528, 48)
        Me.LayoutControlItemSpotrebaMesto.Name = "LayoutControlItemSpotrebaMesto"
        Me.LayoutControlItemSpotrebaMesto.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemSpotrebaMesto.TextSize = New System.Drawing.Size(98, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(356, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(345, 161)
        '
        'LayoutControlItemDruhOleja
        '
        Me.LayoutControlItemDruhOleja.Control = Me.BTextEditDruhMotorOlej
        resources.ApplyResources(Me.LayoutControlItemDruhOleja, "LayoutControlItemDruhOleja")
        Me.LayoutControlItemDruhOleja.Location = New System.Drawing.Point(356, 72)
        Me.LayoutControlItemDruhOleja.Name = "LayoutControlItemDruhOleja"
        Me.LayoutControlItemDruhOleja.Size = New System.Drawing.Size(345, 24)
        Me.LayoutControlItemDruhOleja.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemPneu
        '
        Me.LayoutControlItemPneu.Control = Me.BTextEditRozmerPneu
        resources.ApplyResources(Me.LayoutControlItemPneu, "LayoutControlItemPneu")
        Me.LayoutControlItemPneu.Location = New System.Drawing.Point(356, 96)
        Me.LayoutControlItemPneu.Name = "LayoutControlItemPneu"
        Me.LayoutControlItemPneu.Size = New System.Drawing.Size(345, 24)
        Me.LayoutControlItemPneu.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemNadrzDatum
        '
        Me.LayoutControlItemNadrzDatum.Control = Me.bDateEditStavKDatumu
        resources.ApplyResources(Me.LayoutControlItemNadrzDatum, "LayoutControlItemNadrzDatum")
        Me.LayoutControlItemNadrzDatum.Location = New System.Drawing.Point(356, 120)
        Me.LayoutControlItemNadrzDatum.Name = "LayoutControlItemNadrzDatum"
        Me.LayoutControlItemNadrzDatum.Size = New System.Drawing.Size(345, 24)
        Me.LayoutControlItemNadrzDatum.TextSize = New System.Drawing.Size(98, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(346, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 329)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(227, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(119, 24)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditZodpovednaOsoba
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(356, 144)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(98, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditPocitatSkutSp
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(346, 89)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVykonMotora, Me.LayoutControlItemHmotnostVozidla, Me.LayoutControlItemPocetNaprav, Me.LayoutControlItemObjMotora1, Me.LayoutControlItemNaves, Me.LayoutControlItemVozidloHybridne, Me.BEmptySpaceItem2, Me.LayoutControlItemVozidloVodik, Me.LayoutControlItemPlynovyPohon, Me.BEmptySpaceItem6, Me.BEmptySpaceItem1, Me.LayoutControlItemDatumPrvejEvidencie, Me.LayoutControlItemVznikDanovejPovinnosti, Me.LayoutControlItemZanikDanovejPovinnosti, Me.LayoutControlItemKategoria, Me.LayoutControlItemPar3, Me.LayoutControlItemPar4, Me.LayoutControlItemDmvOslobodene, Me.LayoutControlItemSPZ1, Me.EmptySpaceItem3, Me.LayoutControlItemVozidloKombinovanaDoprava, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.LayoutControlItemElektrickyPohon, Me.LayoutControlItemHmotnostVozidlaSupravy, Me.LayoutControlItemTahac, Me.BEmptySpaceItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(701, 329)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'LayoutControlItemVykonMotora
        '
        Me.LayoutControlItemVykonMotora.Control = Me.BTextEditVykonMotora
        resources.ApplyResources(Me.LayoutControlItemVykonMotora, "LayoutControlItemVykonMotora")
        Me.LayoutControlItemVykonMotora.Location = New System.Drawing.Point(246, 24)
        Me.LayoutControlItemVykonMotora.Name = "LayoutControlItemVykonMotora"
        Me.LayoutControlItemVykonMotora.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItemVykonMotora.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemHmotnostVozidla
        '
        Me.LayoutControlItemHmotnostVozidla.Control = Me.BTextEditHmotnostVozidla
        resources.ApplyResources(Me.LayoutControlItemHmotnostVozidla, "LayoutControlItemHmotnostVozidla")
        Me.LayoutControlItemHmotnostVozidla.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemHmotnostVozidla.Name = "LayoutControlItemHmotnostVozidla"
        Me.LayoutControlItemHmotnostVozidla.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItemHmotnostVozidla.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemPocetNaprav
        '
        Me.LayoutControlItemPocetNaprav.Control = Me.BTextEditPocetNaprav
        resources.ApplyResources(Me.LayoutControlItemPocetNaprav, "LayoutControlItemPocetNaprav")
        Me.LayoutControlItemPocetNaprav.Location = New System.Drawing.Point(246, 48)
        Me.LayoutControlItemPocetNaprav.Name = "LayoutControlItemPocetNaprav"
        Me.LayoutControlItemPocetNaprav.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItemPocetNaprav.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemObjMotora1
        '
        Me.LayoutControlItemObjMotora1.Control = Me.BTextEditObjemMotora1
        resources.ApplyResources(Me.LayoutControlItemObjMotora1, "LayoutControlItemObjMotora1")
        Me.LayoutControlItemObjMotora1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemObjMotora1.Name = "LayoutControlItemObjMotora1"
        Me.LayoutControlItemObjMotora1.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItemObjMotora1.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemNaves
        '
        Me.LayoutControlItemNaves.Control = Me.BCheckEditNaves
        resources.ApplyResources(Me.LayoutControlItemNaves, "LayoutControlItemNaves")
        Me.LayoutControlItemNaves.Location = New System.Drawing.Point(336, 72)
        Me.LayoutControlItemNaves.Name = "LayoutControlItemNaves"
        Me.LayoutControlItemNaves.Size = New System.Drawing.Size(79, 24)
        Me.LayoutControlItemNaves.TextVisible = False
        '
        'LayoutControlItemVozidloHybridne
        '
        Me.LayoutControlItemVozidloHybridne.Control = Me.BCheckEditVozidloHybridne
        resources.ApplyResources(Me.LayoutControlItemVozidloHybridne, "LayoutControlItemVozidloHybridne")
        Me.LayoutControlItemVozidloHybridne.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemVozidloHybridne.Name = "LayoutControlItemVozidloHybridne"
        Me.LayoutControlItemVozidloHybridne.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemVozidloHybridne.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 216)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(415, 113)
        '
        'LayoutControlItemVozidloVodik
        '
        Me.LayoutControlItemVozidloVodik.Control = Me.BCheckEditVozidloVodik
        resources.ApplyResources(Me.LayoutControlItemVozidloVodik, "LayoutControlItemVozidloVodik")
        Me.LayoutControlItemVozidloVodik.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItemVozidloVodik.Name = "LayoutControlItemVozidloVodik"
        Me.LayoutControlItemVozidloVodik.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemVozidloVodik.TextVisible = False
        '
        'LayoutControlItemPlynovyPohon
        '
        Me.LayoutControlItemPlynovyPohon.Control = Me.BCheckEditPlynovyPohon
        resources.ApplyResources(Me.LayoutControlItemPlynovyPohon, "LayoutControlItemPlynovyPohon")
        Me.LayoutControlItemPlynovyPohon.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemPlynovyPohon.Name = "LayoutControlItemPlynovyPohon"
        Me.LayoutControlItemPlynovyPohon.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemPlynovyPohon.TextVisible = False
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(425, 216)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(276, 113)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(415, 0)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 329)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemDatumPrvejEvidencie
        '
        Me.LayoutControlItemDatumPrvejEvidencie.Control = Me.bDateEditStavDatumPrvejEvidencie
        resources.ApplyResources(Me.LayoutControlItemDatumPrvejEvidencie, "LayoutControlItemDatumPrvejEvidencie")
        Me.LayoutControlItemDatumPrvejEvidencie.Location = New System.Drawing.Point(425, 0)
        Me.LayoutControlItemDatumPrvejEvidencie.Name = "LayoutControlItemDatumPrvejEvidencie"
        Me.LayoutControlItemDatumPrvejEvidencie.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemDatumPrvejEvidencie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDatumPrvejEvidencie.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemDatumPrvejEvidencie.TextToControlDistance = 5
        '
        'LayoutControlItemVznikDanovejPovinnosti
        '
        Me.LayoutControlItemVznikDanovejPovinnosti.Control = Me.bDateEditStavVznikDanovejPovinnosti
        resources.ApplyResources(Me.LayoutControlItemVznikDanovejPovinnosti, "LayoutControlItemVznikDanovejPovinnosti")
        Me.LayoutControlItemVznikDanovejPovinnosti.Location = New System.Drawing.Point(425, 24)
        Me.LayoutControlItemVznikDanovejPovinnosti.Name = "LayoutControlItemVznikDanovejPovinnosti"
        Me.LayoutControlItemVznikDanovejPovinnosti.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemVznikDanovejPovinnosti.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVznikDanovejPovinnosti.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemVznikDanovejPovinnosti.TextToControlDistance = 5
        '
        'LayoutControlItemZanikDanovejPovinnosti
        '
        Me.LayoutControlItemZanikDanovejPovinnosti.Control = Me.bDateEditStavZanikDanovejPovinnosti
        resources.ApplyResources(Me.LayoutControlItemZanikDanovejPovinnosti, "LayoutControlItemZanikDanovejPovinnosti")
        Me.LayoutControlItemZanikDanovejPovinnosti.Location = New System.Drawing.Point(425, 48)
        Me.LayoutControlItemZanikDanovejPovinnosti.Name = "LayoutControlItemZanikDanovejPovinnosti"
        Me.LayoutControlItemZanikDanovejPovinnosti.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemZanikDanovejPovinnosti.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZanikDanovejPovinnosti.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemZanikDanovejPovinnosti.TextToControlDistance = 5
        '
        'LayoutControlItemKategoria
        '
        Me.LayoutControlItemKategoria.Control = Me.BImageComboBoxKategoria
        resources.ApplyResources(Me.LayoutControlItemKategoria, "LayoutControlItemKategoria")
        Me.LayoutControlItemKategoria.Location = New System.Drawing.Point(425, 72)
        Me.LayoutControlItemKategoria.Name = "LayoutControlItemKategoria"
        Me.LayoutControlItemKategoria.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemKategoria.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKategoria.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemKategoria.TextToControlDistance = 5
        '
        'LayoutControlItemPar3
        '
        Me.LayoutControlItemPar3.Control = Me.BImageComboBoxPar3
        resources.ApplyResources(Me.LayoutControlItemPar3, "LayoutControlItemPar3")
        Me.LayoutControlItemPar3.Location = New System.Drawing.Point(425, 144)
        Me.LayoutControlItemPar3.Name = "LayoutControlItemPar3"
        Me.LayoutControlItemPar3.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemPar3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPar3.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemPar3.TextToControlDistance = 5
        '
        'LayoutControlItemPar4
        '
        Me.LayoutControlItemPar4.Control = Me.BImageComboBoxPar4
        resources.ApplyResources(Me.LayoutControlItemPar4, "LayoutControlItemPar4")
        Me.LayoutControlItemPar4.Location = New System.Drawing.Point(425, 168)
        Me.LayoutControlItemPar4.Name = "LayoutControlItemPar4"
        Me.LayoutControlItemPar4.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemPar4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPar4.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemPar4.TextToControlDistance = 5
        '
        'LayoutControlItemDmvOslobodene
        '
        Me.LayoutControlItemDmvOslobodene.Control = Me.BCheckEditDmvOslobodene
        resources.ApplyResources(Me.LayoutControlItemDmvOslobodene, "LayoutControlItemDmvOslobodene")
        Me.LayoutControlItemDmvOslobodene.Location = New System.Drawing.Point(425, 192)
        Me.LayoutControlItemDmvOslobodene.Name = "LayoutControlItemDmvOslobodene"
        Me.LayoutControlItemDmvOslobodene.Size = New System.Drawing.Size(276, 24)
        Me.LayoutControlItemDmvOslobodene.TextVisible = False
        '
        'LayoutControlItemSPZ1
        '
        Me.LayoutControlItemSPZ1.Control = Me.BTextEditSpz1
        resources.ApplyResources(Me.LayoutControlItemSPZ1, "LayoutControlItemSPZ1")
        Me.LayoutControlItemSPZ1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSPZ1.Name = "LayoutControlItemSPZ1"
        Me.LayoutControlItemSPZ1.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItemSPZ1.TextSize = New System.Drawing.Size(98, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(246, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(169, 24)
        '
        'LayoutControlItemVozidloKombinovanaDoprava
        '
        Me.LayoutControlItemVozidloKombinovanaDoprava.Control = Me.BCheckEditVozidloKombinovanaDoprava
        resources.ApplyResources(Me.LayoutControlItemVozidloKombinovanaDoprava, "LayoutControlItemVozidloKombinovanaDoprava")
        Me.LayoutControlItemVozidloKombinovanaDoprava.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItemVozidloKombinovanaDoprava.Name = "LayoutControlItemVozidloKombinovanaDoprava"
        Me.LayoutControlItemVozidloKombinovanaDoprava.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemVozidloKombinovanaDoprava.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxDruhKaroserie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(425, 96)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(276, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(107, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxTypHnacichNaprav
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(425, 120)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(276, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(107, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItemElektrickyPohon
        '
        Me.LayoutControlItemElektrickyPohon.Control = Me.BCheckEditElektrickyPohon
        resources.ApplyResources(Me.LayoutControlItemElektrickyPohon, "LayoutControlItemElektrickyPohon")
        Me.LayoutControlItemElektrickyPohon.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemElektrickyPohon.Name = "LayoutControlItemElektrickyPohon"
        Me.LayoutControlItemElektrickyPohon.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemElektrickyPohon.TextVisible = False
        '
        'LayoutControlItemHmotnostVozidlaSupravy
        '
        Me.LayoutControlItemHmotnostVozidlaSupravy.Control = Me.BTextEditHmotnostVozidlaSupravy
        resources.ApplyResources(Me.LayoutControlItemHmotnostVozidlaSupravy, "LayoutControlItemHmotnostVozidlaSupravy")
        Me.LayoutControlItemHmotnostVozidlaSupravy.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemHmotnostVozidlaSupravy.Name = "LayoutControlItemHmotnostVozidlaSupravy"
        Me.LayoutControlItemHmotnostVozidlaSupravy.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItemHmotnostVozidlaSupravy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHmotnostVozidlaSupravy.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItemHmotnostVozidlaSupravy.TextToControlDistance = 5
        '
        'LayoutControlItemTahac
        '
        Me.LayoutControlItemTahac.Control = Me.BCheckEditTahac
        resources.ApplyResources(Me.LayoutControlItemTahac, "LayoutControlItemTahac")
        Me.LayoutControlItemTahac.Location = New System.Drawing.Point(246, 72)
        Me.LayoutControlItemTahac.Name = "LayoutControlItemTahac"
        Me.LayoutControlItemTahac.Size = New System.Drawing.Size(90, 24)
        Me.LayoutControlItemTahac.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(236, 0)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 96)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(701, 329)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVyuzitie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(701, 329)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(366, 0)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(308, 10)
        '
        'EditVozidlo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVozidlo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPocitatSkutSp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypHnacichNaprav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxDruhKaroserie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovednaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStavNadrze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStavTachometra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPocitatNahrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozmerPneu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozmerDisku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhMotorOlej.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjemMotorovyOlej.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjemNadrze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjemMotora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpotrebaMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriemernaSpotreba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSluzobneVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzitkovaHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUloznyObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykonMotora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotnostVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetNaprav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjemMotora1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavDatumPrvejEvidencie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavDatumPrvejEvidencie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavVznikDanovejPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavVznikDanovejPovinnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavZanikDanovejPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditStavZanikDanovejPovinnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTahac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDmvOslobodene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVozidloHybridne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVozidloVodik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPlynovyPohon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpz1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVozidloKombinovanaDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditElektrickyPohon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotnostVozidlaSupravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPalivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObjemNadrze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObjMotora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObjOleja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDisky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTachometer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNadrz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNosnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUloznyObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSluzobne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNahrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpotrebaPr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpotrebaMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhOleja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPneu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNadrzDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykonMotora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHmotnostVozidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocetNaprav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObjMotora1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNaves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVozidloHybridne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVozidloVodik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlynovyPohon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumPrvejEvidencie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVznikDanovejPovinnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZanikDanovejPovinnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDmvOslobodene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSPZ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVozidloKombinovanaDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemElektrickyPohon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHmotnostVozidlaSupravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTahac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
