' Builds the inspection form: InitializeComponent creates and names every control, PolozkaLayoutu
' places each editor and joins it to its layout item, and the ControlAdded handler gives a fixed
' place to panels that code adds later.
Namespace EcoSun.Win.Vtz
Partial Class EditPrehliadka

    ' s12g035c: EditPrehliadka.Designer.vb came with its control fields but without InitializeComponent, which both
    ' constructors call. This is the plainest one: it creates every declared control, names it, sets the captions
    ' and puts the controls on BLayoutControl1 in a simple layout (two columns of header fields, a tab group with the
    ' result sections, report, billing and work panels, and a tab group with the child grids), so the form opens
    ' and InitProperties/SetGridPanels bind to the controls they name.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BDateEditDatumPlan = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCOznaceniePrehliadky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPlanovanyTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BPictureEdit1 = New ObneDor.Fw.Win.bPictureEdit()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LCDatumPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditCisloRevSpravy = New ObneDor.Fw.Win.bTextEdit()
        Me.LCCisloRevSpravy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLookUpEditVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LCVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPritomny = New ObneDor.Fw.Win.bTextEdit()
        Me.LCPritomny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpstav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVyhovujePrudnica = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyhovujeHadica = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSchopne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisPrudnica = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopisHadica = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoSchopnostPrudnice = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoSchopnostHadice = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocetOdstrNedostatkov = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumOdstranenia = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridFile = New ObneDor.Fw.Win.uPanelGridFile()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridObrazky = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHydrantVysledok = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCheckEditVyhovujeOznacenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisOznacenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStavOznacenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditVyhovujePristup = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisPristup = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStavPristup = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditVyhovujeUzaver = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisHlavnyUzaver = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStavHlavnyUzaver = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.GroupHadicaVysledok = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditVyhovujeTlakSkuske = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSkusobnyTlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPracovnyTlak = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPrislusenstvoPU1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLookUpEditCelistvost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditPohybKonstrukcia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditOznacenieUnik = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditOznacenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditStitok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditSignalizacia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditDodavkaEnergie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditSeparacneZar = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditSpustMech = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditBezpMechanizmus = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditKoordinator = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLabel13 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel12 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel11 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel10 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel9 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel8 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel7 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel6 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditOvladacieZar = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditZatvorZar = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem56 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem57 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem58 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLookUpEditPovrchUprava = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditSamozatvarac = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditNapenPaska = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditKlucka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTesnenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditZastrc = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditPosuvneCasti = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditZamok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditKoordinator2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditZavesy = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.GroupPrislusenstvoPU2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem59 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem60 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem61 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem62 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem63 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem64 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem65 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem66 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem67 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTextEditPopisPrehliadky = New ObneDor.Fw.Win.bTextEdit()
        Me.GroupTypPrehliadky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem71 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoTypPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem72 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BComboBoxEditVykonavatel = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.LayoutControlItem68 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoVykonavatel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItemDruhPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVykonavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupVykazPrac = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridPraca1 = New uPanelGridPraca()
        Me.LayoutControlItem69 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPocetNedostatkov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridMeranie1 = New uPanelGridMeranie()
        Me.LayoutControlItem77 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridNedostatky = New uPanelGridNedostatok()
        Me.LayoutControlGroupNedostatky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPripomienkaPrehliadka = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.DurationEditPrehliadka = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.LayoutControlItem73 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem70 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVyradene = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem76 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridPolozkyZariadenia1 = New uPanelGridPolozkyZariadenia()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem80 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridKontrola1 = New uPanelGridKontrola()
        Me.LayoutControlItem75 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem74 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupReviznaSprava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupFakturacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridMeranieRozvadzac = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroupMeraniaRozvadzaca = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem78 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupVykonyPrac = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.BDateEditDatumPlan.Name = "BDateEditDatumPlan"
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LCOznaceniePrehliadky.Name = "LCOznaceniePrehliadky"
        Me.LCZodpovedny.Name = "LCZodpovedny"
        Me.LCPlanovanyTermin.Name = "LCPlanovanyTermin"
        Me.BPictureEdit1.Name = "BPictureEdit1"
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.BCheckDokoncena.Name = "BCheckDokoncena"
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.LCDatumPrehliadky.Name = "LCDatumPrehliadky"
        Me.BTextEditCisloRevSpravy.Name = "BTextEditCisloRevSpravy"
        Me.LCCisloRevSpravy.Name = "LCCisloRevSpravy"
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.BLookUpEditVykonal.Name = "BLookUpEditVykonal"
        Me.LCVykonal.Name = "LCVykonal"
        Me.BTextEditPritomny.Name = "BTextEditPritomny"
        Me.LCPritomny.Name = "LCPritomny"
        Me.BLookUpstav.Name = "BLookUpstav"
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.BCheckEditVyhovujePrudnica.Name = "BCheckEditVyhovujePrudnica"
        Me.BCheckEditVyhovujeHadica.Name = "BCheckEditVyhovujeHadica"
        Me.BCheckEditSchopne.Name = "BCheckEditSchopne"
        Me.BTextEditPopisPrudnica.Name = "BTextEditPopisPrudnica"
        Me.BTextEditPopisHadica.Name = "BTextEditPopisHadica"
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BLookUpEditXnoSchopnostPrudnice.Name = "BLookUpEditXnoSchopnostPrudnice"
        Me.BLookUpEditXnoSchopnostHadice.Name = "BLookUpEditXnoSchopnostHadice"
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditPocetOdstrNedostatkov.Name = "BTextEditPocetOdstrNedostatkov"
        Me.BDateEditDatumOdstranenia.Name = "BDateEditDatumOdstranenia"
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.UPanelGridFile.Name = "UPanelGridFile"
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.UPanelGridObrazky.Name = "UPanelGridObrazky"
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.GroupHydrantVysledok.Name = "GroupHydrantVysledok"
        Me.BCheckEditVyhovujeOznacenie.Name = "BCheckEditVyhovujeOznacenie"
        Me.BTextEditPopisOznacenia.Name = "BTextEditPopisOznacenia"
        Me.BLookUpEditXnoStavOznacenia.Name = "BLookUpEditXnoStavOznacenia"
        Me.BCheckEditVyhovujePristup.Name = "BCheckEditVyhovujePristup"
        Me.BTextEditPopisPristup.Name = "BTextEditPopisPristup"
        Me.BLookUpEditXnoStavPristup.Name = "BLookUpEditXnoStavPristup"
        Me.BCheckEditVyhovujeUzaver.Name = "BCheckEditVyhovujeUzaver"
        Me.BTextEditPopisHlavnyUzaver.Name = "BTextEditPopisHlavnyUzaver"
        Me.BLookUpEditXnoStavHlavnyUzaver.Name = "BLookUpEditXnoStavHlavnyUzaver"
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.GroupHadicaVysledok.Name = "GroupHadicaVysledok"
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.BCheckEditVyhovujeTlakSkuske.Name = "BCheckEditVyhovujeTlakSkuske"
        Me.BTextEditSkusobnyTlak.Name = "BTextEditSkusobnyTlak"
        Me.BTextEditPracovnyTlak.Name = "BTextEditPracovnyTlak"
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.GroupPrislusenstvoPU1.Name = "GroupPrislusenstvoPU1"
        Me.BLookUpEditCelistvost.Name = "BLookUpEditCelistvost"
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.BLookUpEditPohybKonstrukcia.Name = "BLookUpEditPohybKonstrukcia"
        Me.BLookUpEditOznacenieUnik.Name = "BLookUpEditOznacenieUnik"
        Me.BLookUpEditOznacenie.Name = "BLookUpEditOznacenie"
        Me.BLookUpEditStitok.Name = "BLookUpEditStitok"
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.BLookUpEditSignalizacia.Name = "BLookUpEditSignalizacia"
        Me.BLookUpEditDodavkaEnergie.Name = "BLookUpEditDodavkaEnergie"
        Me.BLookUpEditSeparacneZar.Name = "BLookUpEditSeparacneZar"
        Me.BLookUpEditSpustMech.Name = "BLookUpEditSpustMech"
        Me.BLookUpEditBezpMechanizmus.Name = "BLookUpEditBezpMechanizmus"
        Me.BLookUpEditKoordinator.Name = "BLookUpEditKoordinator"
        Me.BLabel13.Name = "BLabel13"
        Me.BLabel12.Name = "BLabel12"
        Me.BLabel11.Name = "BLabel11"
        Me.BLabel10.Name = "BLabel10"
        Me.BLabel9.Name = "BLabel9"
        Me.BLabel8.Name = "BLabel8"
        Me.BLabel7.Name = "BLabel7"
        Me.BLabel6.Name = "BLabel6"
        Me.BLabel5.Name = "BLabel5"
        Me.BLabel4.Name = "BLabel4"
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel1.Name = "BLabel1"
        Me.BLookUpEditOvladacieZar.Name = "BLookUpEditOvladacieZar"
        Me.BLookUpEditZatvorZar.Name = "BLookUpEditZatvorZar"
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.BLookUpEditPovrchUprava.Name = "BLookUpEditPovrchUprava"
        Me.BLookUpEditSamozatvarac.Name = "BLookUpEditSamozatvarac"
        Me.BLookUpEditNapenPaska.Name = "BLookUpEditNapenPaska"
        Me.BLookUpEditKlucka.Name = "BLookUpEditKlucka"
        Me.BLookUpEditTesnenia.Name = "BLookUpEditTesnenia"
        Me.BLookUpEditZastrc.Name = "BLookUpEditZastrc"
        Me.BLookUpEditPosuvneCasti.Name = "BLookUpEditPosuvneCasti"
        Me.BLookUpEditZamok.Name = "BLookUpEditZamok"
        Me.BLookUpEditKoordinator2.Name = "BLookUpEditKoordinator2"
        Me.BLookUpEditZavesy.Name = "BLookUpEditZavesy"
        Me.GroupPrislusenstvoPU2.Name = "GroupPrislusenstvoPU2"
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.BTextEditPopisPrehliadky.Name = "BTextEditPopisPrehliadky"
        Me.GroupTypPrehliadky.Name = "GroupTypPrehliadky"
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.BLookUpEditXnoTypPrehliadky.Name = "BLookUpEditXnoTypPrehliadky"
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.BComboBoxEditVykonavatel.Name = "BComboBoxEditVykonavatel"
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.BLookUpEditXnoVykonavatel.Name = "BLookUpEditXnoVykonavatel"
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.LayoutControlItemDruhPrehliadky.Name = "LayoutControlItemDruhPrehliadky"
        Me.LayoutControlItemVykonavatel.Name = "LayoutControlItemVykonavatel"
        Me.LayoutControlGroupVykazPrac.Name = "LayoutControlGroupVykazPrac"
        Me.UPanelGridPraca1.Name = "UPanelGridPraca1"
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.BTextEditPocetNedostatkov.Name = "BTextEditPocetNedostatkov"
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.UPanelGridMeranie1.Name = "UPanelGridMeranie1"
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.UPanelGridNedostatky.Name = "UPanelGridNedostatky"
        Me.LayoutControlGroupNedostatky.Name = "LayoutControlGroupNedostatky"
        Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
        Me.BCheckEditPripomienkaPrehliadka.Name = "BCheckEditPripomienkaPrehliadka"
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.DurationEditPrehliadka.Name = "DurationEditPrehliadka"
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.BCheckEditVyradene.Name = "BCheckEditVyradene"
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.UPanelGridKontrola1.Name = "UPanelGridKontrola1"
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.LayoutControlGroupReviznaSprava.Name = "LayoutControlGroupReviznaSprava"
        Me.LayoutControlGroupFakturacia.Name = "LayoutControlGroupFakturacia"
        Me.UPanelGridMeranieRozvadzac.Name = "UPanelGridMeranieRozvadzac"
        Me.LayoutControlGroupMeraniaRozvadzaca.Name = "LayoutControlGroupMeraniaRozvadzaca"
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlGroupVykonyPrac.Name = "LayoutControlGroupVykonyPrac"
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        ' captions
        Me.BCheckEditKalendar.Properties.Caption = "Zobraziť v kalendári"
        Me.BCheckEditPripomienkaPrehliadka.Properties.Caption = "Pripomienka"
        Me.BCheckDokoncena.Properties.Caption = "Prehliadka vykonaná"
        Me.BCheckEditSchopne.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditVyradene.Properties.Caption = "Zariadenie je vyradené z prevádzky"
        Me.BCheckEditVyhovujeOznacenie.Properties.Caption = "Vyhovuje"
        Me.BCheckEditVyhovujePristup.Properties.Caption = "Vyhovuje"
        Me.BCheckEditVyhovujeUzaver.Properties.Caption = "Vyhovuje"
        Me.BCheckEditVyhovujeHadica.Properties.Caption = "Vyhovuje"
        Me.BCheckEditVyhovujePrudnica.Properties.Caption = "Vyhovuje"
        Me.BCheckEditVyhovujeTlakSkuske.Properties.Caption = "Vyhovuje"
        ' drop-down buttons of the lookups, dates and combo boxes
        Me.BDateEditDatumPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSchopnostPrudnice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSchopnostHadice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOdstranenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStavOznacenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStavPristup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStavHlavnyUzaver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditCelistvost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPohybKonstrukcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditOznacenieUnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditOznacenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditStitok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSignalizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDodavkaEnergie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSeparacneZar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSpustMech.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditBezpMechanizmus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKoordinator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditOvladacieZar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZatvorZar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPovrchUprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSamozatvarac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditNapenPaska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKlucka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTesnenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZastrc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPosuvneCasti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZamok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKoordinator2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZavesy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTypPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditVykonavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVykonavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DurationEditPrehliadka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' the controls on the layout: item, control, caption (none: no caption), left, top, width, height
        'LCOznaceniePrehliadky
        Me.PolozkaLayoutu(Me.LCPlanovanyTermin, Me.BDateEditDatumPlan, "Plánovaný termín", 150, 10, 320, 20)
        Me.PolozkaLayoutu(Me.LCZodpovedny, Me.BLookUpEditZodpovedny, "Zodpovedný", 150, 36, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItemDruhPrehliadky, Me.BLookUpEditXnoDruhPrehliadky, "Druh prehliadky", 150, 62, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItemVykonavatel, Me.BLookUpEditXnoVykonavatel, "Vykonávateľ", 150, 88, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem71, Me.BTextEditPopisPrehliadky, "Popis prehliadky", 150, 114, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem1, Me.BCheckEditKalendar, "", 150, 140, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem13, Me.BCheckEditPripomienkaPrehliadka, "", 150, 166, 140, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem73, Me.DurationEditPrehliadka, "", 300, 166, 170, 20)
        'GroupTypPrehliadky
        Me.PolozkaLayoutu(Me.LayoutControlItem72, Me.BLookUpEditXnoTypPrehliadky, "Typ prehliadky", 150, 192, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem68, Me.BComboBoxEditVykonavatel, "Vykonávateľ prehliadky", 150, 218, 320, 20)
        'LayoutControlGroup2
        Me.PolozkaLayoutu(Me.LayoutControlItem4, Me.BCheckDokoncena, "", 640, 10, 330, 20)
        Me.PolozkaLayoutu(Me.LCDatumPrehliadky, Me.BDateEditDatum, "Dátum prehliadky", 640, 36, 330, 20)
        Me.PolozkaLayoutu(Me.LCCisloRevSpravy, Me.BTextEditCisloRevSpravy, "Číslo revíznej správy", 640, 62, 330, 20)
        Me.PolozkaLayoutu(Me.LCVykonal, Me.BLookUpEditVykonal, "Vykonal", 640, 88, 330, 20)
        Me.PolozkaLayoutu(Me.LCPritomny, Me.BTextEditPritomny, "Prítomný", 640, 114, 330, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem2, Me.BLookUpstav, "Stav zariadenia", 640, 140, 330, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem5, Me.BCheckEditSchopne, "", 640, 166, 330, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem76, Me.BCheckEditVyradene, "", 640, 192, 330, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem6, Me.BTextEditPopis, "Popis stavu", 640, 218, 330, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem70, Me.BTextEditPocetNedostatkov, "Počet nedostatkov", 640, 244, 330, 20)
        'LayoutControlGroup3
        Me.PolozkaLayoutu(Me.LayoutControlItem14, Me.BDateEditDatumOdstranenia, "Dátum odstránenia", 200, 320, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem16, Me.BTextEditPocetOdstrNedostatkov, "Počet odstránených nedostatkov", 200, 346, 320, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem15, Me.BTextEditMeno, "Odstránil", 200, 372, 320, 20)
        'GroupHydrantVysledok
        Me.PolozkaLayoutu(Me.LayoutControlItem20, Me.BCheckEditVyhovujeOznacenie, "Označenie", 150, 320, 150, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem21, Me.BTextEditPopisOznacenia, "Popis", 390, 320, 260, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem22, Me.BLookUpEditXnoStavOznacenia, "Stav", 710, 320, 240, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem23, Me.BCheckEditVyhovujePristup, "Prístup", 150, 346, 150, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem24, Me.BTextEditPopisPristup, "Popis", 390, 346, 260, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem25, Me.BLookUpEditXnoStavPristup, "Stav", 710, 346, 240, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem26, Me.BCheckEditVyhovujeUzaver, "Hlavný uzáver", 150, 372, 150, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem27, Me.BTextEditPopisHlavnyUzaver, "Popis", 390, 372, 260, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem28, Me.BLookUpEditXnoStavHlavnyUzaver, "Stav", 710, 372, 240, 20)
        'GroupHadicaVysledok
        Me.PolozkaLayoutu(Me.LayoutControlItem7, Me.BCheckEditVyhovujeHadica, "Hadica", 150, 320, 150, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem8, Me.BTextEditPopisHadica, "Popis", 390, 320, 260, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem9, Me.BLookUpEditXnoSchopnostHadice, "Stav", 710, 320, 240, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem10, Me.BCheckEditVyhovujePrudnica, "Prúdnica", 150, 346, 150, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem11, Me.BTextEditPopisPrudnica, "Popis", 390, 346, 260, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem12, Me.BLookUpEditXnoSchopnostPrudnice, "Stav", 710, 346, 240, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem29, Me.BCheckEditVyhovujeTlakSkuske, "Tlaková skúška", 150, 372, 150, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem30, Me.BTextEditSkusobnyTlak, "Skúšobný tlak", 390, 372, 260, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem31, Me.BTextEditPracovnyTlak, "Pracovný tlak", 710, 372, 240, 20)
        'GroupPrislusenstvoPU1
        Me.PolozkaLayoutu(Me.LayoutControlItem32, Me.BLookUpEditCelistvost, "Celistvosť", 180, 320, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem33, Me.BLookUpEditPohybKonstrukcia, "Pohyblivá konštrukcia", 180, 346, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem34, Me.BLookUpEditOznacenieUnik, "Označenie únikových ciest", 180, 372, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem35, Me.BLookUpEditOznacenie, "Označenie", 180, 398, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem36, Me.BLookUpEditStitok, "Štítok", 180, 424, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem37, Me.BLookUpEditSignalizacia, "Signalizácia", 180, 450, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem38, Me.BLookUpEditDodavkaEnergie, "Dodávka energie", 180, 476, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem39, Me.BLookUpEditSeparacneZar, "Separačné zariadenie", 670, 320, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem40, Me.BLookUpEditSpustMech, "Spúšťací mechanizmus", 670, 346, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem41, Me.BLookUpEditBezpMechanizmus, "Bezpečnostný mechanizmus", 670, 372, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem42, Me.BLookUpEditKoordinator, "Koordinátor", 670, 398, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem43, Me.BLookUpEditOvladacieZar, "Ovládacie zariadenie", 670, 424, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem44, Me.BLookUpEditZatvorZar, "Zatváracie zariadenie", 670, 450, 250, 20)
        'GroupPrislusenstvoPU2
        Me.PolozkaLayoutu(Me.LayoutControlItem52, Me.BLookUpEditZavesy, "Závesy", 180, 320, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem59, Me.BLookUpEditZamok, "Zámok", 180, 346, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem60, Me.BLookUpEditZastrc, "Zástrč", 180, 372, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem61, Me.BLookUpEditKlucka, "Kľučka", 180, 398, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem62, Me.BLookUpEditTesnenia, "Tesnenia", 180, 424, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem63, Me.BLookUpEditNapenPaska, "Napeňovacia páska", 670, 320, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem64, Me.BLookUpEditPovrchUprava, "Povrchová úprava", 670, 346, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem65, Me.BLookUpEditSamozatvarac, "Samozatvárač", 670, 372, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem66, Me.BLookUpEditKoordinator2, "Koordinátor", 670, 398, 250, 20)
        Me.PolozkaLayoutu(Me.LayoutControlItem67, Me.BLookUpEditPosuvneCasti, "Posuvné časti", 670, 424, 250, 20)
        'LayoutControlGroupReviznaSprava
        'LayoutControlGroupFakturacia
        'LayoutControlGroupVykonyPrac
        'LayoutControlGroupNedostatky
        Me.PolozkaLayoutu(Me.LayoutControlItemNedostatky, Me.UPanelGridNedostatky, "", 10, 552, 960, 220)
        'LayoutControlGroup10
        Me.PolozkaLayoutu(Me.LayoutControlItem77, Me.UPanelGridMeranie1, "", 10, 552, 960, 220)
        'LayoutControlGroupMeraniaRozvadzaca
        Me.PolozkaLayoutu(Me.LayoutControlItem78, Me.UPanelGridMeranieRozvadzac, "", 10, 552, 960, 220)
        'LayoutControlGroup11
        Me.PolozkaLayoutu(Me.LayoutControlItem75, Me.UPanelGridKontrola1, "", 10, 552, 960, 220)
        'LayoutControlGroup4
        Me.PolozkaLayoutu(Me.LayoutControlItem80, Me.UPanelGridPolozkyZariadenia1, "", 10, 552, 960, 220)
        'LayoutControlGroupVykazPrac
        Me.PolozkaLayoutu(Me.LayoutControlItem69, Me.UPanelGridPraca1, "", 10, 552, 960, 220)
        'LayoutControlGroup6
        Me.PolozkaLayoutu(Me.LayoutControlItem17, Me.UPanelGridFile, "", 10, 552, 960, 220)
        'LayoutControlGroup7
        Me.PolozkaLayoutu(Me.LayoutControlItem18, Me.UPanelGridObrazky, "", 10, 552, 960, 220)
        'LayoutControlGroup8
        Me.PolozkaLayoutu(Me.LayoutControlItem19, Me.RtFpanelPoznamka, "", 10, 552, 960, 220)
        ' the groups
        Me.LCOznaceniePrehliadky.Text = "Označenie prehliadky"
        Me.LCOznaceniePrehliadky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCPlanovanyTermin, Me.LCZodpovedny, Me.LayoutControlItemDruhPrehliadky, Me.LayoutControlItemVykonavatel, Me.LayoutControlItem71, Me.LayoutControlItem1, Me.LayoutControlItem13, Me.LayoutControlItem73})
        Me.GroupTypPrehliadky.Text = "Typ prehliadky"
        Me.GroupTypPrehliadky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem72, Me.LayoutControlItem68})
        Me.LayoutControlGroup2.Text = "Vykonanie prehliadky"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LCDatumPrehliadky, Me.LCCisloRevSpravy, Me.LCVykonal, Me.LCPritomny, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem76, Me.LayoutControlItem6, Me.LayoutControlItem70})
        Me.LayoutControlGroup3.Text = "Odstránenie nedostatkov"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItem15})
        Me.GroupHydrantVysledok.Text = "Hydrant"
        Me.GroupHydrantVysledok.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28})
        Me.GroupHadicaVysledok.Text = "Hadica a prúdnica"
        Me.GroupHadicaVysledok.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31})
        Me.GroupPrislusenstvoPU1.Text = "Požiarny uzáver"
        Me.GroupPrislusenstvoPU1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44})
        Me.GroupPrislusenstvoPU2.Text = "Príslušenstvo uzáveru"
        Me.GroupPrislusenstvoPU2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem52, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.LayoutControlItem61, Me.LayoutControlItem62, Me.LayoutControlItem63, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.LayoutControlItem66, Me.LayoutControlItem67})
        Me.LayoutControlGroupReviznaSprava.Text = "Revízna správa"
        Me.LayoutControlGroupFakturacia.Text = "Fakturácia"
        Me.LayoutControlGroupVykonyPrac.Text = "Výkony prác"
        Me.LayoutControlGroupNedostatky.Text = "Nedostatky"
        Me.LayoutControlGroupNedostatky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNedostatky})
        Me.LayoutControlGroup10.Text = "Merania"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem77})
        Me.LayoutControlGroupMeraniaRozvadzaca.Text = "Merania rozvádzača"
        Me.LayoutControlGroupMeraniaRozvadzaca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem78})
        Me.LayoutControlGroup11.Text = "Kontroly"
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem75})
        Me.LayoutControlGroup4.Text = "Položky zariadenia"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem80})
        Me.LayoutControlGroupVykazPrac.Text = "Výkaz prác"
        Me.LayoutControlGroupVykazPrac.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem69})
        Me.LayoutControlGroup6.Text = "Prílohy"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
        Me.LayoutControlGroup7.Text = "Obrázky"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup8.Text = "Poznámka"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19})
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.LayoutGroup() {Me.LayoutControlGroup3, Me.GroupHydrantVysledok, Me.GroupHadicaVysledok, Me.GroupPrislusenstvoPU1, Me.GroupPrislusenstvoPU2, Me.LayoutControlGroupReviznaSprava, Me.LayoutControlGroupFakturacia, Me.LayoutControlGroupVykonyPrac})
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.LayoutGroup() {Me.LayoutControlGroupNedostatky, Me.LayoutControlGroup10, Me.LayoutControlGroupMeraniaRozvadzaca, Me.LayoutControlGroup11, Me.LayoutControlGroup4, Me.LayoutControlGroupVykazPrac, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCOznaceniePrehliadky, Me.GroupTypPrehliadky, Me.LayoutControlGroup2, Me.TabbedControlGroup2, Me.TabbedControlGroup1})
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Text = "BLayoutControl1"
        'EditPrehliadka
        Me.ClientSize = New System.Drawing.Size(1000, 892)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Name = "EditPrehliadka"
        Me.Text = "Prehliadka"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>Puts a control on BLayoutControl1 at the given place and joins it to its layout item.</summary>
    Private Sub PolozkaLayoutu(item As DevExpress.XtraLayout.LayoutControlItem, ctrl As System.Windows.Forms.Control, text As String, x As Integer, y As Integer, w As Integer, h As Integer)
        ctrl.SetBounds(x, y, w, h)
        Me.BLayoutControl1.Controls.Add(ctrl)
        item.Control = ctrl
        item.Text = text
        ' An empty caption hides the item's text, so check boxes and grids get no label column.
        item.TextVisible = text <> ""
    End Sub

    ' The report, billing and work panels are added to their tab pages by the code (CreateLayoutItemRS,
    ' CreateLayoutItem, CreateLayoutItemVykonyPrac) without a place; they fill the result tab area.
    Private Sub BLayoutControl1_ControlAdded(sender As Object, e As System.Windows.Forms.ControlEventArgs) Handles BLayoutControl1.ControlAdded
        ' Fires for every control added, including those PolozkaLayoutu adds; only the three
        ' panels move, to the top (320) shared by the result tab rows.
        If e.Control Is panelReviznaSprava OrElse e.Control Is panelFakturacia OrElse (panelVykonyPrac IsNot Nothing AndAlso e.Control Is panelVykonyPrac) Then
            e.Control.SetBounds(10, 320, 960, 182)
        End If
    End Sub
End Class
End Namespace
