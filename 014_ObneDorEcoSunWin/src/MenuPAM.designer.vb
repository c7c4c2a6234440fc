Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraWizard
Imports DevExpress.Utils
Imports DevExpress.Utils.Animation
Partial Public Class MenuPAM
    Inherits MenuMain

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuPAM))
        Dim PushTransition1 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Me.BarNadpisPAM = New DevExpress.XtraBars.BarStaticItem()
        Me.BarPAMVstupy = New DevExpress.XtraBars.BarSubItem()
        Me.BarPAMZamestnanci = New DevExpress.XtraBars.BarSubItem()
        Me.BarPAMVstupyMzdove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMPracovnePomery = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMOsvedcenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMZaklMzdPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamZdravotnePostihnuti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamOdchylky = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamOdchylkyOsobCislo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamOdchylkyKodOdchylky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamImportOdchylokCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamOdmenyObdobie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamNepritomnosti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamZiadanky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamUctovanie = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemDefZauct = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMDochadzka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMZakazka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMHlavnyPrispevokNaStravu = New DevExpress.XtraBars.BarSubItem()
        Me.BarPAMFinPrispevokStrava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMGastroKarta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVlastneStravovacieZariadenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemHB = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamPrikazyHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamBankoveUcty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametreHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemRegistracneListyFO = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamRegistracneListySP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamRegistracneListyZP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamPotvrdeniePreRZD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamRocneZD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemOdmenovanie = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemOdmenovanieKategorie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHodnotenieZamestnancov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemCasoveParametrePAM = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamParametreZamestnanca = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametrePracPomeru = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametreOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdmenovanieStruktura = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamSpracovanie = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemSpracovanieMiezd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSpracMzdyAktMes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVypocetMiezd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObnovDisplayPanel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVypocitaneMzdy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrikHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVypocetOznameniSP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVypocetVykazovSP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVypocetVykazovZP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUctovnaDavka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPodporaSkratenejPrace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnalyzaOdmenovania = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarPamUzavierka = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem14 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamTlac = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamVystupy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamCisleniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarPamPlanovacieKalendare = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamMzdovePolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamHS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamRodinneStavy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamNarodnosti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamStatnePrislusnosti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamPracovneFunkcie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamZdravPoistovne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDanovyUrad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamSocPoistovne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamSOLLATRA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamDDS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamVeritelia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamOdboroveZvazy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamSadzbyDane = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamDruhyZrazok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStravovacieJednotky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriemPrePPU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDochadzka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamImportDefUcto = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamImportELDP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportStatistic = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImpOsDotaznik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportIneDatove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemICPVSP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportJRS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportSomi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportBWSoft = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportDbfStepSoftware = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInfoVypocet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuPAM = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisPAM
        '
        Me.BarNadpisPAM.Caption = "PAM"
        Me.BarNadpisPAM.Id = 30
        Me.BarNadpisPAM.Name = "BarNadpisPAM"
        Me.BarNadpisPAM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarPAMVstupy
        '
        Me.BarPAMVstupy.Caption = "Vstupy"
        Me.BarPAMVstupy.Id = 71
        Me.BarPAMVstupy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMZamestnanci), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamOdchylky, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamUctovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMDochadzka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMZakazka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMHlavnyPrispevokNaStravu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemHB), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemRegistracneListyFO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamPotvrdeniePreRZD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamRocneZD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemOdmenovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemCasoveParametrePAM)})
        Me.BarPAMVstupy.Name = "BarPAMVstupy"
        '
        'BarPAMZamestnanci
        '
        Me.BarPAMZamestnanci.Caption = "Personalistika"
        Me.BarPAMZamestnanci.Id = 491
        Me.BarPAMZamestnanci.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.employees
        Me.BarPAMZamestnanci.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMVstupyMzdove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMPracovnePomery), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMOsvedcenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMZaklMzdPolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamZdravotnePostihnuti, True)})
        Me.BarPAMZamestnanci.Name = "BarPAMZamestnanci"
        '
        'BarPAMVstupyMzdove
        '
        Me.BarPAMVstupyMzdove.Caption = "Zamestnanci"
        Me.BarPAMVstupyMzdove.Id = 144
        Me.BarPAMVstupyMzdove.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.employee
        Me.BarPAMVstupyMzdove.Name = "BarPAMVstupyMzdove"
        '
        'BarPAMPracovnePomery
        '
        Me.BarPAMPracovnePomery.Caption = "Pracovné pomery"
        Me.BarPAMPracovnePomery.Id = 264
        Me.BarPAMPracovnePomery.ImageOptions.Image = CType(resources.GetObject("BarPAMPracovnePomery.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPAMPracovnePomery.Name = "BarPAMPracovnePomery"
        Me.BarPAMPracovnePomery.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPAMOsvedcenia
        '
        Me.BarPAMOsvedcenia.Caption = "Osvedčenia"
        Me.BarPAMOsvedcenia.Id = 502
        Me.BarPAMOsvedcenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Contract
        Me.BarPAMOsvedcenia.Name = "BarPAMOsvedcenia"
        '
        'BarPAMZaklMzdPolozky
        '
        Me.BarPAMZaklMzdPolozky.Caption = "Základné mzdové položky"
        Me.BarPAMZaklMzdPolozky.Id = 506
        Me.BarPAMZaklMzdPolozky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.contract
        Me.BarPAMZaklMzdPolozky.Name = "BarPAMZaklMzdPolozky"
        '
        'BarPamZdravotnePostihnuti
        '
        Me.BarPamZdravotnePostihnuti.Caption = "Zamestnanci so zdravot. postih. (RV PPZP)"
        Me.BarPamZdravotnePostihnuti.Id = 514
        Me.BarPamZdravotnePostihnuti.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.employee_info
        Me.BarPamZdravotnePostihnuti.Name = "BarPamZdravotnePostihnuti"
        '
        'BarPamOdchylky
        '
        Me.BarPamOdchylky.Caption = "Odchýlky"
        Me.BarPamOdchylky.Id = 166
        Me.BarPamOdchylky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.RevenueSplit_16x16
        Me.BarPamOdchylky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamOdchylkyOsobCislo, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamOdchylkyKodOdchylky, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamImportOdchylokCSV, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamOdmenyObdobie)})
        Me.BarPamOdchylky.Name = "BarPamOdchylky"
        Me.BarPamOdchylky.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamOdchylkyOsobCislo
        '
        Me.BarPamOdchylkyOsobCislo.Caption = "Odchýlky podľa čísla"
        Me.BarPamOdchylkyOsobCislo.Id = 167
        Me.BarPamOdchylkyOsobCislo.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.RevenueSplit_16x16
        Me.BarPamOdchylkyOsobCislo.Name = "BarPamOdchylkyOsobCislo"
        Me.BarPamOdchylkyOsobCislo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamOdchylkyKodOdchylky
        '
        Me.BarPamOdchylkyKodOdchylky.Caption = "Odchýlky podľa kódu"
        Me.BarPamOdchylkyKodOdchylky.Id = 168
        Me.BarPamOdchylkyKodOdchylky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.RevenueSplit_16x16
        Me.BarPamOdchylkyKodOdchylky.Name = "BarPamOdchylkyKodOdchylky"
        Me.BarPamOdchylkyKodOdchylky.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamImportOdchylokCSV
        '
        Me.BarPamImportOdchylokCSV.Caption = "Import so súboru CSV"
        Me.BarPamImportOdchylokCSV.Id = 432
        Me.BarPamImportOdchylokCSV.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ReadDocument
        Me.BarPamImportOdchylokCSV.Name = "BarPamImportOdchylokCSV"
        '
        'BarPamOdmenyObdobie
        '
        Me.BarPamOdmenyObdobie.Caption = "Odmeny za obdobie"
        Me.BarPamOdmenyObdobie.Id = 501
        Me.BarPamOdmenyObdobie.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.TimelineView_16x16
        Me.BarPamOdmenyObdobie.Name = "BarPamOdmenyObdobie"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Nepritomnosti"
        Me.BarSubItem3.Id = 522
        Me.BarSubItem3.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.TimelineView_16x16
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamNepritomnosti), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamZiadanky, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarPamNepritomnosti
        '
        Me.BarPamNepritomnosti.Caption = "Neprítomnosti"
        Me.BarPamNepritomnosti.Id = 472
        Me.BarPamNepritomnosti.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.TimelineView_16x16
        Me.BarPamNepritomnosti.Name = "BarPamNepritomnosti"
        '
        'BarPamZiadanky
        '
        Me.BarPamZiadanky.Caption = "Žiadanky na neprítomnosť"
        Me.BarPamZiadanky.Id = 523
        Me.BarPamZiadanky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Appointment
        Me.BarPamZiadanky.Name = "BarPamZiadanky"
        '
        'BarPamUctovanie
        '
        Me.BarPamUctovanie.Caption = "Účtovanie"
        Me.BarPamUctovanie.Id = 490
        Me.BarPamUctovanie.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.uctovnaDavka
        Me.BarPamUctovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDefZauct)})
        Me.BarPamUctovanie.Name = "BarPamUctovanie"
        '
        'BarButtonItemDefZauct
        '
        Me.BarButtonItemDefZauct.Caption = "Definície zaúčtovania"
        Me.BarButtonItemDefZauct.Id = 379
        Me.BarButtonItemDefZauct.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDefZauct.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDefZauct.Name = "BarButtonItemDefZauct"
        '
        'BarPAMDochadzka
        '
        Me.BarPAMDochadzka.Caption = "Evidencia dochádzky"
        Me.BarPAMDochadzka.Id = 498
        Me.BarPAMDochadzka.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Appointment
        Me.BarPAMDochadzka.Name = "BarPAMDochadzka"
        '
        'BarPAMZakazka
        '
        Me.BarPAMZakazka.Caption = "Evidencia zákaziek"
        Me.BarPAMZakazka.Id = 499
        Me.BarPAMZakazka.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_servis
        Me.BarPAMZakazka.Name = "BarPAMZakazka"
        '
        'BarPAMHlavnyPrispevokNaStravu
        '
        Me.BarPAMHlavnyPrispevokNaStravu.Caption = "Príspevky na stravu"
        Me.BarPAMHlavnyPrispevokNaStravu.Id = 510
        Me.BarPAMHlavnyPrispevokNaStravu.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.asset_employee
        Me.BarPAMHlavnyPrispevokNaStravu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMFinPrispevokStrava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMGastroKarta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVlastneStravovacieZariadenie)})
        Me.BarPAMHlavnyPrispevokNaStravu.Name = "BarPAMHlavnyPrispevokNaStravu"
        '
        'BarPAMFinPrispevokStrava
        '
        Me.BarPAMFinPrispevokStrava.Caption = "Finančný príspevok na stravu"
        Me.BarPAMFinPrispevokStrava.Id = 508
        Me.BarPAMFinPrispevokStrava.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.asset_employee
        Me.BarPAMFinPrispevokStrava.Name = "BarPAMFinPrispevokStrava"
        '
        'BarPAMGastroKarta
        '
        Me.BarPAMGastroKarta.Caption = "Gastro karta"
        Me.BarPAMGastroKarta.Id = 511
        Me.BarPAMGastroKarta.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.zakaznicke_karty16
        Me.BarPAMGastroKarta.Name = "BarPAMGastroKarta"
        '
        'BarVlastneStravovacieZariadenie
        '
        Me.BarVlastneStravovacieZariadenie.Caption = "Vlastné stravovacie zariadenie"
        Me.BarVlastneStravovacieZariadenie.Id = 532
        Me.BarVlastneStravovacieZariadenie.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Organization_New
        Me.BarVlastneStravovacieZariadenie.Name = "BarVlastneStravovacieZariadenie"
        '
        'BarSubItemHB
        '
        Me.BarSubItemHB.Caption = "Homebanking"
        Me.BarSubItemHB.Id = 223
        Me.BarSubItemHB.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.asset
        Me.BarSubItemHB.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamPrikazyHB), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamBankoveUcty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamParametreHB)})
        Me.BarSubItemHB.Name = "BarSubItemHB"
        Me.BarSubItemHB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamPrikazyHB
        '
        Me.BarPamPrikazyHB.Caption = "Príkazy HB"
        Me.BarPamPrikazyHB.Id = 225
        Me.BarPamPrikazyHB.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.asset_ok
        Me.BarPamPrikazyHB.Name = "BarPamPrikazyHB"
        Me.BarPamPrikazyHB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamBankoveUcty
        '
        Me.BarPamBankoveUcty.Caption = "Bankové účty PAM"
        Me.BarPamBankoveUcty.Id = 433
        Me.BarPamBankoveUcty.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.asset_employee
        Me.BarPamBankoveUcty.Name = "BarPamBankoveUcty"
        Me.BarPamBankoveUcty.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamParametreHB
        '
        Me.BarPamParametreHB.Caption = "Parametre HB"
        Me.BarPamParametreHB.Id = 224
        Me.BarPamParametreHB.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.asset_info
        Me.BarPamParametreHB.Name = "BarPamParametreHB"
        Me.BarPamParametreHB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItemRegistracneListyFO
        '
        Me.BarSubItemRegistracneListyFO.Caption = "Registračné listy a oznámenia"
        Me.BarSubItemRegistracneListyFO.Id = 234
        Me.BarSubItemRegistracneListyFO.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.proforma
        Me.BarSubItemRegistracneListyFO.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamRegistracneListySP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamRegistracneListyZP)})
        Me.BarSubItemRegistracneListyFO.Name = "BarSubItemRegistracneListyFO"
        '
        'BarPamRegistracneListySP
        '
        Me.BarPamRegistracneListySP.Caption = "Registračné listy pre SP"
        Me.BarPamRegistracneListySP.Id = 235
        Me.BarPamRegistracneListySP.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.proforma_employee
        Me.BarPamRegistracneListySP.Name = "BarPamRegistracneListySP"
        '
        'BarPamRegistracneListyZP
        '
        Me.BarPamRegistracneListyZP.Caption = "Oznámenia pre ZP"
        Me.BarPamRegistracneListyZP.Id = 236
        Me.BarPamRegistracneListyZP.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.proforma_customer
        Me.BarPamRegistracneListyZP.Name = "BarPamRegistracneListyZP"
        '
        'BarPamPotvrdeniePreRZD
        '
        Me.BarPamPotvrdeniePreRZD.Caption = "Potvrdenie o príjmoch pre RZD"
        Me.BarPamPotvrdeniePreRZD.Id = 513
        Me.BarPamPotvrdeniePreRZD.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.money_coins_ok
        Me.BarPamPotvrdeniePreRZD.Name = "BarPamPotvrdeniePreRZD"
        '
        'BarPamRocneZD
        '
        Me.BarPamRocneZD.Caption = "Ročné zúčtovanie dane"
        Me.BarPamRocneZD.Id = 466
        Me.BarPamRocneZD.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.money_coins_employee
        Me.BarPamRocneZD.Name = "BarPamRocneZD"
        '
        'BarSubItemOdmenovanie
        '
        Me.BarSubItemOdmenovanie.Caption = "Odmeňovanie zamestnancov"
        Me.BarSubItemOdmenovanie.Id = 526
        Me.BarSubItemOdmenovanie.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.homebank
        Me.BarSubItemOdmenovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdmenovanieKategorie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHodnotenieZamestnancov)})
        Me.BarSubItemOdmenovanie.Name = "BarSubItemOdmenovanie"
        '
        'BarButtonItemOdmenovanieKategorie
        '
        Me.BarButtonItemOdmenovanieKategorie.Caption = "Platové kategórie zamestnancov"
        Me.BarButtonItemOdmenovanieKategorie.Id = 528
        Me.BarButtonItemOdmenovanieKategorie.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.money_coins_employee
        Me.BarButtonItemOdmenovanieKategorie.Name = "BarButtonItemOdmenovanieKategorie"
        '
        'BarButtonItemHodnotenieZamestnancov
        '
        Me.BarButtonItemHodnotenieZamestnancov.Caption = "Hotnotenie zamestnancov"
        Me.BarButtonItemHodnotenieZamestnancov.Id = 529
        Me.BarButtonItemHodnotenieZamestnancov.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.calculator_employee
        Me.BarButtonItemHodnotenieZamestnancov.Name = "BarButtonItemHodnotenieZamestnancov"
        '
        'BarSubItemCasoveParametrePAM
        '
        Me.BarSubItemCasoveParametrePAM.Caption = "Časové parametre PAM"
        Me.BarSubItemCasoveParametrePAM.Id = 486
        Me.BarSubItemCasoveParametrePAM.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.calendar_user
        Me.BarSubItemCasoveParametrePAM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamParametreZamestnanca), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamParametrePracPomeru), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamParametreOsoby)})
        Me.BarSubItemCasoveParametrePAM.Name = "BarSubItemCasoveParametrePAM"
        '
        'BarPamParametreZamestnanca
        '
        Me.BarPamParametreZamestnanca.Caption = "Parametre zamestnanca"
        Me.BarPamParametreZamestnanca.Id = 487
        Me.BarPamParametreZamestnanca.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.user_id_info
        Me.BarPamParametreZamestnanca.Name = "BarPamParametreZamestnanca"
        '
        'BarPamParametrePracPomeru
        '
        Me.BarPamParametrePracPomeru.Caption = "Parametre prac. pomeru"
        Me.BarPamParametrePracPomeru.Id = 488
        Me.BarPamParametrePracPomeru.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.user_id1
        Me.BarPamParametrePracPomeru.Name = "BarPamParametrePracPomeru"
        '
        'BarPamParametreOsoby
        '
        Me.BarPamParametreOsoby.Caption = "Parametre osoby"
        Me.BarPamParametreOsoby.Id = 489
        Me.BarPamParametreOsoby.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.user_help
        Me.BarPamParametreOsoby.Name = "BarPamParametreOsoby"
        '
        'BarButtonItemOdmenovanieStruktura
        '
        Me.BarButtonItemOdmenovanieStruktura.Caption = "Štruktúra odmeňovania"
        Me.BarButtonItemOdmenovanieStruktura.Id = 527
        Me.BarButtonItemOdmenovanieStruktura.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Tree_View
        Me.BarButtonItemOdmenovanieStruktura.Name = "BarButtonItemOdmenovanieStruktura"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 516
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarPamSpracovanie
        '
        Me.BarPamSpracovanie.Caption = "Spracovanie"
        Me.BarPamSpracovanie.Id = 148
        Me.BarPamSpracovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSpracovanieMiezd), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSpracMzdyAktMes), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVypocetMiezd), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObnovDisplayPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVypocitaneMzdy), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemPrikHB, "", False, True, False, 0, CType(Nothing, System.Drawing.Image), DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVypocetOznameniSP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVypocetVykazovSP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVypocetVykazovZP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUctovnaDavka, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPodporaSkratenejPrace), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAnalyzaOdmenovania)})
        Me.BarPamSpracovanie.Name = "BarPamSpracovanie"
        '
        'BarButtonItemSpracovanieMiezd
        '
        Me.BarButtonItemSpracovanieMiezd.Caption = "Spracovanie miezd"
        Me.BarButtonItemSpracovanieMiezd.Id = 184
        Me.BarButtonItemSpracovanieMiezd.Name = "BarButtonItemSpracovanieMiezd"
        '
        'BarButtonItemSpracMzdyAktMes
        '
        Me.BarButtonItemSpracMzdyAktMes.Caption = "Spracovanie miezd akt. mesiac"
        Me.BarButtonItemSpracMzdyAktMes.Id = 524
        Me.BarButtonItemSpracMzdyAktMes.Name = "BarButtonItemSpracMzdyAktMes"
        Me.BarButtonItemSpracMzdyAktMes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVypocetMiezd
        '
        Me.BarButtonItemVypocetMiezd.Caption = "Výpočet miezd"
        Me.BarButtonItemVypocetMiezd.Id = 188
        Me.BarButtonItemVypocetMiezd.Name = "BarButtonItemVypocetMiezd"
        '
        'BarButtonItemObnovDisplayPanel
        '
        Me.BarButtonItemObnovDisplayPanel.Caption = "Obnov panel Mzda"
        Me.BarButtonItemObnovDisplayPanel.Id = 227
        Me.BarButtonItemObnovDisplayPanel.Name = "BarButtonItemObnovDisplayPanel"
        Me.BarButtonItemObnovDisplayPanel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVypocitaneMzdy
        '
        Me.BarButtonItemVypocitaneMzdy.Caption = "Vypočítané mzdy"
        Me.BarButtonItemVypocitaneMzdy.Id = 377
        Me.BarButtonItemVypocitaneMzdy.Name = "BarButtonItemVypocitaneMzdy"
        '
        'BarButtonItemPrikHB
        '
        Me.BarButtonItemPrikHB.Caption = "Prevodné príkazy"
        Me.BarButtonItemPrikHB.Id = 174
        Me.BarButtonItemPrikHB.Name = "BarButtonItemPrikHB"
        Me.BarButtonItemPrikHB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVypocetOznameniSP
        '
        Me.BarButtonItemVypocetOznameniSP.Caption = "Výpočet oznámení SP"
        Me.BarButtonItemVypocetOznameniSP.Id = 217
        Me.BarButtonItemVypocetOznameniSP.Name = "BarButtonItemVypocetOznameniSP"
        Me.BarButtonItemVypocetOznameniSP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVypocetVykazovSP
        '
        Me.BarButtonItemVypocetVykazovSP.Caption = "Výpočet výkazov SP"
        Me.BarButtonItemVypocetVykazovSP.Id = 219
        Me.BarButtonItemVypocetVykazovSP.Name = "BarButtonItemVypocetVykazovSP"
        Me.BarButtonItemVypocetVykazovSP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVypocetVykazovZP
        '
        Me.BarButtonItemVypocetVykazovZP.Caption = "Výpočet výkazov ZP (vzor 514)"
        Me.BarButtonItemVypocetVykazovZP.Id = 220
        Me.BarButtonItemVypocetVykazovZP.Name = "BarButtonItemVypocetVykazovZP"
        Me.BarButtonItemVypocetVykazovZP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemUctovnaDavka
        '
        Me.BarButtonItemUctovnaDavka.Caption = "Účtovná dávka"
        Me.BarButtonItemUctovnaDavka.Id = 384
        Me.BarButtonItemUctovnaDavka.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Categories_16x16
        Me.BarButtonItemUctovnaDavka.Name = "BarButtonItemUctovnaDavka"
        '
        'BarButtonItemPodporaSkratenejPrace
        '
        Me.BarButtonItemPodporaSkratenejPrace.Caption = "Podpora v čase skrátenej práce"
        Me.BarButtonItemPodporaSkratenejPrace.Id = 509
        Me.BarButtonItemPodporaSkratenejPrace.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.GenerovanieDavky
        Me.BarButtonItemPodporaSkratenejPrace.Name = "BarButtonItemPodporaSkratenejPrace"
        '
        'BarButtonItemAnalyzaOdmenovania
        '
        Me.BarButtonItemAnalyzaOdmenovania.Caption = "Analýza odmeňovania"
        Me.BarButtonItemAnalyzaOdmenovania.Id = 530
        Me.BarButtonItemAnalyzaOdmenovania.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_info
        Me.BarButtonItemAnalyzaOdmenovania.Name = "BarButtonItemAnalyzaOdmenovania"
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Caption = "________________________________"
        Me.BarStaticItem5.Id = 386
        Me.BarStaticItem5.Name = "BarStaticItem5"
        '
        'BarPamUzavierka
        '
        Me.BarPamUzavierka.Caption = "Uzávierka"
        Me.BarPamUzavierka.Id = 149
        Me.BarPamUzavierka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem30)})
        Me.BarPamUzavierka.Name = "BarPamUzavierka"
        '
        'BarSubItem14
        '
        Me.BarSubItem14.Caption = "mesačná"
        Me.BarSubItem14.Id = 261
        Me.BarSubItem14.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem31), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem32)})
        Me.BarSubItem14.Name = "BarSubItem14"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Vykonať"
        Me.BarButtonItem31.Id = 262
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Zrušiť"
        Me.BarButtonItem32.Id = 263
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "ročná"
        Me.BarButtonItem30.Id = 259
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarPamTlac
        '
        Me.BarPamTlac.Caption = "Tlač"
        Me.BarPamTlac.Id = 150
        Me.BarPamTlac.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamVystupy)})
        Me.BarPamTlac.Name = "BarPamTlac"
        '
        'BarPamVystupy
        '
        Me.BarPamVystupy.Caption = "Výstupy a tlače"
        Me.BarPamVystupy.CausesValidation = True
        Me.BarPamVystupy.Id = 186
        Me.BarPamVystupy.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.export_16x16
        Me.BarPamVystupy.ImageOptions.LargeImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.export_32x32
        Me.BarPamVystupy.Name = "BarPamVystupy"
        Me.BarPamVystupy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPamCisleniky
        '
        Me.BarPamCisleniky.Caption = "Číselníky"
        Me.BarPamCisleniky.Id = 151
        Me.BarPamCisleniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamPlanovacieKalendare), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamMzdovePolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamHS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamRodinneStavy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamNarodnosti), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamStatnePrislusnosti), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamPracovneFunkcie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamZdravPoistovne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDanovyUrad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamSocPoistovne), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamSOLLATRA, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamDDS, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamVeritelia), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamOdboroveZvazy, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamSadzbyDane, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarPamDruhyZrazok, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStravovacieJednotky)})
        Me.BarPamCisleniky.Name = "BarPamCisleniky"
        '
        'BarPamPlanovacieKalendare
        '
        Me.BarPamPlanovacieKalendare.Caption = "Plánovacie kalendáre"
        Me.BarPamPlanovacieKalendare.Id = 152
        Me.BarPamPlanovacieKalendare.ImageOptions.Image = CType(resources.GetObject("BarPamPlanovacieKalendare.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamPlanovacieKalendare.Name = "BarPamPlanovacieKalendare"
        '
        'BarPamMzdovePolozky
        '
        Me.BarPamMzdovePolozky.Caption = "Mzdové položky"
        Me.BarPamMzdovePolozky.Id = 159
        Me.BarPamMzdovePolozky.ImageOptions.Image = CType(resources.GetObject("BarPamMzdovePolozky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamMzdovePolozky.Name = "BarPamMzdovePolozky"
        '
        'BarPamHS
        '
        Me.BarPamHS.Caption = "Hospodárske strediská"
        Me.BarPamHS.Id = 160
        Me.BarPamHS.ImageOptions.Image = CType(resources.GetObject("BarPamHS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamHS.Name = "BarPamHS"
        '
        'BarPamRodinneStavy
        '
        Me.BarPamRodinneStavy.Caption = "Rodinné stavy"
        Me.BarPamRodinneStavy.Id = 161
        Me.BarPamRodinneStavy.ImageOptions.Image = CType(resources.GetObject("BarPamRodinneStavy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamRodinneStavy.Name = "BarPamRodinneStavy"
        '
        'BarPamNarodnosti
        '
        Me.BarPamNarodnosti.Caption = "Národnosti"
        Me.BarPamNarodnosti.Id = 162
        Me.BarPamNarodnosti.ImageOptions.Image = CType(resources.GetObject("BarPamNarodnosti.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamNarodnosti.Name = "BarPamNarodnosti"
        '
        'BarPamStatnePrislusnosti
        '
        Me.BarPamStatnePrislusnosti.Caption = "Štátne príslušnosti"
        Me.BarPamStatnePrislusnosti.Id = 163
        Me.BarPamStatnePrislusnosti.ImageOptions.Image = CType(resources.GetObject("BarPamStatnePrislusnosti.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamStatnePrislusnosti.Name = "BarPamStatnePrislusnosti"
        '
        'BarPamPracovneFunkcie
        '
        Me.BarPamPracovneFunkcie.Caption = "Pracovné funkcie"
        Me.BarPamPracovneFunkcie.Id = 272
        Me.BarPamPracovneFunkcie.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.employee_info
        Me.BarPamPracovneFunkcie.Name = "BarPamPracovneFunkcie"
        '
        'BarPamZdravPoistovne
        '
        Me.BarPamZdravPoistovne.Caption = "Zdravotné poisťovne"
        Me.BarPamZdravPoistovne.Id = 164
        Me.BarPamZdravPoistovne.ImageOptions.Image = CType(resources.GetObject("BarPamZdravPoistovne.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamZdravPoistovne.Name = "BarPamZdravPoistovne"
        '
        'BarButtonItemDanovyUrad
        '
        Me.BarButtonItemDanovyUrad.Caption = "Daňové úrady"
        Me.BarButtonItemDanovyUrad.Id = 340
        Me.BarButtonItemDanovyUrad.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Tab_Sheet_Home
        Me.BarButtonItemDanovyUrad.Name = "BarButtonItemDanovyUrad"
        '
        'BarPamSocPoistovne
        '
        Me.BarPamSocPoistovne.Caption = "Sociálne poisťovne"
        Me.BarPamSocPoistovne.Id = 169
        Me.BarPamSocPoistovne.ImageOptions.Image = CType(resources.GetObject("BarPamSocPoistovne.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamSocPoistovne.Name = "BarPamSocPoistovne"
        '
        'BarPamSOLLATRA
        '
        Me.BarPamSOLLATRA.Caption = "SOLLATRA"
        Me.BarPamSOLLATRA.Id = 175
        Me.BarPamSOLLATRA.ImageOptions.Image = CType(resources.GetObject("BarPamSOLLATRA.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamSOLLATRA.Name = "BarPamSOLLATRA"
        '
        'BarPamDDS
        '
        Me.BarPamDDS.Caption = "DDS"
        Me.BarPamDDS.Id = 176
        Me.BarPamDDS.ImageOptions.Image = CType(resources.GetObject("BarPamDDS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamDDS.Name = "BarPamDDS"
        '
        'BarPamVeritelia
        '
        Me.BarPamVeritelia.Caption = "Kontakty"
        Me.BarPamVeritelia.Id = 180
        Me.BarPamVeritelia.ImageOptions.Image = CType(resources.GetObject("BarPamVeritelia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamVeritelia.Name = "BarPamVeritelia"
        '
        'BarPamOdboroveZvazy
        '
        Me.BarPamOdboroveZvazy.Caption = "Odborové zväzy"
        Me.BarPamOdboroveZvazy.Id = 181
        Me.BarPamOdboroveZvazy.ImageOptions.Image = CType(resources.GetObject("BarPamOdboroveZvazy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamOdboroveZvazy.Name = "BarPamOdboroveZvazy"
        '
        'BarPamSadzbyDane
        '
        Me.BarPamSadzbyDane.Caption = "Sadzby dane"
        Me.BarPamSadzbyDane.Id = 178
        Me.BarPamSadzbyDane.ImageOptions.Image = CType(resources.GetObject("BarPamSadzbyDane.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamSadzbyDane.Name = "BarPamSadzbyDane"
        '
        'BarPamDruhyZrazok
        '
        Me.BarPamDruhyZrazok.Caption = "Druhy zrážok"
        Me.BarPamDruhyZrazok.Id = 179
        Me.BarPamDruhyZrazok.ImageOptions.Image = CType(resources.GetObject("BarPamDruhyZrazok.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamDruhyZrazok.Name = "BarPamDruhyZrazok"
        '
        'BarStravovacieJednotky
        '
        Me.BarStravovacieJednotky.Caption = "Stravovacie jednotky"
        Me.BarStravovacieJednotky.Id = 531
        Me.BarStravovacieJednotky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.LicKeyOk
        Me.BarStravovacieJednotky.Name = "BarStravovacieJednotky"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Špec.fun."
        Me.BarSubItem5.Id = 153
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPriemPrePPU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDochadzka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamImportDefUcto), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamImportELDP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportStatistic), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImpOsDotaznik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportIneDatove, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Import z WinPam"
        Me.BarButtonItem8.Id = 154
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Import Odchýlok z WinPAM"
        Me.BarButtonItem18.Id = 216
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItemPriemPrePPU
        '
        Me.BarButtonItemPriemPrePPU.Caption = "Import Priemerov pre PPU z WinPAM"
        Me.BarButtonItemPriemPrePPU.Id = 436
        Me.BarButtonItemPriemPrePPU.Name = "BarButtonItemPriemPrePPU"
        '
        'BarButtonItemDochadzka
        '
        Me.BarButtonItemDochadzka.Caption = "Import z dochádzkového systému"
        Me.BarButtonItemDochadzka.Id = 345
        Me.BarButtonItemDochadzka.Name = "BarButtonItemDochadzka"
        '
        'BarPamImportDefUcto
        '
        Me.BarPamImportDefUcto.Caption = "Import definície účtovania"
        Me.BarPamImportDefUcto.Id = 405
        Me.BarPamImportDefUcto.Name = "BarPamImportDefUcto"
        '
        'BarPamImportELDP
        '
        Me.BarPamImportELDP.Caption = "Import evidenčných listov  (XML)"
        Me.BarPamImportELDP.Id = 497
        Me.BarPamImportELDP.Name = "BarPamImportELDP"
        '
        'BarButtonItemImportStatistic
        '
        Me.BarButtonItemImportStatistic.Caption = "Import údajov pre štatistiku z WinPAM"
        Me.BarButtonItemImportStatistic.Id = 503
        Me.BarButtonItemImportStatistic.Name = "BarButtonItemImportStatistic"
        '
        'BarButtonItemImpOsDotaznik
        '
        Me.BarButtonItemImpOsDotaznik.Caption = "Import osobného dotazníka"
        Me.BarButtonItemImpOsDotaznik.Id = 519
        Me.BarButtonItemImpOsDotaznik.Name = "BarButtonItemImpOsDotaznik"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Import z Excelu"
        Me.BarButtonItem1.Id = 500
        Me.BarButtonItem1.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Export_ToExcel
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Tag = "10"
        '
        'BarButtonItemImportIneDatove
        '
        Me.BarButtonItemImportIneDatove.Caption = "Import z iného dátového prostredia"
        Me.BarButtonItemImportIneDatove.Id = 504
        Me.BarButtonItemImportIneDatove.Name = "BarButtonItemImportIneDatove"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Impor zo SP (CSV)"
        Me.BarSubItem1.Id = 517
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemICPVSP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemICPVSP
        '
        Me.BarButtonItemICPVSP.Caption = "Import IČPV"
        Me.BarButtonItemICPVSP.Id = 507
        Me.BarButtonItemICPVSP.Name = "BarButtonItemICPVSP"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Import ePN"
        Me.BarButtonItem3.Id = 518
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Import z DBF súborov"
        Me.BarSubItem2.Id = 520
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportJRS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportSomi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportBWSoft), New DevExpress.XtraBars.LinkPersistInfo(Me.ImportDbfStepSoftware)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarButtonItemImportJRS
        '
        Me.BarButtonItemImportJRS.Caption = "Import JRS"
        Me.BarButtonItemImportJRS.Id = 512
        Me.BarButtonItemImportJRS.Name = "BarButtonItemImportJRS"
        '
        'BarButtonItemImportSomi
        '
        Me.BarButtonItemImportSomi.Caption = "Import SOMI"
        Me.BarButtonItemImportSomi.Id = 521
        Me.BarButtonItemImportSomi.Name = "BarButtonItemImportSomi"
        '
        'BarButtonItemImportBWSoft
        '
        Me.BarButtonItemImportBWSoft.Caption = "Import BWSOFT"
        Me.BarButtonItemImportBWSoft.Id = 525
        Me.BarButtonItemImportBWSoft.Name = "BarButtonItemImportBWSoft"
        '
        'ImportDbfStepSoftware
        '
        Me.ImportDbfStepSoftware.Caption = "Import STEP Software"
        Me.ImportDbfStepSoftware.Id = 533
        Me.ImportDbfStepSoftware.Name = "ImportDbfStepSoftware"
        '
        'BarButtonItemInfoVypocet
        '
        Me.BarButtonItemInfoVypocet.Caption = "Informatívny výpočet mzdy"
        Me.BarButtonItemInfoVypocet.Id = 505
        Me.BarButtonItemInfoVypocet.Name = "BarButtonItemInfoVypocet"
        '
        'BarMenuPAM
        '
        Me.BarMenuPAM.BarName = "PAM"
        Me.BarMenuPAM.DockCol = 0
        Me.BarMenuPAM.DockRow = 0
        Me.BarMenuPAM.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuPAM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPAMVstupy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisPAM), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamSpracovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamUzavierka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPamCisleniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem5)})
        Me.BarMenuPAM.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuPAM.OptionsBar.DisableCustomization = True
        Me.BarMenuPAM.OptionsBar.Hidden = True
        Me.BarMenuPAM.Text = "PAM"
        Me.BarMenuPAM.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuPAM})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisPAM, Me.BarPAMVstupy, Me.BarPAMVstupyMzdove, Me.BarPamSpracovanie, Me.BarPamUzavierka, Me.BarPamTlac, Me.BarPamCisleniky, Me.BarPamPlanovacieKalendare, Me.BarSubItem5, Me.BarButtonItem8, Me.BarPamMzdovePolozky, Me.BarPamHS, Me.BarPamRodinneStavy, Me.BarPamNarodnosti, Me.BarPamStatnePrislusnosti, Me.BarPamZdravPoistovne, Me.BarPamOdchylky, Me.BarPamOdchylkyOsobCislo, Me.BarPamOdchylkyKodOdchylky, Me.BarPamSocPoistovne, Me.BarButtonItemPrikHB, Me.BarPamSOLLATRA, Me.BarPamDDS, Me.BarPamSadzbyDane, Me.BarPamDruhyZrazok, Me.BarPamVeritelia, Me.BarPamOdboroveZvazy, Me.BarButtonItemSpracovanieMiezd, Me.BarPamVystupy, Me.BarButtonItemVypocetMiezd, Me.BarButtonItem18, Me.BarButtonItemVypocetOznameniSP, Me.BarButtonItemVypocetVykazovSP, Me.BarButtonItemVypocetVykazovZP, Me.BarSubItemHB, Me.BarPamParametreHB, Me.BarPamPrikazyHB, Me.BarButtonItemObnovDisplayPanel, Me.BarSubItemRegistracneListyFO, Me.BarPamRegistracneListySP, Me.BarPamRegistracneListyZP, Me.BarButtonItem30, Me.BarSubItem14, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarPAMPracovnePomery, Me.BarPamPracovneFunkcie, Me.BarButtonItemDanovyUrad, Me.BarButtonItemDochadzka, Me.BarButtonItemVypocitaneMzdy, Me.BarButtonItemDefZauct, Me.BarButtonItemUctovnaDavka, Me.BarStaticItem5, Me.BarPamImportDefUcto, Me.BarPamImportOdchylokCSV, Me.BarPamBankoveUcty, Me.BarButtonItemPriemPrePPU, Me.BarPamRocneZD, Me.BarPamNepritomnosti, Me.BarSubItemCasoveParametrePAM, Me.BarPamParametreZamestnanca, Me.BarPamParametrePracPomeru, Me.BarPamParametreOsoby, Me.BarPamUctovanie, Me.BarPAMZamestnanci, Me.BarPamImportELDP, Me.BarPAMDochadzka, Me.BarPAMZakazka, Me.BarButtonItem1, Me.BarPamOdmenyObdobie, Me.BarPAMOsvedcenia, Me.BarButtonItemImportStatistic, Me.BarButtonItemImportIneDatove, Me.BarButtonItemInfoVypocet, Me.BarPAMZaklMzdPolozky, Me.BarButtonItemICPVSP, Me.BarPAMFinPrispevokStrava, Me.BarButtonItemPodporaSkratenejPrace, Me.BarPAMHlavnyPrispevokNaStravu, Me.BarPAMGastroKarta, Me.BarButtonItemImportJRS, Me.BarPamPotvrdeniePreRZD, Me.BarPamZdravotnePostihnuti, Me.BarLinkContainerItem1, Me.BarButtonItem2, Me.BarSubItem1, Me.BarButtonItem3, Me.BarButtonItemImpOsDotaznik, Me.BarSubItem2, Me.BarButtonItemImportSomi, Me.BarSubItem3, Me.BarPamZiadanky, Me.BarButtonItemSpracMzdyAktMes, Me.BarButtonItemImportBWSoft, Me.BarSubItemOdmenovanie, Me.BarButtonItemOdmenovanieStruktura, Me.BarButtonItemOdmenovanieKategorie, Me.BarButtonItemHodnotenieZamestnancov, Me.BarButtonItemAnalyzaOdmenovania, Me.BarStravovacieJednotky, Me.BarVlastneStravovacieZariadenie, Me.ImportDbfStepSoftware})
        Me.BarManagerMdi.MaxItemId = 534
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(525, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 100)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(525, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 80)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(525, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 80)
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Caption = "BarLinkContainerItem1"
        Me.BarLinkContainerItem1.Id = 515
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        Me.WorkspaceManager1.TransitionType = PushTransition1
        '
        'MenuPAM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuPAM"
        Me.Size = New System.Drawing.Size(525, 100)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
