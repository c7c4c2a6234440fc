Partial Class parEFaktura
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parEFaktura))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnVytvoritUlohuOdosielania = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTimeEditAutoOdosielanieCas = New ObneDor.Fw.Win.bTimeEdit()
        Me.BCheckEditAutoOdosielanieCisloKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoOdosielaniePrilohyDokladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoOdosielaniePosunutSplatnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditAutoOdosielaniePocetDni = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoOdosielanieFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnVytvoritUlohuPrijatiaAImportu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditAutoPrijatieImportIntervalMinut = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditAutoImportovatEFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoPrijimatEFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoImportZakladatKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditAutoImportPredvolenaKarta = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditAutoImportCielovySklad = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditAutoImportTypPreddavkovejFa = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditAutoImportTypFa = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypSchvalovania = New ObneDor.Fw.Win.bLookUpEdit()
        Me.btnVytvoritUlohuUpozornenia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditNotifikaciaIntervalMinut = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditNotifikacneMaily = New ObneDor.Fw.Win.bTextEdit()
        Me.btnLogy = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDemoRegistracia = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDemoNacitatPoverenia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditDemoUcetPass = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDemoUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditEFakturyPrijimat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditEFakturyOdosielat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDemoIbaOdosielanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDemoTestovaciRezim = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditEfaktura = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layTypSchvalovania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemTypSchvalovania = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layEfaktura = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDemoTestovaciRezim = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDemoRegistraciaRezim = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDemoUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDemoNacitatPoverenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layBtnLogy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layNotifikacneMaily = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNotifikaciaIntervalMinut = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVytvoritUlohuUpozornenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layAutoImportTypFaKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoImportTypPreddavkovejFaKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoImportCielovySkladCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoImportPredvolenaKartaSkladCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoImportZakladatKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoImportNazovPolozkyPodlaXml = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoPrijatieImportIntervalMinut = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVytvoritUlohuPrijatiaAImportu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layAutoOdosielanieFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielaniePreddavkoveFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielaniePocetDni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielaniePrepisatDatumVystavenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielaniePosunutSplatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielaniePrilohyDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielanieCisloKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoOdosielanieCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVytvoritUlohuOdosielania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layAutoPrijimatEFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAutoImportovatEFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem18 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem19 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layAutoImportKartyHladatPodlaCislaKartyPartnera = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem20 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItemLinkWebinar = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemLinkDokumentacia = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem21 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDemoUcetPass = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem22 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem23 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemZaregistrujeteMaPrveho = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemFaQ = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemCennik = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemLinkPrezentacia = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTimeEditAutoOdosielanieCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoOdosielanieCisloKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoOdosielaniePrilohyDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoOdosielaniePosunutSplatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditAutoOdosielaniePocetDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoOdosielanieFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoImportovatEFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoPrijimatEFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoImportNazovPolozkyPodlaXml.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoImportZakladatKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAutoImportPredvolenaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAutoImportCielovySklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAutoImportTypPreddavkovejFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAutoImportTypFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypSchvalovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditNotifikaciaIntervalMinut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNotifikacneMaily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDemoUcetPass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDemoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEFakturyPrijimat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEFakturyOdosielat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDemoIbaOdosielanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDemoTestovaciRezim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEfaktura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypSchvalovania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemTypSchvalovania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEfaktura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDemoTestovaciRezim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDemoRegistraciaRezim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDemoUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDemoNacitatPoverenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnLogy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNotifikacneMaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNotifikaciaIntervalMinut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytvoritUlohuUpozornenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportTypFaKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportTypPreddavkovejFaKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportCielovySkladCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportPredvolenaKartaSkladCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportZakladatKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportNazovPolozkyPodlaXml, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoPrijatieImportIntervalMinut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytvoritUlohuPrijatiaAImportu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielanieFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielaniePreddavkoveFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielaniePocetDni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielaniePrepisatDatumVystavenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielaniePosunutSplatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielaniePrilohyDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielanieCisloKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoOdosielanieCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytvoritUlohuOdosielania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoPrijimatEFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportovatEFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAutoImportKartyHladatPodlaCislaKartyPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemLinkWebinar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemLinkDokumentacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDemoUcetPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemSkontrolujCiSomRegistrovany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemZaregistrujeteMaPrveho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemFaQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemCennik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemLinkPrezentacia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.btnVytvoritUlohuOdosielania)
        Me.BLayoutControlMain.Controls.Add(Me.BTimeEditAutoOdosielanieCas)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoOdosielanieCisloKarty)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoOdosielaniePrilohyDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoOdosielaniePosunutSplatnost)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditAutoOdosielaniePocetDni)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoOdosielaniePreddavkoveFaktury)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoOdosielanieFaktury)
        Me.BLayoutControlMain.Controls.Add(Me.btnVytvoritUlohuPrijatiaAImportu)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditAutoPrijatieImportIntervalMinut)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoImportovatEFaktury)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoPrijimatEFaktury)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoImportNazovPolozkyPodlaXml)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoImportZakladatKarty)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditAutoImportPredvolenaKarta)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditAutoImportCielovySklad)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditAutoImportTypPreddavkovejFa)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditAutoImportTypFa)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypSchvalovania)
        Me.BLayoutControlMain.Controls.Add(Me.btnVytvoritUlohuUpozornenia)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditNotifikaciaIntervalMinut)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNotifikacneMaily)
        Me.BLayoutControlMain.Controls.Add(Me.btnLogy)
        Me.BLayoutControlMain.Controls.Add(Me.btnDemoRegistracia)
        Me.BLayoutControlMain.Controls.Add(Me.btnDemoNacitatPoverenia)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDemoUcetPass)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDemoUcet)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditEFakturyPrijimat)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditEFakturyOdosielat)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDemoIbaOdosielanie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDemoTestovaciRezim)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditEfaktura)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(660, 174, 952, 682))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'btnVytvoritUlohuOdosielania
        '
        Me.btnVytvoritUlohuOdosielania.EnterIndex = 0
        Me.btnVytvoritUlohuOdosielania.EnterMoveNextControl = False
        Me.btnVytvoritUlohuOdosielania.EnterStop = False
        resources.ApplyResources(Me.btnVytvoritUlohuOdosielania, "btnVytvoritUlohuOdosielania")
        Me.btnVytvoritUlohuOdosielania.Name = "btnVytvoritUlohuOdosielania"
        Me.btnVytvoritUlohuOdosielania.PaintDisabledAsEnabled = False
        Me.btnVytvoritUlohuOdosielania.StyleController = Me.BLayoutControlMain
        '
        'BTimeEditAutoOdosielanieCas
        '
        resources.ApplyResources(Me.BTimeEditAutoOdosielanieCas, "BTimeEditAutoOdosielanieCas")
        Me.BTimeEditAutoOdosielanieCas.EnterMoveNextControl = True
        Me.BTimeEditAutoOdosielanieCas.Name = "BTimeEditAutoOdosielanieCas"
        Me.BTimeEditAutoOdosielanieCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditAutoOdosielanieCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditAutoOdosielanieCas.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoOdosielanieCisloKarty
        '
        Me.BCheckEditAutoOdosielanieCisloKarty.EnterIndex = 0
        Me.BCheckEditAutoOdosielanieCisloKarty.EnterStop = False
        Me.BCheckEditAutoOdosielanieCisloKarty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoOdosielanieCisloKarty, "BCheckEditAutoOdosielanieCisloKarty")
        Me.BCheckEditAutoOdosielanieCisloKarty.Name = "BCheckEditAutoOdosielanieCisloKarty"
        Me.BCheckEditAutoOdosielanieCisloKarty.Properties.Caption = resources.GetString("BCheckEditAutoOdosielanieCisloKarty.Properties.Caption")
        Me.BCheckEditAutoOdosielanieCisloKarty.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoOdosielaniePrilohyDokladu
        '
        Me.BCheckEditAutoOdosielaniePrilohyDokladu.EnterIndex = 0
        Me.BCheckEditAutoOdosielaniePrilohyDokladu.EnterStop = False
        Me.BCheckEditAutoOdosielaniePrilohyDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoOdosielaniePrilohyDokladu, "BCheckEditAutoOdosielaniePrilohyDokladu")
        Me.BCheckEditAutoOdosielaniePrilohyDokladu.Name = "BCheckEditAutoOdosielaniePrilohyDokladu"
        Me.BCheckEditAutoOdosielaniePrilohyDokladu.Properties.Caption = resources.GetString("BCheckEditAutoOdosielaniePrilohyDokladu.Properties.Caption")
        Me.BCheckEditAutoOdosielaniePrilohyDokladu.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoOdosielaniePrepisatDatumVystavenia
        '
        resources.ApplyResources(Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia, "BCheckEditAutoOdosielaniePrepisatDatumVystavenia")
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.EnterIndex = 0
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.EnterStop = False
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Name = "BCheckEditAutoOdosielaniePrepisatDatumVystavenia"
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Properties.Caption = resources.GetString("BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Properties.Caption")
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Properties.ReadOnly = True
        Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoOdosielaniePosunutSplatnost
        '
        Me.BCheckEditAutoOdosielaniePosunutSplatnost.EnterIndex = 0
        Me.BCheckEditAutoOdosielaniePosunutSplatnost.EnterStop = False
        Me.BCheckEditAutoOdosielaniePosunutSplatnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoOdosielaniePosunutSplatnost, "BCheckEditAutoOdosielaniePosunutSplatnost")
        Me.BCheckEditAutoOdosielaniePosunutSplatnost.Name = "BCheckEditAutoOdosielaniePosunutSplatnost"
        Me.BCheckEditAutoOdosielaniePosunutSplatnost.Properties.Caption = resources.GetString("BCheckEditAutoOdosielaniePosunutSplatnost.Properties.Caption")
        Me.BCheckEditAutoOdosielaniePosunutSplatnost.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditAutoOdosielaniePocetDni
        '
        resources.ApplyResources(Me.BSpinEditAutoOdosielaniePocetDni, "BSpinEditAutoOdosielaniePocetDni")
        Me.BSpinEditAutoOdosielaniePocetDni.Name = "BSpinEditAutoOdosielaniePocetDni"
        Me.BSpinEditAutoOdosielaniePocetDni.NoUpAndDown = True
        Me.BSpinEditAutoOdosielaniePocetDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditAutoOdosielaniePocetDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditAutoOdosielaniePocetDni.Properties.IsFloatValue = False
        Me.BSpinEditAutoOdosielaniePocetDni.Properties.MaskSettings.Set("mask", "N00")
        Me.BSpinEditAutoOdosielaniePocetDni.Properties.MaxValue = New Decimal(New Integer() {3660, 0, 0, 0})
        Me.BSpinEditAutoOdosielaniePocetDni.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditAutoOdosielaniePocetDni.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoOdosielaniePreddavkoveFaktury
        '
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.EnterIndex = 0
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.EnterStop = False
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoOdosielaniePreddavkoveFaktury, "BCheckEditAutoOdosielaniePreddavkoveFaktury")
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.Name = "BCheckEditAutoOdosielaniePreddavkoveFaktury"
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.Properties.Caption = resources.GetString("BCheckEditAutoOdosielaniePreddavkoveFaktury.Properties.Caption")
        Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoOdosielanieFaktury
        '
        Me.BCheckEditAutoOdosielanieFaktury.EnterIndex = 0
        Me.BCheckEditAutoOdosielanieFaktury.EnterStop = False
        Me.BCheckEditAutoOdosielanieFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoOdosielanieFaktury, "BCheckEditAutoOdosielanieFaktury")
        Me.BCheckEditAutoOdosielanieFaktury.Name = "BCheckEditAutoOdosielanieFaktury"
        Me.BCheckEditAutoOdosielanieFaktury.Properties.Caption = resources.GetString("BCheckEditAutoOdosielanieFaktury.Properties.Caption")
        Me.BCheckEditAutoOdosielanieFaktury.StyleController = Me.BLayoutControlMain
        '
        'btnVytvoritUlohuPrijatiaAImportu
        '
        Me.btnVytvoritUlohuPrijatiaAImportu.EnterIndex = 0
        Me.btnVytvoritUlohuPrijatiaAImportu.EnterMoveNextControl = False
        Me.btnVytvoritUlohuPrijatiaAImportu.EnterStop = False
        resources.ApplyResources(Me.btnVytvoritUlohuPrijatiaAImportu, "btnVytvoritUlohuPrijatiaAImportu")
        Me.btnVytvoritUlohuPrijatiaAImportu.Name = "btnVytvoritUlohuPrijatiaAImportu"
        Me.btnVytvoritUlohuPrijatiaAImportu.PaintDisabledAsEnabled = False
        Me.btnVytvoritUlohuPrijatiaAImportu.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditAutoPrijatieImportIntervalMinut
        '
        resources.ApplyResources(Me.BSpinEditAutoPrijatieImportIntervalMinut, "BSpinEditAutoPrijatieImportIntervalMinut")
        Me.BSpinEditAutoPrijatieImportIntervalMinut.Name = "BSpinEditAutoPrijatieImportIntervalMinut"
        Me.BSpinEditAutoPrijatieImportIntervalMinut.NoUpAndDown = True
        Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditAutoPrijatieImportIntervalMinut.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties.IsFloatValue = False
        Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties.MaskSettings.Set("mask", "N00")
        Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties.MaxValue = New Decimal(New Integer() {44640, 0, 0, 0})
        Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditAutoPrijatieImportIntervalMinut.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoImportovatEFaktury
        '
        Me.BCheckEditAutoImportovatEFaktury.EnterIndex = 0
        Me.BCheckEditAutoImportovatEFaktury.EnterStop = False
        Me.BCheckEditAutoImportovatEFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoImportovatEFaktury, "BCheckEditAutoImportovatEFaktury")
        Me.BCheckEditAutoImportovatEFaktury.Name = "BCheckEditAutoImportovatEFaktury"
        Me.BCheckEditAutoImportovatEFaktury.Properties.Caption = resources.GetString("BCheckEditAutoImportovatEFaktury.Properties.Caption")
        Me.BCheckEditAutoImportovatEFaktury.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoPrijimatEFaktury
        '
        Me.BCheckEditAutoPrijimatEFaktury.EnterIndex = 0
        Me.BCheckEditAutoPrijimatEFaktury.EnterStop = False
        Me.BCheckEditAutoPrijimatEFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoPrijimatEFaktury, "BCheckEditAutoPrijimatEFaktury")
        Me.BCheckEditAutoPrijimatEFaktury.Name = "BCheckEditAutoPrijimatEFaktury"
        Me.BCheckEditAutoPrijimatEFaktury.Properties.Caption = resources.GetString("BCheckEditAutoPrijimatEFaktury.Properties.Caption")
        Me.BCheckEditAutoPrijimatEFaktury.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoImportNazovPolozkyPodlaXml
        '
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml.EnterIndex = 0
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml.EnterStop = False
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoImportNazovPolozkyPodlaXml, "BCheckEditAutoImportNazovPolozkyPodlaXml")
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml.Name = "BCheckEditAutoImportNazovPolozkyPodlaXml"
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml.Properties.Caption = resources.GetString("BCheckEditAutoImportNazovPolozkyPodlaXml.Properties.Caption")
        Me.BCheckEditAutoImportNazovPolozkyPodlaXml.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoImportZakladatKarty
        '
        Me.BCheckEditAutoImportZakladatKarty.EnterIndex = 0
        Me.BCheckEditAutoImportZakladatKarty.EnterStop = False
        Me.BCheckEditAutoImportZakladatKarty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoImportZakladatKarty, "BCheckEditAutoImportZakladatKarty")
        Me.BCheckEditAutoImportZakladatKarty.Name = "BCheckEditAutoImportZakladatKarty"
        Me.BCheckEditAutoImportZakladatKarty.Properties.Caption = resources.GetString("BCheckEditAutoImportZakladatKarty.Properties.Caption")
        Me.BCheckEditAutoImportZakladatKarty.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditAutoImportPredvolenaKarta
        '
        Me.BLookUpEditAutoImportPredvolenaKarta.DajLenPrezeranie = False
        Me.BLookUpEditAutoImportPredvolenaKarta.EditValueObject = Nothing
        Me.BLookUpEditAutoImportPredvolenaKarta.EnterIndex = 0
        Me.BLookUpEditAutoImportPredvolenaKarta.EnterStop = False
        Me.BLookUpEditAutoImportPredvolenaKarta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditAutoImportPredvolenaKarta, "BLookUpEditAutoImportPredvolenaKarta")
        Me.BLookUpEditAutoImportPredvolenaKarta.Name = "BLookUpEditAutoImportPredvolenaKarta"
        Me.BLookUpEditAutoImportPredvolenaKarta.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAutoImportPredvolenaKarta.NoUpAndDown = True
        Me.BLookUpEditAutoImportPredvolenaKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditAutoImportPredvolenaKarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditAutoImportPredvolenaKarta.Properties.NullText = resources.GetString("BLookUpEditAutoImportPredvolenaKarta.Properties.NullText")
        Me.BLookUpEditAutoImportPredvolenaKarta.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditAutoImportPredvolenaKarta.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditAutoImportCielovySklad
        '
        Me.BLookUpEditAutoImportCielovySklad.DajLenPrezeranie = False
        Me.BLookUpEditAutoImportCielovySklad.EditValueObject = Nothing
        Me.BLookUpEditAutoImportCielovySklad.EnterIndex = 0
        Me.BLookUpEditAutoImportCielovySklad.EnterStop = False
        Me.BLookUpEditAutoImportCielovySklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditAutoImportCielovySklad, "BLookUpEditAutoImportCielovySklad")
        Me.BLookUpEditAutoImportCielovySklad.Name = "BLookUpEditAutoImportCielovySklad"
        Me.BLookUpEditAutoImportCielovySklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAutoImportCielovySklad.NoUpAndDown = True
        Me.BLookUpEditAutoImportCielovySklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditAutoImportCielovySklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditAutoImportCielovySklad.Properties.NullText = resources.GetString("BLookUpEditAutoImportCielovySklad.Properties.NullText")
        Me.BLookUpEditAutoImportCielovySklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditAutoImportCielovySklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditAutoImportTypPreddavkovejFa
        '
        Me.BLookUpEditAutoImportTypPreddavkovejFa.DajLenPrezeranie = False
        Me.BLookUpEditAutoImportTypPreddavkovejFa.EditValueObject = Nothing
        Me.BLookUpEditAutoImportTypPreddavkovejFa.EnterIndex = 0
        Me.BLookUpEditAutoImportTypPreddavkovejFa.EnterStop = False
        Me.BLookUpEditAutoImportTypPreddavkovejFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditAutoImportTypPreddavkovejFa, "BLookUpEditAutoImportTypPreddavkovejFa")
        Me.BLookUpEditAutoImportTypPreddavkovejFa.Name = "BLookUpEditAutoImportTypPreddavkovejFa"
        Me.BLookUpEditAutoImportTypPreddavkovejFa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAutoImportTypPreddavkovejFa.NoUpAndDown = True
        Me.BLookUpEditAutoImportTypPreddavkovejFa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditAutoImportTypPreddavkovejFa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditAutoImportTypPreddavkovejFa.Properties.NullText = resources.GetString("BLookUpEditAutoImportTypPreddavkovejFa.Properties.NullText")
        Me.BLookUpEditAutoImportTypPreddavkovejFa.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditAutoImportTypPreddavkovejFa.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditAutoImportTypFa
        '
        Me.BLookUpEditAutoImportTypFa.DajLenPrezeranie = False
        Me.BLookUpEditAutoImportTypFa.EditValueObject = Nothing
        Me.BLookUpEditAutoImportTypFa.EnterIndex = 0
        Me.BLookUpEditAutoImportTypFa.EnterStop = False
        Me.BLookUpEditAutoImportTypFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditAutoImportTypFa, "BLookUpEditAutoImportTypFa")
        Me.BLookUpEditAutoImportTypFa.Name = "BLookUpEditAutoImportTypFa"
        Me.BLookUpEditAutoImportTypFa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAutoImportTypFa.NoUpAndDown = True
        Me.BLookUpEditAutoImportTypFa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditAutoImportTypFa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditAutoImportTypFa.Properties.NullText = resources.GetString("BLookUpEditAutoImportTypFa.Properties.NullText")
        Me.BLookUpEditAutoImportTypFa.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditAutoImportTypFa.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypSchvalovania
        '
        Me.BLookUpEditTypSchvalovania.DajLenPrezeranie = False
        Me.BLookUpEditTypSchvalovania.EditValueObject = Nothing
        Me.BLookUpEditTypSchvalovania.EnterIndex = 0
        Me.BLookUpEditTypSchvalovania.EnterStop = False
        Me.BLookUpEditTypSchvalovania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypSchvalovania, "BLookUpEditTypSchvalovania")
        Me.BLookUpEditTypSchvalovania.Name = "BLookUpEditTypSchvalovania"
        Me.BLookUpEditTypSchvalovania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypSchvalovania.NoUpAndDown = True
        Me.BLookUpEditTypSchvalovania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypSchvalovania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypSchvalovania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypSchvalovania.Properties.NullText = resources.GetString("BLookUpEditTypSchvalovania.Properties.NullText")
        Me.BLookUpEditTypSchvalovania.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypSchvalovania.VypniTriBodkyTlacitka = False
        '
        'btnVytvoritUlohuUpozornenia
        '
        Me.btnVytvoritUlohuUpozornenia.EnterIndex = 0
        Me.btnVytvoritUlohuUpozornenia.EnterMoveNextControl = False
        Me.btnVytvoritUlohuUpozornenia.EnterStop = False
        resources.ApplyResources(Me.btnVytvoritUlohuUpozornenia, "btnVytvoritUlohuUpozornenia")
        Me.btnVytvoritUlohuUpozornenia.Name = "btnVytvoritUlohuUpozornenia"
        Me.btnVytvoritUlohuUpozornenia.PaintDisabledAsEnabled = False
        Me.btnVytvoritUlohuUpozornenia.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditNotifikaciaIntervalMinut
        '
        resources.ApplyResources(Me.BSpinEditNotifikaciaIntervalMinut, "BSpinEditNotifikaciaIntervalMinut")
        Me.BSpinEditNotifikaciaIntervalMinut.Name = "BSpinEditNotifikaciaIntervalMinut"
        Me.BSpinEditNotifikaciaIntervalMinut.NoUpAndDown = True
        Me.BSpinEditNotifikaciaIntervalMinut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditNotifikaciaIntervalMinut.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditNotifikaciaIntervalMinut.Properties.IsFloatValue = False
        Me.BSpinEditNotifikaciaIntervalMinut.Properties.MaskSettings.Set("mask", "N00")
        Me.BSpinEditNotifikaciaIntervalMinut.Properties.MaxValue = New Decimal(New Integer() {44640, 0, 0, 0})
        Me.BSpinEditNotifikaciaIntervalMinut.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditNotifikaciaIntervalMinut.StyleController = Me.BLayoutControlMain
        '
        'BTextEditNotifikacneMaily
        '
        resources.ApplyResources(Me.BTextEditNotifikacneMaily, "BTextEditNotifikacneMaily")
        Me.BTextEditNotifikacneMaily.EnterIndex = 0
        Me.BTextEditNotifikacneMaily.EnterStop = False
        Me.BTextEditNotifikacneMaily.HodnotaAutomatickyPamatat = False
        Me.BTextEditNotifikacneMaily.Name = "BTextEditNotifikacneMaily"
        Me.BTextEditNotifikacneMaily.NoUpAndDown = True
        Me.BTextEditNotifikacneMaily.Properties.NullText = resources.GetString("BTextEditNotifikacneMaily.Properties.NullText")
        Me.BTextEditNotifikacneMaily.ReadOnlyKeepNormalColors = True
        Me.BTextEditNotifikacneMaily.StyleController = Me.BLayoutControlMain
        '
        'btnLogy
        '
        Me.btnLogy.EnterIndex = 0
        Me.btnLogy.EnterMoveNextControl = False
        Me.btnLogy.EnterStop = False
        resources.ApplyResources(Me.btnLogy, "btnLogy")
        Me.btnLogy.Name = "btnLogy"
        Me.btnLogy.PaintDisabledAsEnabled = False
        Me.btnLogy.StyleController = Me.BLayoutControlMain
        '
        'btnDemoRegistracia
        '
        Me.btnDemoRegistracia.EnterIndex = 0
        Me.btnDemoRegistracia.EnterMoveNextControl = False
        Me.btnDemoRegistracia.EnterStop = False
        resources.ApplyResources(Me.btnDemoRegistracia, "btnDemoRegistracia")
        Me.btnDemoRegistracia.Name = "btnDemoRegistracia"
        Me.btnDemoRegistracia.PaintDisabledAsEnabled = False
        Me.btnDemoRegistracia.StyleController = Me.BLayoutControlMain
        '
        'btnDemoNacitatPoverenia
        '
        Me.btnDemoNacitatPoverenia.EnterIndex = 0
        Me.btnDemoNacitatPoverenia.EnterMoveNextControl = False
        Me.btnDemoNacitatPoverenia.EnterStop = False
        resources.ApplyResources(Me.btnDemoNacitatPoverenia, "btnDemoNacitatPoverenia")
        Me.btnDemoNacitatPoverenia.Name = "btnDemoNacitatPoverenia"
        Me.btnDemoNacitatPoverenia.PaintDisabledAsEnabled = False
        Me.btnDemoNacitatPoverenia.StyleController = Me.BLayoutControlMain
        '
        'BTextEditDemoUcetPass
        '
        Me.BTextEditDemoUcetPass.EnterIndex = 0
        Me.BTextEditDemoUcetPass.EnterStop = False
        Me.BTextEditDemoUcetPass.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDemoUcetPass, "BTextEditDemoUcetPass")
        Me.BTextEditDemoUcetPass.Name = "BTextEditDemoUcetPass"
        Me.BTextEditDemoUcetPass.NoUpAndDown = True
        Me.BTextEditDemoUcetPass.ReadOnlyKeepNormalColors = True
        Me.BTextEditDemoUcetPass.StyleController = Me.BLayoutControlMain
        '
        'BTextEditDemoUcet
        '
        Me.BTextEditDemoUcet.EnterIndex = 0
        Me.BTextEditDemoUcet.EnterStop = False
        Me.BTextEditDemoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDemoUcet, "BTextEditDemoUcet")
        Me.BTextEditDemoUcet.Name = "BTextEditDemoUcet"
        Me.BTextEditDemoUcet.NoUpAndDown = True
        Me.BTextEditDemoUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditDemoUcet.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditEFakturyPrijimat
        '
        Me.BCheckEditEFakturyPrijimat.EnterIndex = 0
        Me.BCheckEditEFakturyPrijimat.EnterStop = False
        Me.BCheckEditEFakturyPrijimat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEFakturyPrijimat, "BCheckEditEFakturyPrijimat")
        Me.BCheckEditEFakturyPrijimat.Name = "BCheckEditEFakturyPrijimat"
        Me.BCheckEditEFakturyPrijimat.Properties.Caption = resources.GetString("BCheckEditEFakturyPrijimat.Properties.Caption")
        Me.BCheckEditEFakturyPrijimat.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditEFakturyOdosielat
        '
        Me.BCheckEditEFakturyOdosielat.EnterIndex = 0
        Me.BCheckEditEFakturyOdosielat.EnterStop = False
        Me.BCheckEditEFakturyOdosielat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEFakturyOdosielat, "BCheckEditEFakturyOdosielat")
        Me.BCheckEditEFakturyOdosielat.Name = "BCheckEditEFakturyOdosielat"
        Me.BCheckEditEFakturyOdosielat.Properties.Caption = resources.GetString("BCheckEditEFakturyOdosielat.Properties.Caption")
        Me.BCheckEditEFakturyOdosielat.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditDemoIbaOdosielanie
        '
        Me.BCheckEditDemoIbaOdosielanie.EnterIndex = 0
        Me.BCheckEditDemoIbaOdosielanie.EnterStop = False
        Me.BCheckEditDemoIbaOdosielanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDemoIbaOdosielanie, "BCheckEditDemoIbaOdosielanie")
        Me.BCheckEditDemoIbaOdosielanie.Name = "BCheckEditDemoIbaOdosielanie"
        Me.BCheckEditDemoIbaOdosielanie.Properties.Caption = resources.GetString("BCheckEditDemoIbaOdosielanie.Properties.Caption")
        Me.BCheckEditDemoIbaOdosielanie.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditDemoTestovaciRezim
        '
        Me.BCheckEditDemoTestovaciRezim.EnterIndex = 0
        Me.BCheckEditDemoTestovaciRezim.EnterMoveNextControl = True
        Me.BCheckEditDemoTestovaciRezim.EnterStop = False
        Me.BCheckEditDemoTestovaciRezim.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDemoTestovaciRezim, "BCheckEditDemoTestovaciRezim")
        Me.BCheckEditDemoTestovaciRezim.Name = "BCheckEditDemoTestovaciRezim"
        Me.BCheckEditDemoTestovaciRezim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDemoTestovaciRezim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDemoTestovaciRezim.Properties.Caption = resources.GetString("BCheckEditDemoTestovaciRezim.Properties.Caption")
        Me.BCheckEditDemoTestovaciRezim.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditEfaktura
        '
        Me.BCheckEditEfaktura.EnterIndex = 0
        Me.BCheckEditEfaktura.EnterMoveNextControl = True
        Me.BCheckEditEfaktura.EnterStop = False
        Me.BCheckEditEfaktura.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEfaktura, "BCheckEditEfaktura")
        Me.BCheckEditEfaktura.Name = "BCheckEditEfaktura"
        Me.BCheckEditEfaktura.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditEfaktura.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditEfaktura.Properties.Caption = resources.GetString("BCheckEditEfaktura.Properties.Caption")
        Me.BCheckEditEfaktura.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera
        '
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.EnterIndex = 0
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.EnterStop = False
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera, "BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera")
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.Name = "BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera"
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.Properties.Caption = resources.GetString("BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.Properties.Caption")
        Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTypSchvalovania, Me.BEmptySpaceItemTypSchvalovania, Me.BEmptySpaceItem1, Me.layEfaktura, Me.BLayoutControlItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItem2, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.BEmptySpaceItem3, Me.layDemoTestovaciRezim, Me.layDemoRegistraciaRezim, Me.layDemoUcet, Me.BLayoutControlItem5, Me.layDemoNacitatPoverenia, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.SimpleLabelItem3, Me.BEmptySpaceItem6, Me.layBtnLogy, Me.BEmptySpaceItem7, Me.SimpleLabelItem4, Me.layNotifikacneMaily, Me.layNotifikaciaIntervalMinut, Me.layVytvoritUlohuUpozornenia, Me.BEmptySpaceItem8, Me.SimpleLabelItem5, Me.layAutoImportTypFaKod, Me.layAutoImportTypPreddavkovejFaKod, Me.layAutoImportCielovySkladCislo, Me.layAutoImportPredvolenaKartaSkladCislo, Me.layAutoImportZakladatKarty, Me.layAutoImportNazovPolozkyPodlaXml, Me.layAutoPrijatieImportIntervalMinut, Me.layVytvoritUlohuPrijatiaAImportu, Me.SimpleLabelItem6, Me.layAutoOdosielanieFaktury, Me.layAutoOdosielaniePreddavkoveFaktury, Me.layAutoOdosielaniePocetDni, Me.layAutoOdosielaniePrepisatDatumVystavenia, Me.layAutoOdosielaniePosunutSplatnost, Me.layAutoOdosielaniePrilohyDokladu, Me.layAutoOdosielanieCisloKarty, Me.layAutoOdosielanieCas, Me.layVytvoritUlohuOdosielania, Me.BEmptySpaceItem10, Me.BEmptySpaceItem11, Me.BEmptySpaceItem12, Me.BEmptySpaceItem13, Me.BEmptySpaceItem14, Me.BEmptySpaceItem15, Me.BEmptySpaceItem16, Me.layAutoPrijimatEFaktury, Me.layAutoImportovatEFaktury, Me.BEmptySpaceItem18, Me.BEmptySpaceItem19, Me.SimpleLabelItem7, Me.layAutoImportKartyHladatPodlaCislaKartyPartnera, Me.BEmptySpaceItem17, Me.BEmptySpaceItem9, Me.BEmptySpaceItem20, Me.SimpleLabelItem8, Me.BEmptySpaceItemLinkWebinar, Me.BEmptySpaceItemLinkDokumentacia, Me.BEmptySpaceItem21, Me.layDemoUcetPass, Me.BEmptySpaceItem22, Me.BEmptySpaceItem23, Me.BEmptySpaceItemSkontrolujCiSomRegistrovany, Me.BEmptySpaceItemZaregistrujeteMaPrveho, Me.BEmptySpaceItemFaQ, Me.BEmptySpaceItemCennik, Me.BEmptySpaceItemLinkPrezentacia})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(605, 1104)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'layTypSchvalovania
        '
        Me.layTypSchvalovania.Control = Me.BLookUpEditTypSchvalovania
        resources.ApplyResources(Me.layTypSchvalovania, "layTypSchvalovania")
        Me.layTypSchvalovania.Location = New System.Drawing.Point(0, 89)
        Me.layTypSchvalovania.Name = "layTypSchvalovania"
        Me.layTypSchvalovania.Size = New System.Drawing.Size(357, 24)
        Me.layTypSchvalovania.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layTypSchvalovania.TextSize = New System.Drawing.Size(175, 13)
        Me.layTypSchvalovania.TextToControlDistance = 5
        Me.layTypSchvalovania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItemTypSchvalovania
        '
        Me.BEmptySpaceItemTypSchvalovania.Location = New System.Drawing.Point(357, 89)
        Me.BEmptySpaceItemTypSchvalovania.Name = "BEmptySpaceItemTypSchvalovania"
        Me.BEmptySpaceItemTypSchvalovania.Size = New System.Drawing.Size(228, 24)
        Me.BEmptySpaceItemTypSchvalovania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 1044)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(585, 40)
        '
        'layEfaktura
        '
        Me.layEfaktura.Control = Me.BCheckEditEfaktura
        Me.layEfaktura.Location = New System.Drawing.Point(0, 17)
        Me.layEfaktura.Name = "layEfaktura"
        Me.layEfaktura.Size = New System.Drawing.Size(585, 24)
        Me.layEfaktura.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditEFakturyOdosielat
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(12, 41)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(573, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 41)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(12, 48)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditEFakturyPrijimat
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(12, 65)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(573, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 226)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(193, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 203)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 23)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 23)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(585, 23)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layDemoTestovaciRezim
        '
        Me.layDemoTestovaciRezim.Control = Me.BCheckEditDemoTestovaciRezim
        Me.layDemoTestovaciRezim.Location = New System.Drawing.Point(0, 243)
        Me.layDemoTestovaciRezim.Name = "layDemoTestovaciRezim"
        Me.layDemoTestovaciRezim.Size = New System.Drawing.Size(585, 24)
        resources.ApplyResources(Me.layDemoTestovaciRezim, "layDemoTestovaciRezim")
        Me.layDemoTestovaciRezim.TextVisible = False
        '
        'layDemoRegistraciaRezim
        '
        Me.layDemoRegistraciaRezim.Control = Me.BCheckEditDemoIbaOdosielanie
        Me.layDemoRegistraciaRezim.Location = New System.Drawing.Point(0, 267)
        Me.layDemoRegistraciaRezim.Name = "layDemoRegistraciaRezim"
        Me.layDemoRegistraciaRezim.Size = New System.Drawing.Size(585, 24)
        Me.layDemoRegistraciaRezim.TextVisible = False
        '
        'layDemoUcet
        '
        Me.layDemoUcet.Control = Me.BTextEditDemoUcet
        Me.layDemoUcet.Location = New System.Drawing.Point(0, 291)
        Me.layDemoUcet.Name = "layDemoUcet"
        Me.layDemoUcet.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layDemoUcet, "layDemoUcet")
        Me.layDemoUcet.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.btnDemoRegistracia
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 339)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(229, 26)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(229, 26)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(229, 26)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextVisible = False
        '
        'layDemoNacitatPoverenia
        '
        Me.layDemoNacitatPoverenia.Control = Me.btnDemoNacitatPoverenia
        Me.layDemoNacitatPoverenia.Location = New System.Drawing.Point(229, 339)
        Me.layDemoNacitatPoverenia.MaxSize = New System.Drawing.Size(229, 26)
        Me.layDemoNacitatPoverenia.MinSize = New System.Drawing.Size(229, 26)
        Me.layDemoNacitatPoverenia.Name = "layDemoNacitatPoverenia"
        Me.layDemoNacitatPoverenia.Size = New System.Drawing.Size(229, 26)
        Me.layDemoNacitatPoverenia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layDemoNacitatPoverenia, "layDemoNacitatPoverenia")
        Me.layDemoNacitatPoverenia.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(458, 339)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(127, 26)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem5.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(357, 291)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.BEmptySpaceItem5, "BEmptySpaceItem5")
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(134, 0)
        Me.BEmptySpaceItem5.TextVisible = True
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 392)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(27, 13)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 365)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 27)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 27)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(585, 27)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layBtnLogy
        '
        Me.layBtnLogy.Control = Me.btnLogy
        Me.layBtnLogy.Location = New System.Drawing.Point(0, 409)
        Me.layBtnLogy.MaxSize = New System.Drawing.Size(133, 26)
        Me.layBtnLogy.MinSize = New System.Drawing.Size(133, 26)
        Me.layBtnLogy.Name = "layBtnLogy"
        Me.layBtnLogy.Size = New System.Drawing.Size(133, 26)
        Me.layBtnLogy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layBtnLogy, "layBtnLogy")
        Me.layBtnLogy.TextVisible = False
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(133, 409)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(452, 26)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 462)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(258, 13)
        '
        'layNotifikacneMaily
        '
        Me.layNotifikacneMaily.Control = Me.BTextEditNotifikacneMaily
        Me.layNotifikacneMaily.Location = New System.Drawing.Point(0, 479)
        Me.layNotifikacneMaily.Name = "layNotifikacneMaily"
        Me.layNotifikacneMaily.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layNotifikacneMaily, "layNotifikacneMaily")
        Me.layNotifikacneMaily.TextSize = New System.Drawing.Size(134, 13)
        '
        'layNotifikaciaIntervalMinut
        '
        Me.layNotifikaciaIntervalMinut.Control = Me.BSpinEditNotifikaciaIntervalMinut
        Me.layNotifikaciaIntervalMinut.Location = New System.Drawing.Point(0, 503)
        Me.layNotifikaciaIntervalMinut.Name = "layNotifikaciaIntervalMinut"
        Me.layNotifikaciaIntervalMinut.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layNotifikaciaIntervalMinut, "layNotifikaciaIntervalMinut")
        Me.layNotifikaciaIntervalMinut.TextSize = New System.Drawing.Size(134, 13)
        '
        'layVytvoritUlohuUpozornenia
        '
        Me.layVytvoritUlohuUpozornenia.Control = Me.btnVytvoritUlohuUpozornenia
        Me.layVytvoritUlohuUpozornenia.Location = New System.Drawing.Point(0, 527)
        Me.layVytvoritUlohuUpozornenia.MaxSize = New System.Drawing.Size(223, 26)
        Me.layVytvoritUlohuUpozornenia.MinSize = New System.Drawing.Size(223, 26)
        Me.layVytvoritUlohuUpozornenia.Name = "layVytvoritUlohuUpozornenia"
        Me.layVytvoritUlohuUpozornenia.Size = New System.Drawing.Size(223, 26)
        Me.layVytvoritUlohuUpozornenia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layVytvoritUlohuUpozornenia, "layVytvoritUlohuUpozornenia")
        Me.layVytvoritUlohuUpozornenia.TextVisible = False
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(223, 527)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(362, 26)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 580)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(215, 13)
        '
        'layAutoImportTypFaKod
        '
        Me.layAutoImportTypFaKod.Control = Me.BLookUpEditAutoImportTypFa
        resources.ApplyResources(Me.layAutoImportTypFaKod, "layAutoImportTypFaKod")
        Me.layAutoImportTypFaKod.Location = New System.Drawing.Point(0, 621)
        Me.layAutoImportTypFaKod.Name = "layAutoImportTypFaKod"
        Me.layAutoImportTypFaKod.Size = New System.Drawing.Size(357, 24)
        Me.layAutoImportTypFaKod.TextSize = New System.Drawing.Size(134, 13)
        '
        'layAutoImportTypPreddavkovejFaKod
        '
        Me.layAutoImportTypPreddavkovejFaKod.Control = Me.BLookUpEditAutoImportTypPreddavkovejFa
        Me.layAutoImportTypPreddavkovejFaKod.Location = New System.Drawing.Point(0, 645)
        Me.layAutoImportTypPreddavkovejFaKod.Name = "layAutoImportTypPreddavkovejFaKod"
        Me.layAutoImportTypPreddavkovejFaKod.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layAutoImportTypPreddavkovejFaKod, "layAutoImportTypPreddavkovejFaKod")
        Me.layAutoImportTypPreddavkovejFaKod.TextSize = New System.Drawing.Size(134, 13)
        '
        'layAutoImportCielovySkladCislo
        '
        Me.layAutoImportCielovySkladCislo.Control = Me.BLookUpEditAutoImportCielovySklad
        Me.layAutoImportCielovySkladCislo.Location = New System.Drawing.Point(0, 669)
        Me.layAutoImportCielovySkladCislo.Name = "layAutoImportCielovySkladCislo"
        Me.layAutoImportCielovySkladCislo.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layAutoImportCielovySkladCislo, "layAutoImportCielovySkladCislo")
        Me.layAutoImportCielovySkladCislo.TextSize = New System.Drawing.Size(134, 13)
        '
        'layAutoImportPredvolenaKartaSkladCislo
        '
        Me.layAutoImportPredvolenaKartaSkladCislo.Control = Me.BLookUpEditAutoImportPredvolenaKarta
        Me.layAutoImportPredvolenaKartaSkladCislo.Location = New System.Drawing.Point(0, 693)
        Me.layAutoImportPredvolenaKartaSkladCislo.Name = "layAutoImportPredvolenaKartaSkladCislo"
        Me.layAutoImportPredvolenaKartaSkladCislo.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layAutoImportPredvolenaKartaSkladCislo, "layAutoImportPredvolenaKartaSkladCislo")
        Me.layAutoImportPredvolenaKartaSkladCislo.TextSize = New System.Drawing.Size(134, 13)
        '
        'layAutoImportZakladatKarty
        '
        Me.layAutoImportZakladatKarty.Control = Me.BCheckEditAutoImportZakladatKarty
        Me.layAutoImportZakladatKarty.Location = New System.Drawing.Point(0, 717)
        Me.layAutoImportZakladatKarty.Name = "layAutoImportZakladatKarty"
        Me.layAutoImportZakladatKarty.Size = New System.Drawing.Size(157, 24)
        Me.layAutoImportZakladatKarty.TextVisible = False
        '
        'layAutoImportNazovPolozkyPodlaXml
        '
        Me.layAutoImportNazovPolozkyPodlaXml.Control = Me.BCheckEditAutoImportNazovPolozkyPodlaXml
        Me.layAutoImportNazovPolozkyPodlaXml.Location = New System.Drawing.Point(157, 717)
        Me.layAutoImportNazovPolozkyPodlaXml.Name = "layAutoImportNazovPolozkyPodlaXml"
        Me.layAutoImportNazovPolozkyPodlaXml.Size = New System.Drawing.Size(428, 24)
        Me.layAutoImportNazovPolozkyPodlaXml.TextVisible = False
        '
        'layAutoPrijatieImportIntervalMinut
        '
        Me.layAutoPrijatieImportIntervalMinut.Control = Me.BSpinEditAutoPrijatieImportIntervalMinut
        Me.layAutoPrijatieImportIntervalMinut.Location = New System.Drawing.Point(0, 765)
        Me.layAutoPrijatieImportIntervalMinut.Name = "layAutoPrijatieImportIntervalMinut"
        Me.layAutoPrijatieImportIntervalMinut.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layAutoPrijatieImportIntervalMinut, "layAutoPrijatieImportIntervalMinut")
        Me.layAutoPrijatieImportIntervalMinut.TextSize = New System.Drawing.Size(134, 13)
        '
        'layVytvoritUlohuPrijatiaAImportu
        '
        Me.layVytvoritUlohuPrijatiaAImportu.Control = Me.btnVytvoritUlohuPrijatiaAImportu
        Me.layVytvoritUlohuPrijatiaAImportu.Location = New System.Drawing.Point(0, 789)
        Me.layVytvoritUlohuPrijatiaAImportu.MaxSize = New System.Drawing.Size(223, 26)
        Me.layVytvoritUlohuPrijatiaAImportu.MinSize = New System.Drawing.Size(223, 26)
        Me.layVytvoritUlohuPrijatiaAImportu.Name = "layVytvoritUlohuPrijatiaAImportu"
        Me.layVytvoritUlohuPrijatiaAImportu.Size = New System.Drawing.Size(223, 26)
        Me.layVytvoritUlohuPrijatiaAImportu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layVytvoritUlohuPrijatiaAImportu, "layVytvoritUlohuPrijatiaAImportu")
        Me.layVytvoritUlohuPrijatiaAImportu.TextVisible = False
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 840)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(187, 13)
        '
        'layAutoOdosielanieFaktury
        '
        Me.layAutoOdosielanieFaktury.Control = Me.BCheckEditAutoOdosielanieFaktury
        Me.layAutoOdosielanieFaktury.Location = New System.Drawing.Point(0, 857)
        Me.layAutoOdosielanieFaktury.Name = "layAutoOdosielanieFaktury"
        Me.layAutoOdosielanieFaktury.Size = New System.Drawing.Size(111, 24)
        resources.ApplyResources(Me.layAutoOdosielanieFaktury, "layAutoOdosielanieFaktury")
        Me.layAutoOdosielanieFaktury.TextVisible = False
        '
        'layAutoOdosielaniePreddavkoveFaktury
        '
        Me.layAutoOdosielaniePreddavkoveFaktury.Control = Me.BCheckEditAutoOdosielaniePreddavkoveFaktury
        Me.layAutoOdosielaniePreddavkoveFaktury.Location = New System.Drawing.Point(111, 857)
        Me.layAutoOdosielaniePreddavkoveFaktury.Name = "layAutoOdosielaniePreddavkoveFaktury"
        Me.layAutoOdosielaniePreddavkoveFaktury.Size = New System.Drawing.Size(474, 24)
        resources.ApplyResources(Me.layAutoOdosielaniePreddavkoveFaktury, "layAutoOdosielaniePreddavkoveFaktury")
        Me.layAutoOdosielaniePreddavkoveFaktury.TextVisible = False
        '
        'layAutoOdosielaniePocetDni
        '
        Me.layAutoOdosielaniePocetDni.Control = Me.BSpinEditAutoOdosielaniePocetDni
        Me.layAutoOdosielaniePocetDni.Location = New System.Drawing.Point(0, 881)
        Me.layAutoOdosielaniePocetDni.Name = "layAutoOdosielaniePocetDni"
        Me.layAutoOdosielaniePocetDni.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layAutoOdosielaniePocetDni, "layAutoOdosielaniePocetDni")
        Me.layAutoOdosielaniePocetDni.TextSize = New System.Drawing.Size(134, 13)
        '
        'layAutoOdosielaniePrepisatDatumVystavenia
        '
        Me.layAutoOdosielaniePrepisatDatumVystavenia.Control = Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia
        Me.layAutoOdosielaniePrepisatDatumVystavenia.Location = New System.Drawing.Point(0, 922)
        Me.layAutoOdosielaniePrepisatDatumVystavenia.Name = "layAutoOdosielaniePrepisatDatumVystavenia"
        Me.layAutoOdosielaniePrepisatDatumVystavenia.Size = New System.Drawing.Size(585, 24)
        Me.layAutoOdosielaniePrepisatDatumVystavenia.TextVisible = False
        '
        'layAutoOdosielaniePosunutSplatnost
        '
        Me.layAutoOdosielaniePosunutSplatnost.Control = Me.BCheckEditAutoOdosielaniePosunutSplatnost
        Me.layAutoOdosielaniePosunutSplatnost.Location = New System.Drawing.Point(0, 946)
        Me.layAutoOdosielaniePosunutSplatnost.Name = "layAutoOdosielaniePosunutSplatnost"
        Me.layAutoOdosielaniePosunutSplatnost.Size = New System.Drawing.Size(585, 24)
        Me.layAutoOdosielaniePosunutSplatnost.TextVisible = False
        '
        'layAutoOdosielaniePrilohyDokladu
        '
        Me.layAutoOdosielaniePrilohyDokladu.Control = Me.BCheckEditAutoOdosielaniePrilohyDokladu
        Me.layAutoOdosielaniePrilohyDokladu.Location = New System.Drawing.Point(0, 970)
        Me.layAutoOdosielaniePrilohyDokladu.Name = "layAutoOdosielaniePrilohyDokladu"
        Me.layAutoOdosielaniePrilohyDokladu.Size = New System.Drawing.Size(152, 24)
        Me.layAutoOdosielaniePrilohyDokladu.TextVisible = False
        '
        'layAutoOdosielanieCisloKarty
        '
        Me.layAutoOdosielanieCisloKarty.Control = Me.BCheckEditAutoOdosielanieCisloKarty
        Me.layAutoOdosielanieCisloKarty.Location = New System.Drawing.Point(152, 970)
        Me.layAutoOdosielanieCisloKarty.Name = "layAutoOdosielanieCisloKarty"
        Me.layAutoOdosielanieCisloKarty.Size = New System.Drawing.Size(433, 24)
        Me.layAutoOdosielanieCisloKarty.TextVisible = False
        '
        'layAutoOdosielanieCas
        '
        Me.layAutoOdosielanieCas.Control = Me.BTimeEditAutoOdosielanieCas
        Me.layAutoOdosielanieCas.Location = New System.Drawing.Point(0, 994)
        Me.layAutoOdosielanieCas.Name = "layAutoOdosielanieCas"
        Me.layAutoOdosielanieCas.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layAutoOdosielanieCas, "layAutoOdosielanieCas")
        Me.layAutoOdosielanieCas.TextSize = New System.Drawing.Size(134, 13)
        '
        'layVytvoritUlohuOdosielania
        '
        Me.layVytvoritUlohuOdosielania.Control = Me.btnVytvoritUlohuOdosielania
        Me.layVytvoritUlohuOdosielania.Location = New System.Drawing.Point(0, 1018)
        Me.layVytvoritUlohuOdosielania.MaxSize = New System.Drawing.Size(229, 26)
        Me.layVytvoritUlohuOdosielania.MinSize = New System.Drawing.Size(229, 26)
        Me.layVytvoritUlohuOdosielania.Name = "layVytvoritUlohuOdosielania"
        Me.layVytvoritUlohuOdosielania.Size = New System.Drawing.Size(229, 26)
        Me.layVytvoritUlohuOdosielania.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layVytvoritUlohuOdosielania, "layVytvoritUlohuOdosielania")
        Me.layVytvoritUlohuOdosielania.TextVisible = False
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(229, 1018)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(356, 26)
        '
        'BEmptySpaceItem11
        '
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(0, 435)
        Me.BEmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 27)
        Me.BEmptySpaceItem11.MinSize = New System.Drawing.Size(10, 27)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(585, 27)
        Me.BEmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem12
        '
        Me.BEmptySpaceItem12.Location = New System.Drawing.Point(0, 553)
        Me.BEmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 27)
        Me.BEmptySpaceItem12.MinSize = New System.Drawing.Size(10, 27)
        Me.BEmptySpaceItem12.Name = "BEmptySpaceItem12"
        Me.BEmptySpaceItem12.Size = New System.Drawing.Size(585, 27)
        Me.BEmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem13
        '
        Me.BEmptySpaceItem13.Location = New System.Drawing.Point(0, 815)
        Me.BEmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 25)
        Me.BEmptySpaceItem13.MinSize = New System.Drawing.Size(10, 25)
        Me.BEmptySpaceItem13.Name = "BEmptySpaceItem13"
        Me.BEmptySpaceItem13.Size = New System.Drawing.Size(585, 25)
        Me.BEmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem14
        '
        Me.BEmptySpaceItem14.Location = New System.Drawing.Point(357, 479)
        Me.BEmptySpaceItem14.Name = "BEmptySpaceItem14"
        Me.BEmptySpaceItem14.Size = New System.Drawing.Size(228, 24)
        '
        'BEmptySpaceItem15
        '
        Me.BEmptySpaceItem15.Location = New System.Drawing.Point(357, 503)
        Me.BEmptySpaceItem15.Name = "BEmptySpaceItem15"
        Me.BEmptySpaceItem15.Size = New System.Drawing.Size(228, 24)
        '
        'BEmptySpaceItem16
        '
        Me.BEmptySpaceItem16.Location = New System.Drawing.Point(357, 621)
        Me.BEmptySpaceItem16.Name = "BEmptySpaceItem16"
        Me.BEmptySpaceItem16.Size = New System.Drawing.Size(228, 96)
        '
        'layAutoPrijimatEFaktury
        '
        Me.layAutoPrijimatEFaktury.Control = Me.BCheckEditAutoPrijimatEFaktury
        Me.layAutoPrijimatEFaktury.Location = New System.Drawing.Point(0, 597)
        Me.layAutoPrijimatEFaktury.Name = "layAutoPrijimatEFaktury"
        Me.layAutoPrijimatEFaktury.Size = New System.Drawing.Size(152, 24)
        Me.layAutoPrijimatEFaktury.TextVisible = False
        '
        'layAutoImportovatEFaktury
        '
        Me.layAutoImportovatEFaktury.Control = Me.BCheckEditAutoImportovatEFaktury
        Me.layAutoImportovatEFaktury.Location = New System.Drawing.Point(152, 597)
        Me.layAutoImportovatEFaktury.Name = "layAutoImportovatEFaktury"
        Me.layAutoImportovatEFaktury.Size = New System.Drawing.Size(433, 24)
        Me.layAutoImportovatEFaktury.TextVisible = False
        '
        'BEmptySpaceItem18
        '
        Me.BEmptySpaceItem18.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem18.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem18.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem18.Location = New System.Drawing.Point(357, 881)
        Me.BEmptySpaceItem18.Name = "BEmptySpaceItem18"
        Me.BEmptySpaceItem18.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.BEmptySpaceItem18, "BEmptySpaceItem18")
        Me.BEmptySpaceItem18.TextSize = New System.Drawing.Size(134, 0)
        Me.BEmptySpaceItem18.TextVisible = True
        '
        'BEmptySpaceItem19
        '
        Me.BEmptySpaceItem19.Location = New System.Drawing.Point(357, 994)
        Me.BEmptySpaceItem19.Name = "BEmptySpaceItem19"
        Me.BEmptySpaceItem19.Size = New System.Drawing.Size(228, 24)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(0, 905)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem7, "SimpleLabelItem7")
        Me.SimpleLabelItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(495, 13)
        '
        'layAutoImportKartyHladatPodlaCislaKartyPartnera
        '
        Me.layAutoImportKartyHladatPodlaCislaKartyPartnera.Control = Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera
        Me.layAutoImportKartyHladatPodlaCislaKartyPartnera.Location = New System.Drawing.Point(0, 741)
        Me.layAutoImportKartyHladatPodlaCislaKartyPartnera.Name = "layAutoImportKartyHladatPodlaCislaKartyPartnera"
        Me.layAutoImportKartyHladatPodlaCislaKartyPartnera.Size = New System.Drawing.Size(585, 24)
        Me.layAutoImportKartyHladatPodlaCislaKartyPartnera.TextVisible = False
        '
        'BEmptySpaceItem17
        '
        Me.BEmptySpaceItem17.Location = New System.Drawing.Point(357, 765)
        Me.BEmptySpaceItem17.Name = "BEmptySpaceItem17"
        Me.BEmptySpaceItem17.Size = New System.Drawing.Size(228, 24)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(223, 789)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(362, 26)
        '
        'BEmptySpaceItem20
        '
        Me.BEmptySpaceItem20.Location = New System.Drawing.Point(0, 113)
        Me.BEmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 25)
        Me.BEmptySpaceItem20.MinSize = New System.Drawing.Size(10, 25)
        Me.BEmptySpaceItem20.Name = "BEmptySpaceItem20"
        Me.BEmptySpaceItem20.Size = New System.Drawing.Size(585, 25)
        Me.BEmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem8.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem8.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 138)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(585, 17)
        resources.ApplyResources(Me.SimpleLabelItem8, "SimpleLabelItem8")
        Me.SimpleLabelItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(115, 13)
        '
        'BEmptySpaceItemLinkWebinar
        '
        Me.BEmptySpaceItemLinkWebinar.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BEmptySpaceItemLinkWebinar.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BEmptySpaceItemLinkWebinar.Location = New System.Drawing.Point(104, 155)
        Me.BEmptySpaceItemLinkWebinar.MaxSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemLinkWebinar.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemLinkWebinar.Name = "BEmptySpaceItemLinkWebinar"
        Me.BEmptySpaceItemLinkWebinar.Size = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemLinkWebinar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemLinkWebinar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BEmptySpaceItemLinkDokumentacia
        '
        Me.BEmptySpaceItemLinkDokumentacia.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BEmptySpaceItemLinkDokumentacia.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BEmptySpaceItemLinkDokumentacia.Location = New System.Drawing.Point(208, 155)
        Me.BEmptySpaceItemLinkDokumentacia.MaxSize = New System.Drawing.Size(106, 24)
        Me.BEmptySpaceItemLinkDokumentacia.MinSize = New System.Drawing.Size(106, 24)
        Me.BEmptySpaceItemLinkDokumentacia.Name = "BEmptySpaceItemLinkDokumentacia"
        Me.BEmptySpaceItemLinkDokumentacia.Size = New System.Drawing.Size(106, 24)
        Me.BEmptySpaceItemLinkDokumentacia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemLinkDokumentacia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BEmptySpaceItem21
        '
        Me.BEmptySpaceItem21.Location = New System.Drawing.Point(475, 155)
        Me.BEmptySpaceItem21.Name = "BEmptySpaceItem21"
        Me.BEmptySpaceItem21.Size = New System.Drawing.Size(110, 24)
        '
        'layDemoUcetPass
        '
        Me.layDemoUcetPass.Control = Me.BTextEditDemoUcetPass
        Me.layDemoUcetPass.Location = New System.Drawing.Point(0, 315)
        Me.layDemoUcetPass.Name = "layDemoUcetPass"
        Me.layDemoUcetPass.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.layDemoUcetPass, "layDemoUcetPass")
        Me.layDemoUcetPass.TextSize = New System.Drawing.Size(134, 13)
        '
        'BEmptySpaceItem22
        '
        Me.BEmptySpaceItem22.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem22.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem22.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem22.Location = New System.Drawing.Point(357, 315)
        Me.BEmptySpaceItem22.Name = "BEmptySpaceItem22"
        Me.BEmptySpaceItem22.Size = New System.Drawing.Size(228, 24)
        resources.ApplyResources(Me.BEmptySpaceItem22, "BEmptySpaceItem22")
        Me.BEmptySpaceItem22.TextSize = New System.Drawing.Size(134, 0)
        Me.BEmptySpaceItem22.TextVisible = True
        '
        'BEmptySpaceItem23
        '
        Me.BEmptySpaceItem23.Location = New System.Drawing.Point(364, 179)
        Me.BEmptySpaceItem23.Name = "BEmptySpaceItem23"
        Me.BEmptySpaceItem23.Size = New System.Drawing.Size(221, 24)
        '
        'BEmptySpaceItemSkontrolujCiSomRegistrovany
        '
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.Location = New System.Drawing.Point(0, 179)
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.MaxSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.Name = "BEmptySpaceItemSkontrolujCiSomRegistrovany"
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.Size = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemSkontrolujCiSomRegistrovany.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItemZaregistrujeteMaPrveho
        '
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.Location = New System.Drawing.Point(104, 179)
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.MaxSize = New System.Drawing.Size(260, 24)
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.MinSize = New System.Drawing.Size(260, 24)
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.Name = "BEmptySpaceItemZaregistrujeteMaPrveho"
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 2, 2, 2)
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.Size = New System.Drawing.Size(260, 24)
        Me.BEmptySpaceItemZaregistrujeteMaPrveho.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BEmptySpaceItemZaregistrujeteMaPrveho, "BEmptySpaceItemZaregistrujeteMaPrveho")
        '
        'BEmptySpaceItemFaQ
        '
        Me.BEmptySpaceItemFaQ.Location = New System.Drawing.Point(364, 155)
        Me.BEmptySpaceItemFaQ.MaxSize = New System.Drawing.Size(111, 24)
        Me.BEmptySpaceItemFaQ.MinSize = New System.Drawing.Size(111, 24)
        Me.BEmptySpaceItemFaQ.Name = "BEmptySpaceItemFaQ"
        Me.BEmptySpaceItemFaQ.Size = New System.Drawing.Size(111, 24)
        Me.BEmptySpaceItemFaQ.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItemCennik
        '
        Me.BEmptySpaceItemCennik.Location = New System.Drawing.Point(314, 155)
        Me.BEmptySpaceItemCennik.MaxSize = New System.Drawing.Size(50, 24)
        Me.BEmptySpaceItemCennik.MinSize = New System.Drawing.Size(50, 24)
        Me.BEmptySpaceItemCennik.Name = "BEmptySpaceItemCennik"
        Me.BEmptySpaceItemCennik.Size = New System.Drawing.Size(50, 24)
        Me.BEmptySpaceItemCennik.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItemLinkPrezentacia
        '
        Me.BEmptySpaceItemLinkPrezentacia.Location = New System.Drawing.Point(0, 155)
        Me.BEmptySpaceItemLinkPrezentacia.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BEmptySpaceItemLinkPrezentacia.MaxSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemLinkPrezentacia.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemLinkPrezentacia.Name = "BEmptySpaceItemPrezentacia"
        Me.BEmptySpaceItemLinkPrezentacia.Size = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemLinkPrezentacia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'parEFaktura
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parEFaktura"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTimeEditAutoOdosielanieCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoOdosielanieCisloKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoOdosielaniePrilohyDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoOdosielaniePosunutSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditAutoOdosielaniePocetDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoOdosielaniePreddavkoveFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoOdosielanieFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditAutoPrijatieImportIntervalMinut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoImportovatEFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoPrijimatEFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoImportNazovPolozkyPodlaXml.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoImportZakladatKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAutoImportPredvolenaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAutoImportCielovySklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAutoImportTypPreddavkovejFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAutoImportTypFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypSchvalovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditNotifikaciaIntervalMinut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNotifikacneMaily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDemoUcetPass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDemoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEFakturyPrijimat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEFakturyOdosielat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDemoIbaOdosielanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDemoTestovaciRezim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEfaktura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypSchvalovania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemTypSchvalovania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEfaktura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDemoTestovaciRezim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDemoRegistraciaRezim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDemoUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDemoNacitatPoverenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnLogy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNotifikacneMaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNotifikaciaIntervalMinut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytvoritUlohuUpozornenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportTypFaKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportTypPreddavkovejFaKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportCielovySkladCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportPredvolenaKartaSkladCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportZakladatKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportNazovPolozkyPodlaXml, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoPrijatieImportIntervalMinut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytvoritUlohuPrijatiaAImportu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielanieFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielaniePreddavkoveFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielaniePocetDni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielaniePrepisatDatumVystavenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielaniePosunutSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielaniePrilohyDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielanieCisloKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoOdosielanieCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytvoritUlohuOdosielania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoPrijimatEFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportovatEFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAutoImportKartyHladatPodlaCislaKartyPartnera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemLinkWebinar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemLinkDokumentacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDemoUcetPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemSkontrolujCiSomRegistrovany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemZaregistrujeteMaPrveho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemFaQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemCennik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemLinkPrezentacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
