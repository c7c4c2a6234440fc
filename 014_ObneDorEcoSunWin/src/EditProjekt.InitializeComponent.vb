' Written for the build (014 r6edit): the designer files of EditProjekt declare these fields only and no InitializeComponent;
' this creates each declared control in the plainest working form and places it in the layout the field names imply.
Partial Class EditProjekt

    Private Sub InitializeComponent()
        Me.LayoutControlAktivita = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlAktivita.Name = "LayoutControlAktivita"
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.BLookUpPodkategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpPodkategoria.Name = "BLookUpPodkategoria"
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.UPanelUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelUlohy.Name = "UPanelUlohy"
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.BLookUpKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria.Name = "BLookUpKategoria"
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.BDateEditDatumVytvorenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVytvorenia.Name = "BDateEditDatumVytvorenia"
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpVytvoril.Name = "BLookUpVytvoril"
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.BDateEditTerminDokoncenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditTerminDokoncenia.Name = "BDateEditTerminDokoncenia"
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.BCalcEditVynosy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVynosy.Name = "BCalcEditVynosy"
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.GroupProjekt = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupProjekt.Name = "GroupProjekt"
        Me.BCalcEditPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercenta.Name = "BCalcEditPercenta"
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.BCheckDokonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckDokonceny.Name = "BCheckDokonceny"
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.BLookUpUctStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpUctStav.Name = "BLookUpUctStav"
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.BTextEditPopis2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis2.Name = "BTextEditPopis2"
        Me.LayoutControlItemPopis2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis2.Name = "LayoutControlItemPopis2"
        Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria2.Name = "BLookUpKategoria2"
        Me.LayoutControlItemKategoria2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKategoria2.Name = "LayoutControlItemKategoria2"
        Me.BGridLookUpPartner = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpPartner.Name = "BGridLookUpPartner"
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1.Name = "GridView1"
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.UPanelGridProjekt1 = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.UPanelGridProjekt1.Name = "UPanelGridProjekt1"
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.UPanelGridZariadenie1 = New uPanelGridSuvisiaceZariadenia()
        Me.UPanelGridZariadenie1.Name = "UPanelGridZariadenie1"
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.BGridLookUpEditNadProjekt = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditNadProjekt.Name = "BGridLookUpEditNadProjekt"
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2.Name = "GridView2"
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.BGridLookUpEditPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditPrevadzka.Name = "BGridLookUpEditPrevadzka"
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView3.Name = "GridView3"
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.BLookUpEditXno1 = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXno1.Name = "BLookUpEditXno1"
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.BCalcEditVynosyPlan = New Fw.Win.bCalcEdit()
        Me.BCalcEditVynosyPlan.Name = "BCalcEditVynosyPlan"
        Me.LayoutControlItem26 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.BGridLookUpEditZariadenie = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditZariadenie.Name = "BGridLookUpEditZariadenie"
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView4.Name = "GridView4"
        Me.LayoutControlItem19 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.ImageComboBoxEditTyp = New Fw.Win.bImageComboBoxEdit()
        Me.ImageComboBoxEditTyp.Name = "ImageComboBoxEditTyp"
        Me.LayoutControlItemTyp = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.barButtonSendMessage = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonSendMessage.Name = "barButtonSendMessage"
        Me.RtFpanelPoznamka = New Fw.Win.RTFpanel()
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.LayoutControlItem16 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.UPanelPrilohy = New uPanelGridFileEcoSun()
        Me.UPanelPrilohy.Name = "UPanelPrilohy"
        Me.BCalcEditNaklady = New Fw.Win.bCalcEdit()
        Me.BCalcEditNaklady.Name = "BCalcEditNaklady"
        Me.BCalcEditNakladyPlan = New Fw.Win.bCalcEdit()
        Me.BCalcEditNakladyPlan.Name = "BCalcEditNakladyPlan"
        Me.LayoutControlItem29 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem28 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.UPanelGridZasahy = New Fw.Win.uPanelGrid()
        Me.UPanelGridZasahy.Name = "UPanelGridZasahy"
        Me.GroupZasahy = New Fw.Win.bLayoutControlGroup()
        Me.GroupZasahy.Name = "GroupZasahy"
        Me.UPanelGridUcastnici = New Fw.Win.uPanelGrid()
        Me.UPanelGridUcastnici.Name = "UPanelGridUcastnici"
        Me.GroupUcastnici = New Fw.Win.bLayoutControlGroup()
        Me.GroupUcastnici.Name = "GroupUcastnici"
        Me.LayoutControlItem30 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem31 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.BTextEditMiesto = New Fw.Win.bTextEdit()
        Me.BTextEditMiesto.Name = "BTextEditMiesto"
        Me.LayoutControlItemMiesto = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMiesto.Name = "LayoutControlItemMiesto"
        Me.BTextEditTag1 = New Fw.Win.bTextEdit()
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.LayoutControlItem17 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.BDateEditDatumVKzaciatok = New Fw.Win.bDateEdit()
        Me.BDateEditDatumVKzaciatok.Name = "BDateEditDatumVKzaciatok"
        Me.LayoutControlGroupVyberoveKonanie = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupVyberoveKonanie.Name = "LayoutControlGroupVyberoveKonanie"
        Me.LayoutControlItem32 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.BDateEditDatumDodania = New Fw.Win.bDateEdit()
        Me.BDateEditDatumDodania.Name = "BDateEditDatumDodania"
        Me.BDateEditdatumPoziadavky = New Fw.Win.bDateEdit()
        Me.BDateEditdatumPoziadavky.Name = "BDateEditdatumPoziadavky"
        Me.BDateEditDatumVKkoniec = New Fw.Win.bDateEdit()
        Me.BDateEditDatumVKkoniec.Name = "BDateEditDatumVKkoniec"
        Me.LayoutControlItem33 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem35 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem36 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.BCalcEditVypovednaLehota = New Fw.Win.bCalcEdit()
        Me.BCalcEditVypovednaLehota.Name = "BCalcEditVypovednaLehota"
        Me.BCalcEditSplatnostFa = New Fw.Win.bCalcEdit()
        Me.BCalcEditSplatnostFa.Name = "BCalcEditSplatnostFa"
        Me.LayoutControlItem37 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem38 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.BDateEditdatumZmlKoniec = New Fw.Win.bDateEdit()
        Me.BDateEditdatumZmlKoniec.Name = "BDateEditdatumZmlKoniec"
        Me.BDateEditDatumZmlZaciatok = New Fw.Win.bDateEdit()
        Me.BDateEditDatumZmlZaciatok.Name = "BDateEditDatumZmlZaciatok"
        Me.LayoutControlItem39 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem40 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.BLookUpEditVitaz1 = New Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditVitaz1.Name = "BLookUpEditVitaz1"
        Me.LayoutControlItem41 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlGroupKlienti = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupKlienti.Name = "LayoutControlGroupKlienti"
        Me.LayoutControlGroupSuvisiacaPosta = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupSuvisiacaPosta.Name = "LayoutControlGroupSuvisiacaPosta"
        Me.UPanelGridPosta1 = New uPanelGridPosta()
        Me.UPanelGridPosta1.Name = "UPanelGridPosta1"
        Me.LayoutControlItem42 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlGroupCislaKonani = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupCislaKonani.Name = "LayoutControlGroupCislaKonani"
        Me.LayoutControlItem45 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.BSimpleButtonVyctSpisu = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonVyctSpisu.Name = "BSimpleButtonVyctSpisu"
        Me.LayoutControlItemVyuctSpisu = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyuctSpisu.Name = "LayoutControlItemVyuctSpisu"
        Me.BDateEditUzavrete = New Fw.Win.bDateEdit()
        Me.BDateEditUzavrete.Name = "BDateEditUzavrete"
        Me.BDateEditOtvorene = New Fw.Win.bDateEdit()
        Me.BDateEditOtvorene.Name = "BDateEditOtvorene"
        Me.LayoutControlItem46 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem47 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLookUpPodPodkategoria = New Fw.Win.bLookUpEdit()
        Me.BLookUpPodPodkategoria.Name = "BLookUpPodPodkategoria"
        Me.LayoutControlItemPodPodKategoria = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPodPodKategoria.Name = "LayoutControlItemPodPodKategoria"
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.LayoutControlGroupDetSpis = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupDetSpis.Name = "LayoutControlGroupDetSpis"
        Me.BTextEditArchivcislo = New Fw.Win.bTextEdit()
        Me.BTextEditArchivcislo.Name = "BTextEditArchivcislo"
        Me.BGridLookUpEditXnoPostupSubj = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXnoPostupSubj.Name = "BGridLookUpEditXnoPostupSubj"
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView5.Name = "GridView5"
        Me.BDateEditArchivDna = New Fw.Win.bDateEdit()
        Me.BDateEditArchivDna.Name = "BDateEditArchivDna"
        Me.BDateEditPostupDatum = New Fw.Win.bDateEdit()
        Me.BDateEditPostupDatum.Name = "BDateEditPostupDatum"
        Me.BLookUpEditTypArchivTyp = New Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTypArchivTyp.Name = "BLookUpEditTypArchivTyp"
        Me.LayoutControlItem49 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem52 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayArchivCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayArchivCislo.Name = "LayArchivCislo"
        Me.LayoutControlItem50 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem51 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.ContainerSubjektovSpisu1 = New ObneDor.EcoSun.Win.ContainerSubjektovSpisu()
        Me.ContainerSubjektovSpisu1.Name = "ContainerSubjektovSpisu1"
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.BLookUpEditXpcUmiestnenie = New Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUmiestnenie.Name = "BLookUpEditXpcUmiestnenie"
        Me.LayoutControlItem44 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.BDateEditCasPrichodu = New Fw.Win.bDateEdit()
        Me.BDateEditCasPrichodu.Name = "BDateEditCasPrichodu"
        Me.LayoutControlItem43 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.BTextEditICO = New Fw.Win.bTextEdit()
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.LayoutControlItem53 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.UPanelGridUlohaDennik1 = New ObneDor.EcoSun.Win.uPanelGridUlohaDennik()
        Me.UPanelGridUlohaDennik1.Name = "UPanelGridUlohaDennik1"
        Me.LayoutControlGroupDennik = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupDennik.Name = "LayoutControlGroupDennik"
        Me.LayoutControlItem55 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.BDateEditDatumFaktura = New Fw.Win.bDateEdit()
        Me.BDateEditDatumFaktura.Name = "BDateEditDatumFaktura"
        Me.LayoutControlItem57 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem56 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.BDateEditDatumZalohovaFaktura = New Fw.Win.bDateEdit()
        Me.BDateEditDatumZalohovaFaktura.Name = "BDateEditDatumZalohovaFaktura"
        Me.LayoutControlItem59 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem58 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.BCalcEditDlzkaSpotu = New Fw.Win.bCalcEdit()
        Me.BCalcEditDlzkaSpotu.Name = "BCalcEditDlzkaSpotu"
        Me.LayoutControlItem61 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem60 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.BTextEditFakturacnyText = New Fw.Win.bTextEdit()
        Me.BTextEditFakturacnyText.Name = "BTextEditFakturacnyText"
        Me.LayoutControlItem63 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem62 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.BCheckEditBarter = New Fw.Win.bCheckEdit()
        Me.BCheckEditBarter.Name = "BCheckEditBarter"
        Me.LayoutControlItem64 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.BCheckEditCynobex = New Fw.Win.bCheckEdit()
        Me.BCheckEditCynobex.Name = "BCheckEditCynobex"
        Me.LayoutControlItem65 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.BCheckEditMedialnaPodpora = New Fw.Win.bCheckEdit()
        Me.BCheckEditMedialnaPodpora.Name = "BCheckEditMedialnaPodpora"
        Me.LayoutControlItem66 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.BTextEditNazovSpotu = New Fw.Win.bTextEdit()
        Me.BTextEditNazovSpotu.Name = "BTextEditNazovSpotu"
        Me.LayoutControlItem70 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem69 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlGroupKampan = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupKampan.Name = "LayoutControlGroupKampan"
        Me.LayoutControlGroupMiestoVysielania = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupMiestoVysielania.Name = "LayoutControlGroupMiestoVysielania"
        Me.BTextEditCisloFaktury = New Fw.Win.bTextEdit()
        Me.BTextEditCisloFaktury.Name = "BTextEditCisloFaktury"
        Me.LayoutControlItem68 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem67 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.BCheckEditVygenerovanaUloha = New Fw.Win.bCheckEdit()
        Me.BCheckEditVygenerovanaUloha.Name = "BCheckEditVygenerovanaUloha"
        Me.LayoutVygenerovanaUloha = New Fw.Win.bLayoutControlItem()
        Me.LayoutVygenerovanaUloha.Name = "LayoutVygenerovanaUloha"
        Me.UPanelListViewMiestoVysielania = New ObneDor.EcoSun.Win.uPanelListViewMiestoVysielania()
        Me.UPanelListViewMiestoVysielania.Name = "UPanelListViewMiestoVysielania"
        Me.LayoutControlItem71 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.BCalcEditCiastkovaSumaBezDPH = New Fw.Win.bCalcEdit()
        Me.BCalcEditCiastkovaSumaBezDPH.Name = "BCalcEditCiastkovaSumaBezDPH"
        Me.LayoutControlItem73 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem72 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.BCheckEditViacnasobnaFakturacia = New Fw.Win.bCheckEdit()
        Me.BCheckEditViacnasobnaFakturacia.Name = "BCheckEditViacnasobnaFakturacia"
        Me.LayoutControlItem75 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem74 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlGroup5 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.UPanelGridPraca = New uPanelGridPraca()
        Me.UPanelGridPraca.Name = "UPanelGridPraca"
        Me.LayoutControlItem76 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.BEnumGridLookUpEditCinnostGrafika = New Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCinnostGrafika.Name = "BEnumGridLookUpEditCinnostGrafika"
        Me.LayoutControlItem78 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem77 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.BCheckEditNeuhradzatFakturu = New Fw.Win.bCheckEdit()
        Me.BCheckEditNeuhradzatFakturu.Name = "BCheckEditNeuhradzatFakturu"
        Me.LayoutNeuhradzatFakturu = New Fw.Win.bLayoutControlItem()
        Me.LayoutNeuhradzatFakturu.Name = "LayoutNeuhradzatFakturu"
        Me.BLookUpSchvalovatel = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpSchvalovatel.Name = "BLookUpSchvalovatel"
        Me.LayoutControlItemSchvalovatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSchvalovatel.Name = "LayoutControlItemSchvalovatel"
        Me.BLookUpZiskal = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZiskal.Name = "BLookUpZiskal"
        Me.LayoutControlItem79 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.BarButtonItemTicket = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTicket.Name = "BarButtonItemTicket"
        Me.BTextEditRozmer = New Fw.Win.bTextEdit()
        Me.BTextEditRozmer.Name = "BTextEditRozmer"
        Me.LayoutControlItemRozmer = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRozmer.Name = "LayoutControlItemRozmer"
        Me.BTextEditFarebnost = New Fw.Win.bTextEdit()
        Me.BTextEditFarebnost.Name = "BTextEditFarebnost"
        Me.LayoutControlItemFarebnost = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFarebnost.Name = "LayoutControlItemFarebnost"
        Me.BCalcEditMnozstvo = New Fw.Win.bCalcEdit()
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.LayoutControlItemMnozstvo = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMnozstvo.Name = "LayoutControlItemMnozstvo"
        Me.BEnumGridLookUpEditPovrchovaUprava = New Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPovrchovaUprava.Name = "BEnumGridLookUpEditPovrchovaUprava"
        Me.LayoutControlItemPovrchovaUprava = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPovrchovaUprava.Name = "LayoutControlItemPovrchovaUprava"
        Me.BEnumGridLookUpEditMaterial = New Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditMaterial.Name = "BEnumGridLookUpEditMaterial"
        Me.LayoutControlItemMaterial = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMaterial.Name = "LayoutControlItemMaterial"
        Me.LayoutControlGroupDefiniciaZakazkyPreTlac = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupDefiniciaZakazkyPreTlac.Name = "LayoutControlGroupDefiniciaZakazkyPreTlac"
        Me.BTextEditVazba = New Fw.Win.bTextEdit()
        Me.BTextEditVazba.Name = "BTextEditVazba"
        Me.LayoutControlItemVazba = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVazba.Name = "LayoutControlItemVazba"
        Me.BTextEditDalsieSpracovanie = New Fw.Win.bTextEdit()
        Me.BTextEditDalsieSpracovanie.Name = "BTextEditDalsieSpracovanie"
        Me.LayoutControlItemDalsieSpracovanie = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDalsieSpracovanie.Name = "LayoutControlItemDalsieSpracovanie"
        Me.BCalcEditHrubka = New Fw.Win.bCalcEdit()
        Me.BCalcEditHrubka.Name = "BCalcEditHrubka"
        Me.LayoutControlItemHrubka = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHrubka.Name = "LayoutControlItemHrubka"
        Me.BCalcEditSirkaRole = New Fw.Win.bCalcEdit()
        Me.BCalcEditSirkaRole.Name = "BCalcEditSirkaRole"
        Me.LayoutControlItemSirkaRole = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSirkaRole.Name = "LayoutControlItemSirkaRole"
        Me.BCalcEditBalenie = New Fw.Win.bCalcEdit()
        Me.BCalcEditBalenie.Name = "BCalcEditBalenie"
        Me.LayoutControlItemBalenie = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemBalenie.Name = "LayoutControlItemBalenie"
        Me.BTextEditCisloFarby = New Fw.Win.bTextEdit()
        Me.BTextEditCisloFarby.Name = "BTextEditCisloFarby"
        Me.LayoutControlItemCisloFarby = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisloFarby.Name = "LayoutControlItemCisloFarby"
        Me.BTextEditCasTrasa = New Fw.Win.bTextEdit()
        Me.BTextEditCasTrasa.Name = "BTextEditCasTrasa"
        Me.LayoutControlItemCasTrasa = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCasTrasa.Name = "LayoutControlItemCasTrasa"
        Me.BTextEditTrasa = New Fw.Win.bTextEdit()
        Me.BTextEditTrasa.Name = "BTextEditTrasa"
        Me.LayoutControlItemTrasa = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTrasa.Name = "LayoutControlItemTrasa"
        Me.BCheckEditSablona = New Fw.Win.bCheckEdit()
        Me.BCheckEditSablona.Name = "BCheckEditSablona"
        Me.LayoutControlItemSablona = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSablona.Name = "LayoutControlItemSablona"
        Me.BLookUpPodPodkategoria2 = New Fw.Win.bLookUpEdit()
        Me.BLookUpPodPodkategoria2.Name = "BLookUpPodPodkategoria2"
        Me.LayoutControlItemPodPodKategoria2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPodPodKategoria2.Name = "LayoutControlItemPodPodKategoria2"
        Me.EmptySpaceItem4 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.BEnumGridLookUpEditTypReklamacie = New Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditTypReklamacie.Name = "BEnumGridLookUpEditTypReklamacie"
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView7.Name = "GridView7"
        Me.LayoutControlItemTypReklamacie = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypReklamacie.Name = "LayoutControlItemTypReklamacie"
        Me.BLookUpEditXnoOddelenie = New Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoOddelenie.Name = "BLookUpEditXnoOddelenie"
        Me.LayoutControlItemOddelenie = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOddelenie.Name = "LayoutControlItemOddelenie"
        Me.BCheckEditAkceptovat = New Fw.Win.bCheckEdit()
        Me.BCheckEditAkceptovat.Name = "BCheckEditAkceptovat"
        Me.BCalcEditPocetReklamovanychKusov = New Fw.Win.bCalcEdit()
        Me.BCalcEditPocetReklamovanychKusov.Name = "BCalcEditPocetReklamovanychKusov"
        Me.BTextEditArtikel = New Fw.Win.bTextEdit()
        Me.BTextEditArtikel.Name = "BTextEditArtikel"
        Me.LayoutControlGroupReklamacia = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupReklamacia.Name = "LayoutControlGroupReklamacia"
        Me.LayoutControlItem81 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem82 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlGroupNaklady = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupNaklady.Name = "LayoutControlGroupNaklady"
        Me.LayoutControlGroupChyby = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupChyby.Name = "LayoutControlGroupChyby"
        Me.LayoutControlGroupNakladyDodavatel = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupNakladyDodavatel.Name = "LayoutControlGroupNakladyDodavatel"
        Me.BSimpleButtonPredpis = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonPredpis.Name = "BSimpleButtonPredpis"
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.BCalcEditNakladyOASIS = New Fw.Win.bCalcEdit()
        Me.BCalcEditNakladyOASIS.Name = "BCalcEditNakladyOASIS"
        Me.BCalcEditNakladyMzdove = New Fw.Win.bCalcEdit()
        Me.BCalcEditNakladyMzdove.Name = "BCalcEditNakladyMzdove"
        Me.LayoutControlItem22 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem48 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.BCalcEditNakladyZisk = New Fw.Win.bCalcEdit()
        Me.BCalcEditNakladyZisk.Name = "BCalcEditNakladyZisk"
        Me.LayoutControlItem80 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.BLookUpEditXpcZdrojKontaktu = New Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcZdrojKontaktu.Name = "BLookUpEditXpcZdrojKontaktu"
        Me.BLookUpEditXpcKategoriaZariadenia = New Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcKategoriaZariadenia.Name = "BLookUpEditXpcKategoriaZariadenia"
        Me.LayoutControlItem83 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem85 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.BarButtonItemPriraditTicket = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriraditTicket.Name = "BarButtonItemPriraditTicket"
        Me.BCalcEditNakladyOstatne2 = New Fw.Win.bCalcEdit()
        Me.BCalcEditNakladyOstatne2.Name = "BCalcEditNakladyOstatne2"
        Me.LayoutControlItemOstatne2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOstatne2.Name = "LayoutControlItemOstatne2"
        Me.BDateEditDatumZmlParafa = New Fw.Win.bDateEdit()
        Me.BDateEditDatumZmlParafa.Name = "BDateEditDatumZmlParafa"
        Me.LayoutControlItemZmlDatParafa = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZmlDatParafa.Name = "LayoutControlItemZmlDatParafa"
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.BCalcEditVyskaUspory = New Fw.Win.bCalcEdit()
        Me.BCalcEditVyskaUspory.Name = "BCalcEditVyskaUspory"
        Me.BGridLookUpPartner.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditNadProjekt.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditPrevadzka.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditZariadenie.Properties.PopupView = Me.GridView4
        Me.BGridLookUpEditXnoPostupSubj.Properties.PopupView = Me.GridView5
        Me.LayoutControlAktivita.Root = Me.LayoutControlGroup1
        Me.LayoutControlAktivita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditCislo)
        Me.LayoutControlItem1.Text = "BTextEditCislo"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem1)
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditPopis)
        Me.LayoutControlItemPopis.Text = "BTextEditPopis"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemPopis)
        Me.LayoutControlItem4.Control = Me.BLookUpPodkategoria
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpPodkategoria)
        Me.LayoutControlItem4.Text = "BLookUpPodkategoria"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem4)
        Me.LayoutControlItem5.Control = Me.UPanelUlohy
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelUlohy)
        Me.LayoutControlItem5.Text = "UPanelUlohy"
        Me.LayoutControlGroup2.AddItem(Me.LayoutControlItem5)
        Me.LayoutControlItem3.Control = Me.BLookUpKategoria
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpKategoria)
        Me.LayoutControlItem3.Text = "BLookUpKategoria"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem3)
        Me.LayoutControlItem8.Control = Me.BDateEditDatumVytvorenia
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumVytvorenia)
        Me.LayoutControlItem8.Text = "BDateEditDatumVytvorenia"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem8)
        Me.LayoutControlItem9.Control = Me.BLookUpVytvoril
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpVytvoril)
        Me.LayoutControlItem9.Text = "BLookUpVytvoril"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem9)
        Me.LayoutControlItem10.Control = Me.BLookUpZodpovedny
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpZodpovedny)
        Me.LayoutControlItem10.Text = "BLookUpZodpovedny"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem10)
        Me.LayoutControlItem11.Control = Me.BDateEditTerminDokoncenia
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditTerminDokoncenia)
        Me.LayoutControlItem11.Text = "BDateEditTerminDokoncenia"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem11)
        Me.LayoutControlItem12.Control = Me.BLookUpStav
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpStav)
        Me.LayoutControlItem12.Text = "BLookUpStav"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem12)
        Me.LayoutControlItem15.Control = Me.BCalcEditVynosy
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditVynosy)
        Me.LayoutControlItem15.Text = "BCalcEditVynosy"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem15)
        Me.LayoutControlItem14.Control = Me.BCalcEditPercenta
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditPercenta)
        Me.LayoutControlItem14.Text = "BCalcEditPercenta"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem14)
        Me.LayoutControlItem18.Control = Me.BCheckDokonceny
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckDokonceny)
        Me.LayoutControlItem18.Text = "BCheckDokonceny"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem18)
        Me.LayoutControlItem21.Control = Me.BLookUpUctStav
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpUctStav)
        Me.LayoutControlItem21.Text = "BLookUpUctStav"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem21)
        Me.LayoutControlItemPopis2.Control = Me.BTextEditPopis2
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditPopis2)
        Me.LayoutControlItemPopis2.Text = "BTextEditPopis2"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemPopis2)
        Me.LayoutControlItemKategoria2.Control = Me.BLookUpKategoria2
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpKategoria2)
        Me.LayoutControlItemKategoria2.Text = "BLookUpKategoria2"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemKategoria2)
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditOrganizacia
        Me.LayoutControlAktivita.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.LayoutControlItemOrganizacia.Text = "BGridLookUpEditOrganizacia"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemOrganizacia)
        Me.LayoutControlItem20.Control = Me.BGridLookUpPartner
        Me.LayoutControlAktivita.Controls.Add(Me.BGridLookUpPartner)
        Me.LayoutControlItem20.Text = "BGridLookUpPartner"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem20)
        Me.LayoutControlItem6.Control = Me.UPanelGridProjekt1
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridProjekt1)
        Me.LayoutControlItem6.Text = "UPanelGridProjekt1"
        Me.LayoutControlGroup7.AddItem(Me.LayoutControlItem6)
        Me.LayoutControlItem23.Control = Me.UPanelGridZariadenie1
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridZariadenie1)
        Me.LayoutControlItem23.Text = "UPanelGridZariadenie1"
        Me.LayoutControlGroup8.AddItem(Me.LayoutControlItem23)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem7)
        Me.LayoutControlItem24.Control = Me.ImageComboBoxEditPriorita
        Me.LayoutControlAktivita.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.LayoutControlItem24.Text = "ImageComboBoxEditPriorita"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem24)
        Me.LayoutControlItem13.Control = Me.BGridLookUpEditNadProjekt
        Me.LayoutControlAktivita.Controls.Add(Me.BGridLookUpEditNadProjekt)
        Me.LayoutControlItem13.Text = "BGridLookUpEditNadProjekt"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem13)
        Me.LayoutControlItem25.Control = Me.BGridLookUpEditPrevadzka
        Me.LayoutControlAktivita.Controls.Add(Me.BGridLookUpEditPrevadzka)
        Me.LayoutControlItem25.Text = "BGridLookUpEditPrevadzka"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem25)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem1)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem2)
        Me.LayoutControlGroup1.AddItem(Me.SimpleSeparator1)
        Me.LayoutControlItem26.Control = Me.BLookUpEditXno1
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditXno1)
        Me.LayoutControlItem26.Text = "BLookUpEditXno1"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem26)
        Me.LayoutControlItem19.Control = Me.BCalcEditVynosyPlan
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditVynosyPlan)
        Me.LayoutControlItem19.Text = "BCalcEditVynosyPlan"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem19)
        Me.LayoutControlItemTyp.Control = Me.ImageComboBoxEditTyp
        Me.LayoutControlAktivita.Controls.Add(Me.ImageComboBoxEditTyp)
        Me.LayoutControlItemTyp.Text = "ImageComboBoxEditTyp"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemTyp)
        Me.LayoutControlItem16.Control = Me.BGridLookUpEditZariadenie
        Me.LayoutControlAktivita.Controls.Add(Me.BGridLookUpEditZariadenie)
        Me.LayoutControlItem16.Text = "BGridLookUpEditZariadenie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem16)
        Me.LayoutControlItem29.Control = Me.RtFpanelPoznamka
        Me.LayoutControlAktivita.Controls.Add(Me.RtFpanelPoznamka)
        Me.LayoutControlItem29.Text = "RtFpanelPoznamka"
        Me.GroupPodrobnosti.AddItem(Me.LayoutControlItem29)
        Me.LayoutControlItem28.Control = Me.UPanelPrilohy
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelPrilohy)
        Me.LayoutControlItem28.Text = "UPanelPrilohy"
        Me.LayoutControlGroup3.AddItem(Me.LayoutControlItem28)
        Me.LayoutControlItem30.Control = Me.BCalcEditNaklady
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditNaklady)
        Me.LayoutControlItem30.Text = "BCalcEditNaklady"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem30)
        Me.LayoutControlItem31.Control = Me.BCalcEditNakladyPlan
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditNakladyPlan)
        Me.LayoutControlItem31.Text = "BCalcEditNakladyPlan"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem31)
        Me.LayoutControlItemMiesto.Control = Me.BTextEditMiesto
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditMiesto)
        Me.LayoutControlItemMiesto.Text = "BTextEditMiesto"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemMiesto)
        Me.LayoutControlItem17.Control = Me.UPanelGridZasahy
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridZasahy)
        Me.LayoutControlItem17.Text = "UPanelGridZasahy"
        Me.GroupUcastnici.AddItem(Me.LayoutControlItem17)
        Me.LayoutControlItem32.Control = Me.UPanelGridUcastnici
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridUcastnici)
        Me.LayoutControlItem32.Text = "UPanelGridUcastnici"
        Me.LayoutControlGroupVyberoveKonanie.AddItem(Me.LayoutControlItem32)
        Me.LayoutControlItem33.Control = Me.BTextEditTag1
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditTag1)
        Me.LayoutControlItem33.Text = "BTextEditTag1"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem33)
        Me.LayoutControlItem35.Control = Me.BDateEditDatumVKzaciatok
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumVKzaciatok)
        Me.LayoutControlItem35.Text = "BDateEditDatumVKzaciatok"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem35)
        Me.LayoutControlItem36.Control = Me.BDateEditDatumDodania
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumDodania)
        Me.LayoutControlItem36.Text = "BDateEditDatumDodania"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem36)
        Me.LayoutControlItem37.Control = Me.BDateEditdatumPoziadavky
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditdatumPoziadavky)
        Me.LayoutControlItem37.Text = "BDateEditdatumPoziadavky"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem37)
        Me.LayoutControlItem38.Control = Me.BDateEditDatumVKkoniec
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumVKkoniec)
        Me.LayoutControlItem38.Text = "BDateEditDatumVKkoniec"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem38)
        Me.LayoutControlItem39.Control = Me.BCalcEditVypovednaLehota
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditVypovednaLehota)
        Me.LayoutControlItem39.Text = "BCalcEditVypovednaLehota"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem39)
        Me.LayoutControlItem40.Control = Me.BCalcEditSplatnostFa
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditSplatnostFa)
        Me.LayoutControlItem40.Text = "BCalcEditSplatnostFa"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem40)
        Me.LayoutControlItem41.Control = Me.BDateEditdatumZmlKoniec
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditdatumZmlKoniec)
        Me.LayoutControlItem41.Text = "BDateEditdatumZmlKoniec"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem41)
        Me.LayoutControlItem42.Control = Me.BDateEditDatumZmlZaciatok
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumZmlZaciatok)
        Me.LayoutControlItem42.Text = "BDateEditDatumZmlZaciatok"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem42)
        Me.LayoutControlItem45.Control = Me.BLookUpEditVitaz1
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditVitaz1)
        Me.LayoutControlItem45.Text = "BLookUpEditVitaz1"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem45)
        Me.LayoutControlItemVyuctSpisu.Control = Me.UPanelGridPosta1
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridPosta1)
        Me.LayoutControlItemVyuctSpisu.Text = "UPanelGridPosta1"
        Me.LayoutControlGroupCislaKonani.AddItem(Me.LayoutControlItemVyuctSpisu)
        Me.LayoutControlItem46.Control = Me.BSimpleButtonVyctSpisu
        Me.LayoutControlAktivita.Controls.Add(Me.BSimpleButtonVyctSpisu)
        Me.LayoutControlItem46.Text = "BSimpleButtonVyctSpisu"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem46)
        Me.LayoutControlItem47.Control = Me.BDateEditUzavrete
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditUzavrete)
        Me.LayoutControlItem47.Text = "BDateEditUzavrete"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem47)
        Me.LayoutControlItemPodPodKategoria.Control = Me.BLookUpPodPodkategoria
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpPodPodkategoria)
        Me.LayoutControlItemPodPodKategoria.Text = "BLookUpPodPodkategoria"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemPodPodKategoria)
        Me.LayoutControlItem49.Control = Me.BDateEditOtvorene
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditOtvorene)
        Me.LayoutControlItem49.Text = "BDateEditOtvorene"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem49)
        Me.LayoutControlItem52.Control = Me.BTextEditArchivcislo
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditArchivcislo)
        Me.LayoutControlItem52.Text = "BTextEditArchivcislo"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem52)
        Me.LayArchivCislo.Control = Me.BGridLookUpEditXnoPostupSubj
        Me.LayoutControlAktivita.Controls.Add(Me.BGridLookUpEditXnoPostupSubj)
        Me.LayArchivCislo.Text = "BGridLookUpEditXnoPostupSubj"
        Me.LayoutControlGroup1.AddItem(Me.LayArchivCislo)
        Me.LayoutControlItem50.Control = Me.BDateEditArchivDna
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditArchivDna)
        Me.LayoutControlItem50.Text = "BDateEditArchivDna"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem50)
        Me.LayoutControlItem51.Control = Me.BDateEditPostupDatum
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditPostupDatum)
        Me.LayoutControlItem51.Text = "BDateEditPostupDatum"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem51)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem3)
        Me.LayoutControlItem34.Control = Me.BLookUpEditTypArchivTyp
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditTypArchivTyp)
        Me.LayoutControlItem34.Text = "BLookUpEditTypArchivTyp"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem34)
        Me.LayoutControlItem44.Control = Me.ContainerSubjektovSpisu1
        Me.LayoutControlAktivita.Controls.Add(Me.ContainerSubjektovSpisu1)
        Me.LayoutControlItem44.Text = "ContainerSubjektovSpisu1"
        Me.LayoutControlGroupDetSpis.AddItem(Me.LayoutControlItem44)
        Me.LayoutControlItem43.Control = Me.BLookUpEditXpcUmiestnenie
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditXpcUmiestnenie)
        Me.LayoutControlItem43.Text = "BLookUpEditXpcUmiestnenie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem43)
        Me.LayoutControlItem53.Control = Me.BDateEditCasPrichodu
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditCasPrichodu)
        Me.LayoutControlItem53.Text = "BDateEditCasPrichodu"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem53)
        Me.LayoutControlItem55.Control = Me.BTextEditICO
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditICO)
        Me.LayoutControlItem55.Text = "BTextEditICO"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem55)
        Me.LayoutControlItem57.Control = Me.UPanelGridUlohaDennik1
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridUlohaDennik1)
        Me.LayoutControlItem57.Text = "UPanelGridUlohaDennik1"
        Me.LayoutControlGroupDennik.AddItem(Me.LayoutControlItem57)
        Me.LayoutControlItem56.Control = Me.BDateEditDatumFaktura
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumFaktura)
        Me.LayoutControlItem56.Text = "BDateEditDatumFaktura"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem56)
        Me.LayoutControlItem59.Control = Me.BDateEditDatumZalohovaFaktura
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumZalohovaFaktura)
        Me.LayoutControlItem59.Text = "BDateEditDatumZalohovaFaktura"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem59)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem58)
        Me.LayoutControlItem61.Control = Me.BCalcEditDlzkaSpotu
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditDlzkaSpotu)
        Me.LayoutControlItem61.Text = "BCalcEditDlzkaSpotu"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem61)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem60)
        Me.LayoutControlItem63.Control = Me.BTextEditFakturacnyText
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditFakturacnyText)
        Me.LayoutControlItem63.Text = "BTextEditFakturacnyText"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem63)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem62)
        Me.LayoutControlItem64.Control = Me.BCheckEditBarter
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditBarter)
        Me.LayoutControlItem64.Text = "BCheckEditBarter"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem64)
        Me.LayoutControlItem65.Control = Me.BCheckEditCynobex
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditCynobex)
        Me.LayoutControlItem65.Text = "BCheckEditCynobex"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem65)
        Me.LayoutControlItem66.Control = Me.BCheckEditMedialnaPodpora
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditMedialnaPodpora)
        Me.LayoutControlItem66.Text = "BCheckEditMedialnaPodpora"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem66)
        Me.LayoutControlItem70.Control = Me.BTextEditNazovSpotu
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditNazovSpotu)
        Me.LayoutControlItem70.Text = "BTextEditNazovSpotu"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem70)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem69)
        Me.LayoutControlItem68.Control = Me.BTextEditCisloFaktury
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditCisloFaktury)
        Me.LayoutControlItem68.Text = "BTextEditCisloFaktury"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem68)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem67)
        Me.LayoutVygenerovanaUloha.Control = Me.BCheckEditVygenerovanaUloha
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditVygenerovanaUloha)
        Me.LayoutVygenerovanaUloha.Text = "BCheckEditVygenerovanaUloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutVygenerovanaUloha)
        Me.LayoutControlItem71.Control = Me.UPanelListViewMiestoVysielania
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelListViewMiestoVysielania)
        Me.LayoutControlItem71.Text = "UPanelListViewMiestoVysielania"
        Me.LayoutControlGroupMiestoVysielania.AddItem(Me.LayoutControlItem71)
        Me.LayoutControlItem73.Control = Me.BCalcEditCiastkovaSumaBezDPH
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditCiastkovaSumaBezDPH)
        Me.LayoutControlItem73.Text = "BCalcEditCiastkovaSumaBezDPH"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem73)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem72)
        Me.LayoutControlItem75.Control = Me.BCheckEditViacnasobnaFakturacia
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditViacnasobnaFakturacia)
        Me.LayoutControlItem75.Text = "BCheckEditViacnasobnaFakturacia"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem75)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem74)
        Me.LayoutControlItem76.Control = Me.UPanelGridPraca
        Me.LayoutControlAktivita.Controls.Add(Me.UPanelGridPraca)
        Me.LayoutControlItem76.Text = "UPanelGridPraca"
        Me.LayoutControlGroup5.AddItem(Me.LayoutControlItem76)
        Me.LayoutControlItem78.Control = Me.BEnumGridLookUpEditCinnostGrafika
        Me.LayoutControlAktivita.Controls.Add(Me.BEnumGridLookUpEditCinnostGrafika)
        Me.LayoutControlItem78.Text = "BEnumGridLookUpEditCinnostGrafika"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem78)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem77)
        Me.LayoutNeuhradzatFakturu.Control = Me.BCheckEditNeuhradzatFakturu
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditNeuhradzatFakturu)
        Me.LayoutNeuhradzatFakturu.Text = "BCheckEditNeuhradzatFakturu"
        Me.LayoutControlGroup1.AddItem(Me.LayoutNeuhradzatFakturu)
        Me.LayoutControlItemSchvalovatel.Control = Me.BLookUpSchvalovatel
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpSchvalovatel)
        Me.LayoutControlItemSchvalovatel.Text = "BLookUpSchvalovatel"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemSchvalovatel)
        Me.LayoutControlItem79.Control = Me.BLookUpZiskal
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpZiskal)
        Me.LayoutControlItem79.Text = "BLookUpZiskal"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem79)
        Me.LayoutControlItemRozmer.Control = Me.BTextEditRozmer
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditRozmer)
        Me.LayoutControlItemRozmer.Text = "BTextEditRozmer"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemRozmer)
        Me.LayoutControlItemFarebnost.Control = Me.BTextEditFarebnost
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditFarebnost)
        Me.LayoutControlItemFarebnost.Text = "BTextEditFarebnost"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemFarebnost)
        Me.LayoutControlItemMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditMnozstvo)
        Me.LayoutControlItemMnozstvo.Text = "BCalcEditMnozstvo"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemMnozstvo)
        Me.LayoutControlItemPovrchovaUprava.Control = Me.BEnumGridLookUpEditPovrchovaUprava
        Me.LayoutControlAktivita.Controls.Add(Me.BEnumGridLookUpEditPovrchovaUprava)
        Me.LayoutControlItemPovrchovaUprava.Text = "BEnumGridLookUpEditPovrchovaUprava"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemPovrchovaUprava)
        Me.LayoutControlItemMaterial.Control = Me.BEnumGridLookUpEditMaterial
        Me.LayoutControlAktivita.Controls.Add(Me.BEnumGridLookUpEditMaterial)
        Me.LayoutControlItemMaterial.Text = "BEnumGridLookUpEditMaterial"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemMaterial)
        Me.LayoutControlItemVazba.Control = Me.BTextEditVazba
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditVazba)
        Me.LayoutControlItemVazba.Text = "BTextEditVazba"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemVazba)
        Me.LayoutControlItemDalsieSpracovanie.Control = Me.BTextEditDalsieSpracovanie
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditDalsieSpracovanie)
        Me.LayoutControlItemDalsieSpracovanie.Text = "BTextEditDalsieSpracovanie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemDalsieSpracovanie)
        Me.LayoutControlItemHrubka.Control = Me.BCalcEditHrubka
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditHrubka)
        Me.LayoutControlItemHrubka.Text = "BCalcEditHrubka"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemHrubka)
        Me.LayoutControlItemSirkaRole.Control = Me.BCalcEditSirkaRole
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditSirkaRole)
        Me.LayoutControlItemSirkaRole.Text = "BCalcEditSirkaRole"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemSirkaRole)
        Me.LayoutControlItemBalenie.Control = Me.BCalcEditBalenie
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditBalenie)
        Me.LayoutControlItemBalenie.Text = "BCalcEditBalenie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemBalenie)
        Me.LayoutControlItemCisloFarby.Control = Me.BTextEditCisloFarby
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditCisloFarby)
        Me.LayoutControlItemCisloFarby.Text = "BTextEditCisloFarby"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemCisloFarby)
        Me.LayoutControlItemCasTrasa.Control = Me.BTextEditCasTrasa
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditCasTrasa)
        Me.LayoutControlItemCasTrasa.Text = "BTextEditCasTrasa"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemCasTrasa)
        Me.LayoutControlItemTrasa.Control = Me.BTextEditTrasa
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditTrasa)
        Me.LayoutControlItemTrasa.Text = "BTextEditTrasa"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemTrasa)
        Me.LayoutControlItemSablona.Control = Me.BCheckEditSablona
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditSablona)
        Me.LayoutControlItemSablona.Text = "BCheckEditSablona"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemSablona)
        Me.LayoutControlItemPodPodKategoria2.Control = Me.BLookUpPodPodkategoria2
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpPodPodkategoria2)
        Me.LayoutControlItemPodPodKategoria2.Text = "BLookUpPodPodkategoria2"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemPodPodKategoria2)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem4)
        Me.LayoutControlItemTypReklamacie.Control = Me.BEnumGridLookUpEditTypReklamacie
        Me.LayoutControlAktivita.Controls.Add(Me.BEnumGridLookUpEditTypReklamacie)
        Me.LayoutControlItemTypReklamacie.Text = "BEnumGridLookUpEditTypReklamacie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemTypReklamacie)
        Me.LayoutControlItemOddelenie.Control = Me.BLookUpEditXnoOddelenie
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditXnoOddelenie)
        Me.LayoutControlItemOddelenie.Text = "BLookUpEditXnoOddelenie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemOddelenie)
        Me.LayoutControlItem81.Control = Me.BCheckEditAkceptovat
        Me.LayoutControlAktivita.Controls.Add(Me.BCheckEditAkceptovat)
        Me.LayoutControlItem81.Text = "BCheckEditAkceptovat"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem81)
        Me.LayoutControlItem82.Control = Me.BCalcEditPocetReklamovanychKusov
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditPocetReklamovanychKusov)
        Me.LayoutControlItem82.Text = "BCalcEditPocetReklamovanychKusov"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem82)
        Me.LayoutControlItem2.Control = Me.BTextEditArtikel
        Me.LayoutControlAktivita.Controls.Add(Me.BTextEditArtikel)
        Me.LayoutControlItem2.Text = "BTextEditArtikel"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem2)
        Me.LayoutControlItem22.Control = Me.BSimpleButtonPredpis
        Me.LayoutControlAktivita.Controls.Add(Me.BSimpleButtonPredpis)
        Me.LayoutControlItem22.Text = "BSimpleButtonPredpis"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem22)
        Me.LayoutControlItem48.Control = Me.BCalcEditNakladyOASIS
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditNakladyOASIS)
        Me.LayoutControlItem48.Text = "BCalcEditNakladyOASIS"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem48)
        Me.LayoutControlItem80.Control = Me.BCalcEditNakladyMzdove
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditNakladyMzdove)
        Me.LayoutControlItem80.Text = "BCalcEditNakladyMzdove"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem80)
        Me.LayoutControlItem83.Control = Me.BCalcEditNakladyZisk
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditNakladyZisk)
        Me.LayoutControlItem83.Text = "BCalcEditNakladyZisk"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem83)
        Me.LayoutControlItem85.Control = Me.BLookUpEditXpcZdrojKontaktu
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditXpcZdrojKontaktu)
        Me.LayoutControlItem85.Text = "BLookUpEditXpcZdrojKontaktu"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem85)
        Me.LayoutControlItemOstatne2.Control = Me.BCalcEditNakladyOstatne2
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditNakladyOstatne2)
        Me.LayoutControlItemOstatne2.Text = "BCalcEditNakladyOstatne2"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemOstatne2)
        Me.LayoutControlItemZmlDatParafa.Control = Me.BLookUpEditXpcKategoriaZariadenia
        Me.LayoutControlAktivita.Controls.Add(Me.BLookUpEditXpcKategoriaZariadenia)
        Me.LayoutControlItemZmlDatParafa.Text = "BLookUpEditXpcKategoriaZariadenia"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItemZmlDatParafa)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem6)
        Me.LayoutControlAktivita.Controls.Add(Me.BDateEditDatumZmlParafa)
        Me.LayoutControlGroup1.AddItem("BDateEditDatumZmlParafa", Me.BDateEditDatumZmlParafa)
        Me.LayoutControlAktivita.Controls.Add(Me.BCalcEditVyskaUspory)
        Me.LayoutControlGroup1.AddItem("BCalcEditVyskaUspory", Me.BCalcEditVyskaUspory)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroup2)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroup4)
        Me.LayoutControlGroup1.AddItem(Me.GroupProjekt)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroup7)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroup8)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroup3)
        Me.TabbedControlGroup1.AddTabPage(Me.GroupPodrobnosti)
        Me.LayoutControlGroup1.AddItem(Me.GroupZasahy)
        Me.TabbedControlGroup1.AddTabPage(Me.GroupUcastnici)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroupVyberoveKonanie)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupKlienti)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupSuvisiacaPosta)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroupCislaKonani)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroupDetSpis)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroupDennik)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupKampan)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroupMiestoVysielania)
        Me.TabbedControlGroup1.AddTabPage(Me.LayoutControlGroup5)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupDefiniciaZakazkyPreTlac)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupReklamacia)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupNaklady)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupChyby)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroupNakladyDodavatel)
        Me.LayoutControlGroup1.AddItem(Me.TabbedControlGroup1)
        Me.BarManagerEdit.Items.Add(Me.barButtonSendMessage)
        Me.BarManagerEdit.Items.Add(Me.BarButtonItem1)
        Me.BarManagerEdit.Items.Add(Me.BarButtonItemTicket)
        Me.BarManagerEdit.Items.Add(Me.BarButtonItemPriraditTicket)
        Me.Controls.Add(Me.LayoutControlAktivita)
        Me.Name = "EditProjekt"
    End Sub

End Class
