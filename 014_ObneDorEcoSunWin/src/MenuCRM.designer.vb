Partial Class MenuCRM

    Inherits Fw.Win.MenuMain

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuCRM))
        Me.BarNadpisCRM = New DevExpress.XtraBars.BarStaticItem()
        Me.BarCrmAgendy = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderKontakty = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarCrmAgendyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyPrevadzky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyCisla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCRMPracovnici = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderVztahy = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarCrmAgendyObchodnePripady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyServisnePripady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyProjekty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyZakazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCRMButtonItemReklamacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyZasahy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyUlohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDennik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyCentrum = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyKalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyZariadenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDokumenty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCRMButtonItemVykazPrac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCRMButtonItemVyjazdy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderKomunikacia = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarCrmAgendySprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemMailingCRM = New DevExpress.XtraBars.BarSubItem()
        Me.BarCrmAgendyEMailingy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDistribucneZoznamy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyPostMailing = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemPostaCRM = New DevExpress.XtraBars.BarSubItem()
        Me.BarCrmAgendyPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmInPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmOutPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDennyPlan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDochadzka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendySumarDochadzky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemUstrednaCRM = New DevExpress.XtraBars.BarSubItem()
        Me.BarCrmAgendyHistoriaHovorov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyHistoriaSMS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemKalendarResTree = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyMedialneVysielanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyKomodity = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyObchodnePripadyStrom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCRMButtonItemSchvalovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemNastSchval = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemDefSchvalovani = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSablonyMailov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemRozsirSchval = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemSchvalovacieUkonyMoje = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNaOverenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrebiehajuce = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokoncene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokumentyNaSchvalenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSchvalovacieUkony = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyKonkurencia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPasanti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendySubItemDochadzka = New DevExpress.XtraBars.BarSubItem()
        Me.BarCrmAgendyHotelDochadzka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyVycislenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyZamestnanci = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyRozvrhSmien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemRozpracovane = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDokladyFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDokladyObjednavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportCRM = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmNastroje = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemXLS2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportDODOD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportHelios = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelPouzivatelia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelZariadenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelPripady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSystemImportExcelSpisyKlienti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelSpisyProtistrany = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleVolby = New DevExpress.XtraBars.BarSubItem()
        Me.BarCrmRychleNovaUloha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNovyProjekt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNovyPripadSVyberom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNovaOrganizacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNovaSprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNovaPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNovyVykazPrace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmRychleNoveZariadenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarCrmCisKategorieOrganizacii = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmCisKategoriePripadov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmCisSablonyPripadov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuCrm = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisCRM
        '
        resources.ApplyResources(Me.BarNadpisCRM, "BarNadpisCRM")
        Me.BarNadpisCRM.Id = 5
        Me.BarNadpisCRM.Name = "BarNadpisCRM"
        Me.BarNadpisCRM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCrmAgendy
        '
        resources.ApplyResources(Me.BarCrmAgendy, "BarCrmAgendy")
        Me.BarCrmAgendy.Id = 6
        Me.BarCrmAgendy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderKontakty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyPrevadzky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyCisla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCRMPracovnici), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderVztahy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyObchodnePripady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyServisnePripady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyProjekty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyZakazky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCRMButtonItemReklamacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyZasahy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyUlohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyDennik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyCentrum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyKalendar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyZariadenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyDokumenty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCRMButtonItemVykazPrac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCRMButtonItemVyjazdy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderKomunikacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendySprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMailingCRM), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPostaCRM), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyDennyPlan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyDochadzka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendySumarDochadzky), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemUstrednaCRM, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.BarCrmAgendy.Name = "BarCrmAgendy"
        '
        'BarHeaderKontakty
        '
        resources.ApplyResources(Me.BarHeaderKontakty, "BarHeaderKontakty")
        Me.BarHeaderKontakty.Id = 520
        Me.BarHeaderKontakty.Name = "BarHeaderKontakty"
        '
        'BarCrmAgendyOrganizacie
        '
        resources.ApplyResources(Me.BarCrmAgendyOrganizacie, "BarCrmAgendyOrganizacie")
        Me.BarCrmAgendyOrganizacie.Id = 7
        Me.BarCrmAgendyOrganizacie.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyOrganizacie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyOrganizacie.Name = "BarCrmAgendyOrganizacie"
        '
        'BarCrmAgendyOsoby
        '
        resources.ApplyResources(Me.BarCrmAgendyOsoby, "BarCrmAgendyOsoby")
        Me.BarCrmAgendyOsoby.Id = 9
        Me.BarCrmAgendyOsoby.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyOsoby.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyOsoby.Name = "BarCrmAgendyOsoby"
        '
        'BarCrmAgendyPrevadzky
        '
        resources.ApplyResources(Me.BarCrmAgendyPrevadzky, "BarCrmAgendyPrevadzky")
        Me.BarCrmAgendyPrevadzky.Id = 10
        Me.BarCrmAgendyPrevadzky.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyPrevadzky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyPrevadzky.Name = "BarCrmAgendyPrevadzky"
        '
        'BarCrmAgendyCisla
        '
        resources.ApplyResources(Me.BarCrmAgendyCisla, "BarCrmAgendyCisla")
        Me.BarCrmAgendyCisla.Id = 120
        Me.BarCrmAgendyCisla.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyCisla.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyCisla.Name = "BarCrmAgendyCisla"
        '
        'BarCRMPracovnici
        '
        resources.ApplyResources(Me.BarCRMPracovnici, "BarCRMPracovnici")
        Me.BarCRMPracovnici.Id = 514
        Me.BarCRMPracovnici.ImageOptions.Image = My.Resources.Resources.employees
        Me.BarCRMPracovnici.Name = "BarCRMPracovnici"
        '
        'BarHeaderVztahy
        '
        resources.ApplyResources(Me.BarHeaderVztahy, "BarHeaderVztahy")
        Me.BarHeaderVztahy.Id = 521
        Me.BarHeaderVztahy.Name = "BarHeaderVztahy"
        '
        'BarCrmAgendyObchodnePripady
        '
        resources.ApplyResources(Me.BarCrmAgendyObchodnePripady, "BarCrmAgendyObchodnePripady")
        Me.BarCrmAgendyObchodnePripady.Id = 40
        Me.BarCrmAgendyObchodnePripady.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyObchodnePripady.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyObchodnePripady.Name = "BarCrmAgendyObchodnePripady"
        '
        'BarCrmAgendyServisnePripady
        '
        resources.ApplyResources(Me.BarCrmAgendyServisnePripady, "BarCrmAgendyServisnePripady")
        Me.BarCrmAgendyServisnePripady.Id = 41
        Me.BarCrmAgendyServisnePripady.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyServisnePripady.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyServisnePripady.Name = "BarCrmAgendyServisnePripady"
        '
        'BarCrmAgendyProjekty
        '
        resources.ApplyResources(Me.BarCrmAgendyProjekty, "BarCrmAgendyProjekty")
        Me.BarCrmAgendyProjekty.Id = 16
        Me.BarCrmAgendyProjekty.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyProjekty.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyProjekty.Name = "BarCrmAgendyProjekty"
        '
        'BarCrmAgendyZakazky
        '
        resources.ApplyResources(Me.BarCrmAgendyZakazky, "BarCrmAgendyZakazky")
        Me.BarCrmAgendyZakazky.Id = 287
        Me.BarCrmAgendyZakazky.ImageOptions.Image = My.Resources.Resources.zakazka
        Me.BarCrmAgendyZakazky.Name = "BarCrmAgendyZakazky"
        '
        'BarCRMButtonItemReklamacie
        '
        resources.ApplyResources(Me.BarCRMButtonItemReklamacie, "BarCRMButtonItemReklamacie")
        Me.BarCRMButtonItemReklamacie.Id = 337
        Me.BarCRMButtonItemReklamacie.ImageOptions.Image = My.Resources.Resources.reklamacia
        Me.BarCRMButtonItemReklamacie.Name = "BarCRMButtonItemReklamacie"
        Me.BarCRMButtonItemReklamacie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCrmAgendyZasahy
        '
        resources.ApplyResources(Me.BarCrmAgendyZasahy, "BarCrmAgendyZasahy")
        Me.BarCrmAgendyZasahy.Id = 89
        Me.BarCrmAgendyZasahy.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyZasahy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyZasahy.Name = "BarCrmAgendyZasahy"
        '
        'BarCrmAgendyUlohy
        '
        resources.ApplyResources(Me.BarCrmAgendyUlohy, "BarCrmAgendyUlohy")
        Me.BarCrmAgendyUlohy.Id = 15
        Me.BarCrmAgendyUlohy.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyUlohy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyUlohy.Name = "BarCrmAgendyUlohy"
        '
        'BarCrmAgendyDennik
        '
        resources.ApplyResources(Me.BarCrmAgendyDennik, "BarCrmAgendyDennik")
        Me.BarCrmAgendyDennik.Id = 122
        Me.BarCrmAgendyDennik.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyDennik.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyDennik.Name = "BarCrmAgendyDennik"
        '
        'BarCrmAgendyCentrum
        '
        resources.ApplyResources(Me.BarCrmAgendyCentrum, "BarCrmAgendyCentrum")
        Me.BarCrmAgendyCentrum.Id = 26
        Me.BarCrmAgendyCentrum.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyCentrum.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyCentrum.Name = "BarCrmAgendyCentrum"
        '
        'BarCrmAgendyKalendar
        '
        resources.ApplyResources(Me.BarCrmAgendyKalendar, "BarCrmAgendyKalendar")
        Me.BarCrmAgendyKalendar.Id = 21
        Me.BarCrmAgendyKalendar.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyKalendar.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyKalendar.Name = "BarCrmAgendyKalendar"
        '
        'BarCrmAgendyZariadenia
        '
        resources.ApplyResources(Me.BarCrmAgendyZariadenia, "BarCrmAgendyZariadenia")
        Me.BarCrmAgendyZariadenia.Id = 11
        Me.BarCrmAgendyZariadenia.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyZariadenia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyZariadenia.Name = "BarCrmAgendyZariadenia"
        '
        'BarCrmAgendyDokumenty
        '
        resources.ApplyResources(Me.BarCrmAgendyDokumenty, "BarCrmAgendyDokumenty")
        Me.BarCrmAgendyDokumenty.Id = 58
        Me.BarCrmAgendyDokumenty.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyDokumenty.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyDokumenty.Name = "BarCrmAgendyDokumenty"
        '
        'BarCRMButtonItemVykazPrac
        '
        resources.ApplyResources(Me.BarCRMButtonItemVykazPrac, "BarCRMButtonItemVykazPrac")
        Me.BarCRMButtonItemVykazPrac.Id = 156
        Me.BarCRMButtonItemVykazPrac.ImageOptions.Image = CType(resources.GetObject("BarCRMButtonItemVykazPrac.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCRMButtonItemVykazPrac.Name = "BarCRMButtonItemVykazPrac"
        '
        'BarCRMButtonItemVyjazdy
        '
        resources.ApplyResources(Me.BarCRMButtonItemVyjazdy, "BarCRMButtonItemVyjazdy")
        Me.BarCRMButtonItemVyjazdy.Id = 510
        Me.BarCRMButtonItemVyjazdy.ImageOptions.Image = My.Resources.Resources.groupbydate_16x16
        Me.BarCRMButtonItemVyjazdy.ImageOptions.LargeImage = My.Resources.Resources.groupbydate_32x32
        Me.BarCRMButtonItemVyjazdy.Name = "BarCRMButtonItemVyjazdy"
        Me.BarCRMButtonItemVyjazdy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarHeaderKomunikacia
        '
        resources.ApplyResources(Me.BarHeaderKomunikacia, "BarHeaderKomunikacia")
        Me.BarHeaderKomunikacia.Id = 522
        Me.BarHeaderKomunikacia.Name = "BarHeaderKomunikacia"
        '
        'BarCrmAgendySprava
        '
        resources.ApplyResources(Me.BarCrmAgendySprava, "BarCrmAgendySprava")
        Me.BarCrmAgendySprava.Id = 53
        Me.BarCrmAgendySprava.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendySprava.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendySprava.Name = "BarCrmAgendySprava"
        '
        'BarSubItemMailingCRM
        '
        resources.ApplyResources(Me.BarSubItemMailingCRM, "BarSubItemMailingCRM")
        Me.BarSubItemMailingCRM.Id = 103
        Me.BarSubItemMailingCRM.ImageOptions.Image = CType(resources.GetObject("BarSubItemMailingCRM.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemMailingCRM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyEMailingy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyDistribucneZoznamy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyPostMailing)})
        Me.BarSubItemMailingCRM.Name = "BarSubItemMailingCRM"
        '
        'BarCrmAgendyEMailingy
        '
        resources.ApplyResources(Me.BarCrmAgendyEMailingy, "BarCrmAgendyEMailingy")
        Me.BarCrmAgendyEMailingy.Id = 47
        Me.BarCrmAgendyEMailingy.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyEMailingy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyEMailingy.Name = "BarCrmAgendyEMailingy"
        '
        'BarCrmAgendyDistribucneZoznamy
        '
        resources.ApplyResources(Me.BarCrmAgendyDistribucneZoznamy, "BarCrmAgendyDistribucneZoznamy")
        Me.BarCrmAgendyDistribucneZoznamy.Id = 48
        Me.BarCrmAgendyDistribucneZoznamy.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyDistribucneZoznamy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyDistribucneZoznamy.Name = "BarCrmAgendyDistribucneZoznamy"
        '
        'BarCrmAgendyPostMailing
        '
        resources.ApplyResources(Me.BarCrmAgendyPostMailing, "BarCrmAgendyPostMailing")
        Me.BarCrmAgendyPostMailing.Id = 52
        Me.BarCrmAgendyPostMailing.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyPostMailing.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyPostMailing.Name = "BarCrmAgendyPostMailing"
        '
        'BarSubItemPostaCRM
        '
        resources.ApplyResources(Me.BarSubItemPostaCRM, "BarSubItemPostaCRM")
        Me.BarSubItemPostaCRM.Id = 102
        Me.BarSubItemPostaCRM.ImageOptions.Image = CType(resources.GetObject("BarSubItemPostaCRM.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemPostaCRM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyPosta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmInPosta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmOutPosta)})
        Me.BarSubItemPostaCRM.Name = "BarSubItemPostaCRM"
        '
        'BarCrmAgendyPosta
        '
        resources.ApplyResources(Me.BarCrmAgendyPosta, "BarCrmAgendyPosta")
        Me.BarCrmAgendyPosta.Id = 54
        Me.BarCrmAgendyPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyPosta.Name = "BarCrmAgendyPosta"
        '
        'BarCrmInPosta
        '
        resources.ApplyResources(Me.BarCrmInPosta, "BarCrmInPosta")
        Me.BarCrmInPosta.Id = 99
        Me.BarCrmInPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmInPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmInPosta.Name = "BarCrmInPosta"
        Me.BarCrmInPosta.Tag = "2"
        '
        'BarCrmOutPosta
        '
        resources.ApplyResources(Me.BarCrmOutPosta, "BarCrmOutPosta")
        Me.BarCrmOutPosta.Id = 100
        Me.BarCrmOutPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmOutPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmOutPosta.Name = "BarCrmOutPosta"
        Me.BarCrmOutPosta.Tag = "1"
        '
        'BarCrmAgendyDennyPlan
        '
        resources.ApplyResources(Me.BarCrmAgendyDennyPlan, "BarCrmAgendyDennyPlan")
        Me.BarCrmAgendyDennyPlan.Id = 516
        Me.BarCrmAgendyDennyPlan.ImageOptions.Image = My.Resources.Resources.calculator_employee
        Me.BarCrmAgendyDennyPlan.Name = "BarCrmAgendyDennyPlan"
        '
        'BarCrmAgendyDochadzka
        '
        resources.ApplyResources(Me.BarCrmAgendyDochadzka, "BarCrmAgendyDochadzka")
        Me.BarCrmAgendyDochadzka.Id = 513
        Me.BarCrmAgendyDochadzka.ImageOptions.Image = My.Resources.Resources.DayView_16x16
        Me.BarCrmAgendyDochadzka.Name = "BarCrmAgendyDochadzka"
        '
        'BarCrmAgendySumarDochadzky
        '
        resources.ApplyResources(Me.BarCrmAgendySumarDochadzky, "BarCrmAgendySumarDochadzky")
        Me.BarCrmAgendySumarDochadzky.Id = 515
        Me.BarCrmAgendySumarDochadzky.Name = "BarCrmAgendySumarDochadzky"
        '
        'BarSubItemUstrednaCRM
        '
        resources.ApplyResources(Me.BarSubItemUstrednaCRM, "BarSubItemUstrednaCRM")
        Me.BarSubItemUstrednaCRM.Id = 182
        Me.BarSubItemUstrednaCRM.ImageOptions.Image = CType(resources.GetObject("BarSubItemUstrednaCRM.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemUstrednaCRM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyHistoriaHovorov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyHistoriaSMS)})
        Me.BarSubItemUstrednaCRM.Name = "BarSubItemUstrednaCRM"
        '
        'BarCrmAgendyHistoriaHovorov
        '
        resources.ApplyResources(Me.BarCrmAgendyHistoriaHovorov, "BarCrmAgendyHistoriaHovorov")
        Me.BarCrmAgendyHistoriaHovorov.Id = 56
        Me.BarCrmAgendyHistoriaHovorov.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyHistoriaHovorov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyHistoriaHovorov.Name = "BarCrmAgendyHistoriaHovorov"
        '
        'BarCrmAgendyHistoriaSMS
        '
        resources.ApplyResources(Me.BarCrmAgendyHistoriaSMS, "BarCrmAgendyHistoriaSMS")
        Me.BarCrmAgendyHistoriaSMS.Id = 57
        Me.BarCrmAgendyHistoriaSMS.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyHistoriaSMS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyHistoriaSMS.Name = "BarCrmAgendyHistoriaSMS"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 511
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKalendarResTree)})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemKalendarResTree
        '
        resources.ApplyResources(Me.BarButtonItemKalendarResTree, "BarButtonItemKalendarResTree")
        Me.BarButtonItemKalendarResTree.Id = 512
        Me.BarButtonItemKalendarResTree.ImageOptions.Image = My.Resources.Resources.BO_Appointment
        Me.BarButtonItemKalendarResTree.Name = "BarButtonItemKalendarResTree"
        '
        'BarCrmAgendyMedialneVysielanie
        '
        resources.ApplyResources(Me.BarCrmAgendyMedialneVysielanie, "BarCrmAgendyMedialneVysielanie")
        Me.BarCrmAgendyMedialneVysielanie.Id = 155
        Me.BarCrmAgendyMedialneVysielanie.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyMedialneVysielanie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyMedialneVysielanie.Name = "BarCrmAgendyMedialneVysielanie"
        '
        'BarCrmAgendyKomodity
        '
        resources.ApplyResources(Me.BarCrmAgendyKomodity, "BarCrmAgendyKomodity")
        Me.BarCrmAgendyKomodity.Id = 92
        Me.BarCrmAgendyKomodity.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyKomodity.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyKomodity.Name = "BarCrmAgendyKomodity"
        '
        'BarCrmAgendyObchodnePripadyStrom
        '
        resources.ApplyResources(Me.BarCrmAgendyObchodnePripadyStrom, "BarCrmAgendyObchodnePripadyStrom")
        Me.BarCrmAgendyObchodnePripadyStrom.Id = 339
        Me.BarCrmAgendyObchodnePripadyStrom.ImageOptions.Image = My.Resources.Resources.BO_Lead
        Me.BarCrmAgendyObchodnePripadyStrom.Name = "BarCrmAgendyObchodnePripadyStrom"
        Me.BarCrmAgendyObchodnePripadyStrom.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCRMButtonItemSchvalovanie
        '
        resources.ApplyResources(Me.BarCRMButtonItemSchvalovanie, "BarCRMButtonItemSchvalovanie")
        Me.BarCRMButtonItemSchvalovanie.Id = 253
        Me.BarCRMButtonItemSchvalovanie.ImageOptions.Image = My.Resources.Resources.document_check
        Me.BarCRMButtonItemSchvalovanie.Name = "BarCRMButtonItemSchvalovanie"
        Me.BarCRMButtonItemSchvalovanie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItemNastSchval
        '
        resources.ApplyResources(Me.BarSubItemNastSchval, "BarSubItemNastSchval")
        Me.BarSubItemNastSchval.Id = 505
        Me.BarSubItemNastSchval.ImageOptions.Image = My.Resources.Resources.document_check
        Me.BarSubItemNastSchval.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDefSchvalovani), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablonyMailov)})
        Me.BarSubItemNastSchval.Name = "BarSubItemNastSchval"
        '
        'BarButtonItemDefSchvalovani
        '
        resources.ApplyResources(Me.BarButtonItemDefSchvalovani, "BarButtonItemDefSchvalovani")
        Me.BarButtonItemDefSchvalovani.Id = 500
        Me.BarButtonItemDefSchvalovani.ImageOptions.Image = My.Resources.Resources.document_gear
        Me.BarButtonItemDefSchvalovani.Name = "BarButtonItemDefSchvalovani"
        '
        'BarButtonItemSablonyMailov
        '
        resources.ApplyResources(Me.BarButtonItemSablonyMailov, "BarButtonItemSablonyMailov")
        Me.BarButtonItemSablonyMailov.Id = 504
        Me.BarButtonItemSablonyMailov.ImageOptions.Image = My.Resources.Resources.Mail_Template
        Me.BarButtonItemSablonyMailov.Name = "BarButtonItemSablonyMailov"
        '
        'BarSubItemRozsirSchval
        '
        resources.ApplyResources(Me.BarSubItemRozsirSchval, "BarSubItemRozsirSchval")
        Me.BarSubItemRozsirSchval.Id = 499
        Me.BarSubItemRozsirSchval.ImageOptions.Image = My.Resources.Resources.document_check
        Me.BarSubItemRozsirSchval.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalovacieUkonyMoje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrijate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNaOverenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrebiehajuce), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokoncene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokumentyNaSchvalenie, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalovacieUkony)})
        Me.BarSubItemRozsirSchval.Name = "BarSubItemRozsirSchval"
        '
        'BarButtonItemSchvalovacieUkonyMoje
        '
        resources.ApplyResources(Me.BarButtonItemSchvalovacieUkonyMoje, "BarButtonItemSchvalovacieUkonyMoje")
        Me.BarButtonItemSchvalovacieUkonyMoje.Id = 503
        Me.BarButtonItemSchvalovacieUkonyMoje.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        Me.BarButtonItemSchvalovacieUkonyMoje.Name = "BarButtonItemSchvalovacieUkonyMoje"
        '
        'BarButtonItemPrijate
        '
        resources.ApplyResources(Me.BarButtonItemPrijate, "BarButtonItemPrijate")
        Me.BarButtonItemPrijate.Id = 506
        Me.BarButtonItemPrijate.Name = "BarButtonItemPrijate"
        '
        'BarButtonItemNaOverenie
        '
        resources.ApplyResources(Me.BarButtonItemNaOverenie, "BarButtonItemNaOverenie")
        Me.BarButtonItemNaOverenie.Id = 507
        Me.BarButtonItemNaOverenie.Name = "BarButtonItemNaOverenie"
        '
        'BarButtonItemPrebiehajuce
        '
        resources.ApplyResources(Me.BarButtonItemPrebiehajuce, "BarButtonItemPrebiehajuce")
        Me.BarButtonItemPrebiehajuce.Id = 508
        Me.BarButtonItemPrebiehajuce.Name = "BarButtonItemPrebiehajuce"
        '
        'BarButtonItemDokoncene
        '
        resources.ApplyResources(Me.BarButtonItemDokoncene, "BarButtonItemDokoncene")
        Me.BarButtonItemDokoncene.Id = 509
        Me.BarButtonItemDokoncene.Name = "BarButtonItemDokoncene"
        '
        'BarButtonItemDokumentyNaSchvalenie
        '
        resources.ApplyResources(Me.BarButtonItemDokumentyNaSchvalenie, "BarButtonItemDokumentyNaSchvalenie")
        Me.BarButtonItemDokumentyNaSchvalenie.Id = 501
        Me.BarButtonItemDokumentyNaSchvalenie.ImageOptions.Image = My.Resources.Resources.document_text_ok
        Me.BarButtonItemDokumentyNaSchvalenie.Name = "BarButtonItemDokumentyNaSchvalenie"
        '
        'BarButtonItemSchvalovacieUkony
        '
        resources.ApplyResources(Me.BarButtonItemSchvalovacieUkony, "BarButtonItemSchvalovacieUkony")
        Me.BarButtonItemSchvalovacieUkony.Id = 502
        Me.BarButtonItemSchvalovacieUkony.ImageOptions.Image = My.Resources.Resources.document_check
        Me.BarButtonItemSchvalovacieUkony.Name = "BarButtonItemSchvalovacieUkony"
        '
        'BarCrmAgendyKonkurencia
        '
        resources.ApplyResources(Me.BarCrmAgendyKonkurencia, "BarCrmAgendyKonkurencia")
        Me.BarCrmAgendyKonkurencia.Id = 359
        Me.BarCrmAgendyKonkurencia.ImageOptions.Image = My.Resources.Resources.company
        Me.BarCrmAgendyKonkurencia.Name = "BarCrmAgendyKonkurencia"
        Me.BarCrmAgendyKonkurencia.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemPasanti
        '
        resources.ApplyResources(Me.BarButtonItemPasanti, "BarButtonItemPasanti")
        Me.BarButtonItemPasanti.Id = 111
        Me.BarButtonItemPasanti.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPasanti.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPasanti.Name = "BarButtonItemPasanti"
        '
        'BarCrmAgendySubItemDochadzka
        '
        resources.ApplyResources(Me.BarCrmAgendySubItemDochadzka, "BarCrmAgendySubItemDochadzka")
        Me.BarCrmAgendySubItemDochadzka.Id = 114
        Me.BarCrmAgendySubItemDochadzka.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendySubItemDochadzka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendySubItemDochadzka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyHotelDochadzka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyVycislenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyZamestnanci), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendyRozvrhSmien)})
        Me.BarCrmAgendySubItemDochadzka.Name = "BarCrmAgendySubItemDochadzka"
        '
        'BarCrmAgendyHotelDochadzka
        '
        resources.ApplyResources(Me.BarCrmAgendyHotelDochadzka, "BarCrmAgendyHotelDochadzka")
        Me.BarCrmAgendyHotelDochadzka.Id = 115
        Me.BarCrmAgendyHotelDochadzka.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyHotelDochadzka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyHotelDochadzka.Name = "BarCrmAgendyHotelDochadzka"
        '
        'BarCrmAgendyVycislenie
        '
        resources.ApplyResources(Me.BarCrmAgendyVycislenie, "BarCrmAgendyVycislenie")
        Me.BarCrmAgendyVycislenie.Id = 116
        Me.BarCrmAgendyVycislenie.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyVycislenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyVycislenie.Name = "BarCrmAgendyVycislenie"
        '
        'BarCrmAgendyZamestnanci
        '
        resources.ApplyResources(Me.BarCrmAgendyZamestnanci, "BarCrmAgendyZamestnanci")
        Me.BarCrmAgendyZamestnanci.Id = 117
        Me.BarCrmAgendyZamestnanci.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyZamestnanci.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyZamestnanci.Name = "BarCrmAgendyZamestnanci"
        '
        'BarCrmAgendyRozvrhSmien
        '
        resources.ApplyResources(Me.BarCrmAgendyRozvrhSmien, "BarCrmAgendyRozvrhSmien")
        Me.BarCrmAgendyRozvrhSmien.Id = 119
        Me.BarCrmAgendyRozvrhSmien.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyRozvrhSmien.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyRozvrhSmien.Name = "BarCrmAgendyRozvrhSmien"
        '
        'BarSubItemRozpracovane
        '
        resources.ApplyResources(Me.BarSubItemRozpracovane, "BarSubItemRozpracovane")
        Me.BarSubItemRozpracovane.Id = 61
        Me.BarSubItemRozpracovane.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16)})
        Me.BarSubItemRozpracovane.Name = "BarSubItemRozpracovane"
        '
        'BarButtonItem12
        '
        resources.ApplyResources(Me.BarButtonItem12, "BarButtonItem12")
        Me.BarButtonItem12.Id = 96
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem16
        '
        resources.ApplyResources(Me.BarButtonItem16, "BarButtonItem16")
        Me.BarButtonItem16.Id = 97
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonDokladyFaktury
        '
        resources.ApplyResources(Me.BarButtonDokladyFaktury, "BarButtonDokladyFaktury")
        Me.BarButtonDokladyFaktury.Id = 445
        Me.BarButtonDokladyFaktury.Name = "BarButtonDokladyFaktury"
        '
        'BarButtonDokladyObjednavky
        '
        resources.ApplyResources(Me.BarButtonDokladyObjednavky, "BarButtonDokladyObjednavky")
        Me.BarButtonDokladyObjednavky.Id = 446
        Me.BarButtonDokladyObjednavky.Name = "BarButtonDokladyObjednavky"
        '
        'BarSystemImportCRM
        '
        resources.ApplyResources(Me.BarSystemImportCRM, "BarSystemImportCRM")
        Me.BarSystemImportCRM.Id = 12
        Me.BarSystemImportCRM.Name = "BarSystemImportCRM"
        Me.BarSystemImportCRM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCrmNastroje
        '
        resources.ApplyResources(Me.BarCrmNastroje, "BarCrmNastroje")
        Me.BarCrmNastroje.Id = 14
        Me.BarCrmNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXLS2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSystemImportDODOD, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportHelios)})
        Me.BarCrmNastroje.Name = "BarCrmNastroje"
        '
        'BarButtonItemXLS2
        '
        resources.ApplyResources(Me.BarButtonItemXLS2, "BarButtonItemXLS2")
        Me.BarButtonItemXLS2.Id = 497
        Me.BarButtonItemXLS2.ImageOptions.Image = My.Resources.Resources.exporttoxlsx_16x16
        Me.BarButtonItemXLS2.Name = "BarButtonItemXLS2"
        '
        'BarSystemImportDODOD
        '
        resources.ApplyResources(Me.BarSystemImportDODOD, "BarSystemImportDODOD")
        Me.BarSystemImportDODOD.Id = 27
        Me.BarSystemImportDODOD.Name = "BarSystemImportDODOD"
        Me.BarSystemImportDODOD.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonImportHelios
        '
        resources.ApplyResources(Me.BarButtonImportHelios, "BarButtonImportHelios")
        Me.BarButtonImportHelios.Id = 471
        Me.BarButtonImportHelios.ImageOptions.Image = My.Resources.Resources.ImportHelios
        Me.BarButtonImportHelios.Name = "BarButtonImportHelios"
        Me.BarButtonImportHelios.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem33
        '
        resources.ApplyResources(Me.BarButtonItem33, "BarButtonItem33")
        Me.BarButtonItem33.Id = 342
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarSystemImportExcelOrganizacie
        '
        resources.ApplyResources(Me.BarSystemImportExcelOrganizacie, "BarSystemImportExcelOrganizacie")
        Me.BarSystemImportExcelOrganizacie.Id = 64
        Me.BarSystemImportExcelOrganizacie.Name = "BarSystemImportExcelOrganizacie"
        '
        'BarSystemImportExcelPouzivatelia
        '
        resources.ApplyResources(Me.BarSystemImportExcelPouzivatelia, "BarSystemImportExcelPouzivatelia")
        Me.BarSystemImportExcelPouzivatelia.Id = 392
        Me.BarSystemImportExcelPouzivatelia.Name = "BarSystemImportExcelPouzivatelia"
        '
        'BarSystemImportExcelOsoby
        '
        resources.ApplyResources(Me.BarSystemImportExcelOsoby, "BarSystemImportExcelOsoby")
        Me.BarSystemImportExcelOsoby.Id = 65
        Me.BarSystemImportExcelOsoby.Name = "BarSystemImportExcelOsoby"
        '
        'BarSystemImportExcelZariadenia
        '
        resources.ApplyResources(Me.BarSystemImportExcelZariadenia, "BarSystemImportExcelZariadenia")
        Me.BarSystemImportExcelZariadenia.Id = 66
        Me.BarSystemImportExcelZariadenia.Name = "BarSystemImportExcelZariadenia"
        '
        'BarSystemImportExcelPripady
        '
        resources.ApplyResources(Me.BarSystemImportExcelPripady, "BarSystemImportExcelPripady")
        Me.BarSystemImportExcelPripady.Id = 104
        Me.BarSystemImportExcelPripady.Name = "BarSystemImportExcelPripady"
        '
        'BarSubItem3
        '
        resources.ApplyResources(Me.BarSubItem3, "BarSubItem3")
        Me.BarSubItem3.Id = 107
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSystemImportExcelSpisyKlienti), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSystemImportExcelSpisyProtistrany)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSystemImportExcelSpisyKlienti
        '
        resources.ApplyResources(Me.BarSystemImportExcelSpisyKlienti, "BarSystemImportExcelSpisyKlienti")
        Me.BarSystemImportExcelSpisyKlienti.Id = 108
        Me.BarSystemImportExcelSpisyKlienti.Name = "BarSystemImportExcelSpisyKlienti"
        '
        'BarSystemImportExcelSpisyProtistrany
        '
        resources.ApplyResources(Me.BarSystemImportExcelSpisyProtistrany, "BarSystemImportExcelSpisyProtistrany")
        Me.BarSystemImportExcelSpisyProtistrany.Id = 109
        Me.BarSystemImportExcelSpisyProtistrany.Name = "BarSystemImportExcelSpisyProtistrany"
        '
        'BarCrmRychleVolby
        '
        resources.ApplyResources(Me.BarCrmRychleVolby, "BarCrmRychleVolby")
        Me.BarCrmRychleVolby.Id = 32
        Me.BarCrmRychleVolby.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleNovaUloha), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleNovyProjekt), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleNovyPripadSVyberom), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleNovaOrganizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleNovaSprava), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCrmRychleNovaPosta, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCrmRychleNovyVykazPrace, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleNoveZariadenie)})
        Me.BarCrmRychleVolby.Name = "BarCrmRychleVolby"
        '
        'BarCrmRychleNovaUloha
        '
        resources.ApplyResources(Me.BarCrmRychleNovaUloha, "BarCrmRychleNovaUloha")
        Me.BarCrmRychleNovaUloha.Id = 33
        Me.BarCrmRychleNovaUloha.ImageOptions.Image = CType(resources.GetObject("BarCrmRychleNovaUloha.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmRychleNovaUloha.Name = "BarCrmRychleNovaUloha"
        '
        'BarCrmRychleNovyProjekt
        '
        resources.ApplyResources(Me.BarCrmRychleNovyProjekt, "BarCrmRychleNovyProjekt")
        Me.BarCrmRychleNovyProjekt.Id = 34
        Me.BarCrmRychleNovyProjekt.ImageOptions.Image = CType(resources.GetObject("BarCrmRychleNovyProjekt.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmRychleNovyProjekt.Name = "BarCrmRychleNovyProjekt"
        '
        'BarCrmRychleNovyPripadSVyberom
        '
        resources.ApplyResources(Me.BarCrmRychleNovyPripadSVyberom, "BarCrmRychleNovyPripadSVyberom")
        Me.BarCrmRychleNovyPripadSVyberom.Id = 518
        Me.BarCrmRychleNovyPripadSVyberom.Name = "BarCrmRychleNovyPripadSVyberom"
        '
        'BarCrmRychleNovaOrganizacia
        '
        resources.ApplyResources(Me.BarCrmRychleNovaOrganizacia, "BarCrmRychleNovaOrganizacia")
        Me.BarCrmRychleNovaOrganizacia.Id = 35
        Me.BarCrmRychleNovaOrganizacia.ImageOptions.Image = CType(resources.GetObject("BarCrmRychleNovaOrganizacia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmRychleNovaOrganizacia.Name = "BarCrmRychleNovaOrganizacia"
        '
        'BarCrmRychleNovaSprava
        '
        resources.ApplyResources(Me.BarCrmRychleNovaSprava, "BarCrmRychleNovaSprava")
        Me.BarCrmRychleNovaSprava.Id = 62
        Me.BarCrmRychleNovaSprava.ImageOptions.Image = CType(resources.GetObject("BarCrmRychleNovaSprava.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmRychleNovaSprava.Name = "BarCrmRychleNovaSprava"
        '
        'BarCrmRychleNovaPosta
        '
        resources.ApplyResources(Me.BarCrmRychleNovaPosta, "BarCrmRychleNovaPosta")
        Me.BarCrmRychleNovaPosta.Id = 98
        Me.BarCrmRychleNovaPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmRychleNovaPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmRychleNovaPosta.Name = "BarCrmRychleNovaPosta"
        '
        'BarCrmRychleNovyVykazPrace
        '
        resources.ApplyResources(Me.BarCrmRychleNovyVykazPrace, "BarCrmRychleNovyVykazPrace")
        Me.BarCrmRychleNovyVykazPrace.Id = 177
        Me.BarCrmRychleNovyVykazPrace.ImageOptions.Image = CType(resources.GetObject("BarCrmRychleNovyVykazPrace.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmRychleNovyVykazPrace.Name = "BarCrmRychleNovyVykazPrace"
        '
        'BarCrmRychleNoveZariadenie
        '
        resources.ApplyResources(Me.BarCrmRychleNoveZariadenie, "BarCrmRychleNoveZariadenie")
        Me.BarCrmRychleNoveZariadenie.Id = 517
        Me.BarCrmRychleNoveZariadenie.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.BarCrmRychleNoveZariadenie.Name = "BarCrmRychleNoveZariadenie"
        '
        'BarCrmCiselniky
        '
        resources.ApplyResources(Me.BarCrmCiselniky, "BarCrmCiselniky")
        Me.BarCrmCiselniky.Id = 346
        Me.BarCrmCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmCisKategorieOrganizacii), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmCisKategoriePripadov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmCisSablonyPripadov)})
        Me.BarCrmCiselniky.Name = "BarCrmCiselniky"
        '
        'BarCrmCisKategorieOrganizacii
        '
        resources.ApplyResources(Me.BarCrmCisKategorieOrganizacii, "BarCrmCisKategorieOrganizacii")
        Me.BarCrmCisKategorieOrganizacii.Id = 347
        Me.BarCrmCisKategorieOrganizacii.ImageOptions.Image = My.Resources.Resources.documentmap_16x16
        Me.BarCrmCisKategorieOrganizacii.ImageOptions.LargeImage = My.Resources.Resources.documentmap_32x32
        Me.BarCrmCisKategorieOrganizacii.Name = "BarCrmCisKategorieOrganizacii"
        Me.BarCrmCisKategorieOrganizacii.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCrmCisKategoriePripadov
        '
        resources.ApplyResources(Me.BarCrmCisKategoriePripadov, "BarCrmCisKategoriePripadov")
        Me.BarCrmCisKategoriePripadov.Id = 348
        Me.BarCrmCisKategoriePripadov.ImageOptions.Image = My.Resources.Resources.Tree_View
        Me.BarCrmCisKategoriePripadov.ImageOptions.LargeImage = CType(resources.GetObject("BarCrmCisKategoriePripadov.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCrmCisKategoriePripadov.Name = "BarCrmCisKategoriePripadov"
        Me.BarCrmCisKategoriePripadov.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCrmCisSablonyPripadov
        '
        resources.ApplyResources(Me.BarCrmCisSablonyPripadov, "BarCrmCisSablonyPripadov")
        Me.BarCrmCisSablonyPripadov.Id = 519
        Me.BarCrmCisSablonyPripadov.Name = "BarCrmCisSablonyPripadov"
        '
        'BarMenuCrm
        '
        Me.BarMenuCrm.BarName = "CRM"
        Me.BarMenuCrm.DockCol = 0
        Me.BarMenuCrm.DockRow = 0
        Me.BarMenuCrm.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuCrm.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisCRM, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmAgendy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmNastroje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCrmRychleVolby)})
        Me.BarMenuCrm.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuCrm.OptionsBar.DisableClose = True
        Me.BarMenuCrm.OptionsBar.DisableCustomization = True
        Me.BarMenuCrm.OptionsBar.DrawDragBorder = False
        resources.ApplyResources(Me.BarMenuCrm, "BarMenuCrm")
        Me.BarMenuCrm.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuCrm})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisCRM, Me.BarCrmAgendy, Me.BarCrmAgendyOrganizacie, Me.BarCrmAgendyOsoby, Me.BarCrmAgendyPrevadzky, Me.BarCrmAgendyZariadenia, Me.BarSystemImportCRM, Me.BarCrmNastroje, Me.BarCrmAgendyUlohy, Me.BarCrmAgendyProjekty, Me.BarCrmAgendyKalendar, Me.BarCrmAgendyCentrum, Me.BarSystemImportDODOD, Me.BarCrmRychleVolby, Me.BarCrmRychleNovaUloha, Me.BarCrmRychleNovyProjekt, Me.BarCrmRychleNovaOrganizacia, Me.BarCrmAgendyObchodnePripady, Me.BarCrmAgendyServisnePripady, Me.BarCrmAgendyEMailingy, Me.BarCrmAgendyDistribucneZoznamy, Me.BarCrmAgendyPostMailing, Me.BarCrmAgendySprava, Me.BarCrmAgendyPosta, Me.BarCrmAgendyHistoriaHovorov, Me.BarCrmAgendyHistoriaSMS, Me.BarCrmAgendyDokumenty, Me.BarSubItemRozpracovane, Me.BarCrmRychleNovaSprava, Me.BarSystemImportExcelOrganizacie, Me.BarSystemImportExcelOsoby, Me.BarSystemImportExcelZariadenia, Me.BarCrmAgendyZasahy, Me.BarCrmAgendyKomodity, Me.BarButtonItem12, Me.BarButtonItem16, Me.BarCrmRychleNovaPosta, Me.BarCrmInPosta, Me.BarCrmOutPosta, Me.BarSubItemPostaCRM, Me.BarSubItemMailingCRM, Me.BarSystemImportExcelPripady, Me.BarSubItem3, Me.BarSystemImportExcelSpisyKlienti, Me.BarSystemImportExcelSpisyProtistrany, Me.BarButtonItemPasanti, Me.BarCrmAgendySubItemDochadzka, Me.BarCrmAgendyHotelDochadzka, Me.BarCrmAgendyVycislenie, Me.BarCrmAgendyZamestnanci, Me.BarCrmAgendyRozvrhSmien, Me.BarCrmAgendyCisla, Me.BarCrmAgendyDennik, Me.BarCrmAgendyMedialneVysielanie, Me.BarCRMButtonItemVykazPrac, Me.BarCrmRychleNovyVykazPrace, Me.BarSubItemUstrednaCRM, Me.BarCRMButtonItemSchvalovanie, Me.BarCrmAgendyZakazky, Me.BarCRMButtonItemReklamacie, Me.BarCrmAgendyObchodnePripadyStrom, Me.BarButtonItem33, Me.BarCrmCiselniky, Me.BarCrmCisKategorieOrganizacii, Me.BarCrmCisKategoriePripadov, Me.BarCrmAgendyKonkurencia, Me.BarSystemImportExcelPouzivatelia, Me.BarButtonDokladyFaktury, Me.BarButtonDokladyObjednavky, Me.BarButtonImportHelios, Me.BarButtonItemXLS2, Me.BarButtonItem1, Me.BarSubItemRozsirSchval, Me.BarButtonItemDefSchvalovani, Me.BarButtonItemDokumentyNaSchvalenie, Me.BarButtonItemSchvalovacieUkony, Me.BarButtonItemSchvalovacieUkonyMoje, Me.BarButtonItemSablonyMailov, Me.BarSubItemNastSchval, Me.BarButtonItemPrijate, Me.BarButtonItemNaOverenie, Me.BarButtonItemPrebiehajuce, Me.BarButtonItemDokoncene, Me.BarCRMButtonItemVyjazdy, Me.BarSubItem1, Me.BarButtonItemKalendarResTree, Me.BarCrmAgendyDochadzka, Me.BarCRMPracovnici, Me.BarCrmAgendySumarDochadzky, Me.BarCrmAgendyDennyPlan, Me.BarCrmRychleNoveZariadenie, Me.BarCrmRychleNovyPripadSVyberom, Me.BarCrmCisSablonyPripadov, Me.BarHeaderKontakty, Me.BarHeaderVztahy, Me.BarHeaderKomunikacia})
        Me.BarManagerMdi.MaxItemId = 523
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 498
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'MenuCRM
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuCRM"
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
