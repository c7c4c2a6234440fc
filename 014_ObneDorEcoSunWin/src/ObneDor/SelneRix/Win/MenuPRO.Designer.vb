Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuPRO
    Inherits ObneDor.Fw.Win.MenuMain

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuPRO))
		Me.BarSystemImportCRM = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSystemImportDODOD = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItemXLS2 = New DevExpress.XtraBars.BarButtonItem()
		Me.BarNadpisPRO = New DevExpress.XtraBars.BarStaticItem()
		Me.BarProAgendy = New DevExpress.XtraBars.BarSubItem()
		Me.BarHeaderKontakty = New DevExpress.XtraBars.BarHeaderItem()
		Me.BarProAgendyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyPrevadzky = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyOsoby = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyCisla = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProCiselnikyPracovnici = New DevExpress.XtraBars.BarButtonItem()
		Me.BarHeaderProcesy = New DevExpress.XtraBars.BarHeaderItem()
		Me.BarProAgendyObchodnePripady = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyServisnePripady = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyProjekty = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyZakazky = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyReklamacie = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyUlohy = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyCentrum = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyKalendar = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSubItemRozsireneSchvalovanie = New DevExpress.XtraBars.BarSubItem()
		Me.BarProSchvalovacieUkonyMoje = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProDokumentyPrijate = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProDokumentyNaOverenie = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProDokumentyPrebiehajuce = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProDokumentyDokoncene = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProDokumentyNaSchvalenie = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProSchvalovacieUkony = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProZiadanky = New DevExpress.XtraBars.BarButtonItem()
		Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
		Me.BarProDefinicieSchvalovania = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProSablonyMailov = New DevExpress.XtraBars.BarButtonItem()
		Me.BarHeaderEvidencie = New DevExpress.XtraBars.BarHeaderItem()
		Me.BarProAgendyVykazPrac = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyZariadenia = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyOopp = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
		Me.BarButtonItemZmluvy = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItemNavrhZmluvy = New DevExpress.XtraBars.BarButtonItem()
		Me.BarButtonItemZmluvyDodavatel = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyDokumenty = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyZaznamySkoleni = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyOsvedceniaOsob = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyHodnotenia = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyDochadzka = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendySumarDochadzky = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyVyjazdy = New DevExpress.XtraBars.BarButtonItem()
		Me.BarHeaderKomunikacia = New DevExpress.XtraBars.BarHeaderItem()
		Me.BarSubItemMailingPRO = New DevExpress.XtraBars.BarSubItem()
		Me.BarProAgendyEMailingy = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyDistribucneZoznamy = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyPostMailing = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSubItemPostaPRO = New DevExpress.XtraBars.BarSubItem()
		Me.BarProAgendyPosta = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProInPosta = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProOutPosta = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendySprava = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSubItemUstrednaPro = New DevExpress.XtraBars.BarSubItem()
		Me.BarProAgendyHistoriaHovorov = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendyHistoriaSMS = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProAgendySchvalovanie = New DevExpress.XtraBars.BarButtonItem()
		Me.BarSubItemNastaveniaSchvalovania = New DevExpress.XtraBars.BarSubItem()
		Me.BarProRychleVolby = New DevExpress.XtraBars.BarSubItem()
		Me.BarProRychleNovaUloha = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProRychleNovyProjekt = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProRychleNovaOrganizacia = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProRychleNovaSprava = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProRychleNovaPosta = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProRychleNovyVykazPrace = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProNastroje = New DevExpress.XtraBars.BarSubItem()
		Me.BarMenuPro = New DevExpress.XtraBars.Bar()
		Me.BarProCiselniky = New DevExpress.XtraBars.BarSubItem()
		Me.BarProCiselnikySablonyPripadov = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProCiselnikyKartyOOPP = New DevExpress.XtraBars.BarButtonItem()
		Me.BarProCiselnikySkupinyOOPP = New DevExpress.XtraBars.BarButtonItem()
		Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
		Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
		Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
		Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
		CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarSystemImportCRM
		'
		Me.BarSystemImportCRM.Caption = resources.GetString("BarSystemImportCRM.Caption")
		Me.BarSystemImportCRM.Id = 12
		Me.BarSystemImportCRM.Name = "BarSystemImportCRM"
		Me.BarSystemImportCRM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'BarSystemImportDODOD
		'
		Me.BarSystemImportDODOD.Caption = resources.GetString("BarSystemImportDODOD.Caption")
		Me.BarSystemImportDODOD.Id = 27
		Me.BarSystemImportDODOD.Name = "BarSystemImportDODOD"
		Me.BarSystemImportDODOD.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'BarButtonItemXLS2
		'
		Me.BarButtonItemXLS2.Caption = resources.GetString("BarButtonItemXLS2.Caption")
		Me.BarButtonItemXLS2.Id = 497
		Me.BarButtonItemXLS2.ImageOptions.Image = My.Resources.Resources.exporttoxlsx_16x16
		Me.BarButtonItemXLS2.Name = "BarButtonItemXLS2"
		'
		'BarNadpisPRO
		'
		Me.BarNadpisPRO.Caption = "PRO"
		Me.BarNadpisPRO.Id = 290
		Me.BarNadpisPRO.Name = "BarNadpisPRO"
		Me.BarNadpisPRO.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		'
		'BarProAgendy
		'
		Me.BarProAgendy.Caption = resources.GetString("BarProAgendy.Caption")
		Me.BarProAgendy.Id = 291
		Me.BarProAgendy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderKontakty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyPrevadzky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyCisla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProCiselnikyPracovnici), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderProcesy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyObchodnePripady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyServisnePripady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyProjekty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyZakazky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyReklamacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyUlohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyCentrum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyKalendar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemRozsireneSchvalovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderEvidencie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyVykazPrac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyZariadenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyOopp), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyDokumenty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyZaznamySkoleni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyOsvedceniaOsob), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyHodnotenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyDochadzka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendySumarDochadzky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyVyjazdy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderKomunikacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMailingPRO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPostaPRO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendySprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemUstrednaPro)})
		Me.BarProAgendy.Name = "BarProAgendy"
		'
		'BarHeaderKontakty
		'
		Me.BarHeaderKontakty.Caption = resources.GetString("BarHeaderKontakty.Caption")
		Me.BarHeaderKontakty.Id = 524
		Me.BarHeaderKontakty.Name = "BarHeaderKontakty"
		'
		'BarProAgendyOrganizacie
		'
		Me.BarProAgendyOrganizacie.Caption = resources.GetString("BarProAgendyOrganizacie.Caption")
		Me.BarProAgendyOrganizacie.Id = 294
		Me.BarProAgendyOrganizacie.ImageOptions.Image = My.Resources.Resources.BO_Organization
		Me.BarProAgendyOrganizacie.Name = "BarProAgendyOrganizacie"
		'
		'BarProAgendyPrevadzky
		'
		Me.BarProAgendyPrevadzky.Caption = resources.GetString("BarProAgendyPrevadzky.Caption")
		Me.BarProAgendyPrevadzky.Id = 298
		Me.BarProAgendyPrevadzky.ImageOptions.Image = My.Resources.Resources.Meeting
		Me.BarProAgendyPrevadzky.Name = "BarProAgendyPrevadzky"
		'
		'BarProAgendyOsoby
		'
		Me.BarProAgendyOsoby.Caption = resources.GetString("BarProAgendyOsoby.Caption")
		Me.BarProAgendyOsoby.Id = 295
		Me.BarProAgendyOsoby.ImageOptions.Image = My.Resources.Resources.BO_Contact
		Me.BarProAgendyOsoby.Name = "BarProAgendyOsoby"
		'
		'BarProAgendyCisla
		'
		Me.BarProAgendyCisla.Caption = resources.GetString("BarProAgendyCisla.Caption")
		Me.BarProAgendyCisla.Id = 296
		Me.BarProAgendyCisla.ImageOptions.Image = My.Resources.Resources.Telephone
		Me.BarProAgendyCisla.Name = "BarProAgendyCisla"
		'
		'BarProCiselnikyPracovnici
		'
		Me.BarProCiselnikyPracovnici.Caption = resources.GetString("BarProCiselnikyPracovnici.Caption")
		Me.BarProCiselnikyPracovnici.Id = 517
		Me.BarProCiselnikyPracovnici.ImageOptions.Image = My.Resources.Resources.employees
		Me.BarProCiselnikyPracovnici.Name = "BarProCiselnikyPracovnici"
		'
		'BarHeaderProcesy
		'
		Me.BarHeaderProcesy.Caption = resources.GetString("BarHeaderProcesy.Caption")
		Me.BarHeaderProcesy.Id = 526
		Me.BarHeaderProcesy.Name = "BarHeaderProcesy"
		'
		'BarProAgendyObchodnePripady
		'
		Me.BarProAgendyObchodnePripady.Caption = resources.GetString("BarProAgendyObchodnePripady.Caption")
		Me.BarProAgendyObchodnePripady.Id = 299
		Me.BarProAgendyObchodnePripady.ImageOptions.Image = My.Resources.Resources.BO_Lead
		Me.BarProAgendyObchodnePripady.Name = "BarProAgendyObchodnePripady"
		'
		'BarProAgendyServisnePripady
		'
		Me.BarProAgendyServisnePripady.Caption = resources.GetString("BarProAgendyServisnePripady.Caption")
		Me.BarProAgendyServisnePripady.Id = 301
		Me.BarProAgendyServisnePripady.ImageOptions.Image = My.Resources.Resources.BO_servis
		Me.BarProAgendyServisnePripady.Name = "BarProAgendyServisnePripady"
		'
		'BarProAgendyProjekty
		'
		Me.BarProAgendyProjekty.Caption = resources.GetString("BarProAgendyProjekty.Caption")
		Me.BarProAgendyProjekty.Id = 302
		Me.BarProAgendyProjekty.ImageOptions.Image = My.Resources.Resources.Project_Centre1
		Me.BarProAgendyProjekty.Name = "BarProAgendyProjekty"
		'
		'BarProAgendyZakazky
		'
		Me.BarProAgendyZakazky.Caption = resources.GetString("BarProAgendyZakazky.Caption")
		Me.BarProAgendyZakazky.Id = 316
		Me.BarProAgendyZakazky.ImageOptions.Image = My.Resources.Resources.zakazka
		Me.BarProAgendyZakazky.Name = "BarProAgendyZakazky"
		'
		'BarProAgendyReklamacie
		'
		Me.BarProAgendyReklamacie.Caption = resources.GetString("BarProAgendyReklamacie.Caption")
		Me.BarProAgendyReklamacie.Id = 336
		Me.BarProAgendyReklamacie.ImageOptions.Image = My.Resources.Resources.reklamacia
		Me.BarProAgendyReklamacie.Name = "BarProAgendyReklamacie"
		Me.BarProAgendyReklamacie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
		'
		'BarProAgendyUlohy
		'
		Me.BarProAgendyUlohy.Caption = resources.GetString("BarProAgendyUlohy.Caption")
		Me.BarProAgendyUlohy.Id = 303
		Me.BarProAgendyUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
		Me.BarProAgendyUlohy.Name = "BarProAgendyUlohy"
		'
		'BarProAgendyCentrum
		'
		Me.BarProAgendyCentrum.Caption = resources.GetString("BarProAgendyCentrum.Caption")
		Me.BarProAgendyCentrum.Id = 293
		Me.BarProAgendyCentrum.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
		Me.BarProAgendyCentrum.Name = "BarProAgendyCentrum"
		'
		'BarProAgendyKalendar
		'
		Me.BarProAgendyKalendar.Caption = resources.GetString("BarProAgendyKalendar.Caption")
		Me.BarProAgendyKalendar.Id = 304
		Me.BarProAgendyKalendar.ImageOptions.Image = My.Resources.Resources.BO_Appointment
		Me.BarProAgendyKalendar.Name = "BarProAgendyKalendar"
		'
		'BarSubItemRozsireneSchvalovanie
		'
		Me.BarSubItemRozsireneSchvalovanie.Caption = resources.GetString("BarSubItemRozsireneSchvalovanie.Caption")
		Me.BarSubItemRozsireneSchvalovanie.Id = 498
		Me.BarSubItemRozsireneSchvalovanie.ImageOptions.Image = My.Resources.Resources.document_check
		Me.BarSubItemRozsireneSchvalovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarProSchvalovacieUkonyMoje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProDokumentyPrijate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProDokumentyNaOverenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProDokumentyPrebiehajuce), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProDokumentyDokoncene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProDokumentyNaSchvalenie, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProSchvalovacieUkony), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProZiadanky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProDefinicieSchvalovania), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProSablonyMailov)})
		Me.BarSubItemRozsireneSchvalovanie.Name = "BarSubItemRozsireneSchvalovanie"
		'
		'BarProSchvalovacieUkonyMoje
		'
		Me.BarProSchvalovacieUkonyMoje.Caption = resources.GetString("BarProSchvalovacieUkonyMoje.Caption")
		Me.BarProSchvalovacieUkonyMoje.Id = 502
		Me.BarProSchvalovacieUkonyMoje.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
		Me.BarProSchvalovacieUkonyMoje.Name = "BarProSchvalovacieUkonyMoje"
		'
		'BarProDokumentyPrijate
		'
		Me.BarProDokumentyPrijate.Caption = resources.GetString("BarProDokumentyPrijate.Caption")
		Me.BarProDokumentyPrijate.Id = 505
		Me.BarProDokumentyPrijate.Name = "BarProDokumentyPrijate"
		'
		'BarProDokumentyNaOverenie
		'
		Me.BarProDokumentyNaOverenie.Caption = resources.GetString("BarProDokumentyNaOverenie.Caption")
		Me.BarProDokumentyNaOverenie.Id = 506
		Me.BarProDokumentyNaOverenie.Name = "BarProDokumentyNaOverenie"
		'
		'BarProDokumentyPrebiehajuce
		'
		Me.BarProDokumentyPrebiehajuce.Caption = resources.GetString("BarProDokumentyPrebiehajuce.Caption")
		Me.BarProDokumentyPrebiehajuce.Id = 507
		Me.BarProDokumentyPrebiehajuce.Name = "BarProDokumentyPrebiehajuce"
		'
		'BarProDokumentyDokoncene
		'
		Me.BarProDokumentyDokoncene.Caption = resources.GetString("BarProDokumentyDokoncene.Caption")
		Me.BarProDokumentyDokoncene.Id = 508
		Me.BarProDokumentyDokoncene.Name = "BarProDokumentyDokoncene"
		'
		'BarProDokumentyNaSchvalenie
		'
		Me.BarProDokumentyNaSchvalenie.Caption = resources.GetString("BarProDokumentyNaSchvalenie.Caption")
		Me.BarProDokumentyNaSchvalenie.Id = 499
		Me.BarProDokumentyNaSchvalenie.ImageOptions.Image = My.Resources.Resources.document_text_ok
		Me.BarProDokumentyNaSchvalenie.Name = "BarProDokumentyNaSchvalenie"
		'
		'BarProSchvalovacieUkony
		'
		Me.BarProSchvalovacieUkony.Caption = resources.GetString("BarProSchvalovacieUkony.Caption")
		Me.BarProSchvalovacieUkony.Id = 501
		Me.BarProSchvalovacieUkony.ImageOptions.Image = My.Resources.Resources.document_check
		Me.BarProSchvalovacieUkony.Name = "BarProSchvalovacieUkony"
		'
		'BarProZiadanky
		'
		Me.BarProZiadanky.Caption = resources.GetString("BarProZiadanky.Caption")
		Me.BarProZiadanky.Id = 522
		Me.BarProZiadanky.ImageOptions.Image = My.Resources.Resources.assignto_16x16
		Me.BarProZiadanky.ImageOptions.LargeImage = My.Resources.Resources.assignto_32x32
		Me.BarProZiadanky.Name = "BarProZiadanky"
		'
		'BarHeaderItem3
		'
		Me.BarHeaderItem3.Caption = resources.GetString("BarHeaderItem3.Caption")
		Me.BarHeaderItem3.Id = 527
		Me.BarHeaderItem3.Name = "BarHeaderItem3"
		'
		'BarProDefinicieSchvalovania
		'
		Me.BarProDefinicieSchvalovania.Caption = resources.GetString("BarProDefinicieSchvalovania.Caption")
		Me.BarProDefinicieSchvalovania.Id = 500
		Me.BarProDefinicieSchvalovania.ImageOptions.Image = My.Resources.Resources.document_gear
		Me.BarProDefinicieSchvalovania.Name = "BarProDefinicieSchvalovania"
		'
		'BarProSablonyMailov
		'
		Me.BarProSablonyMailov.Caption = resources.GetString("BarProSablonyMailov.Caption")
		Me.BarProSablonyMailov.Id = 503
		Me.BarProSablonyMailov.ImageOptions.Image = My.Resources.Resources.Mail_Template
		Me.BarProSablonyMailov.Name = "BarProSablonyMailov"
		'
		'BarHeaderEvidencie
		'
		Me.BarHeaderEvidencie.Caption = resources.GetString("BarHeaderEvidencie.Caption")
		Me.BarHeaderEvidencie.Id = 529
		Me.BarHeaderEvidencie.Name = "BarHeaderEvidencie"
		'
		'BarProAgendyVykazPrac
		'
		Me.BarProAgendyVykazPrac.Caption = resources.GetString("BarProAgendyVykazPrac.Caption")
		Me.BarProAgendyVykazPrac.Id = 315
		Me.BarProAgendyVykazPrac.ImageOptions.Image = My.Resources.Resources.VykazPrace
		Me.BarProAgendyVykazPrac.Name = "BarProAgendyVykazPrac"
		'
		'BarProAgendyZariadenia
		'
		Me.BarProAgendyZariadenia.Caption = resources.GetString("BarProAgendyZariadenia.Caption")
		Me.BarProAgendyZariadenia.Id = 300
		Me.BarProAgendyZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
		Me.BarProAgendyZariadenia.Name = "BarProAgendyZariadenia"
		'
		'BarProAgendyOopp
		'
		Me.BarProAgendyOopp.Caption = resources.GetString("BarProAgendyOopp.Caption")
		Me.BarProAgendyOopp.Id = 512
		Me.BarProAgendyOopp.ImageOptions.Image = My.Resources.Resources.boemployee_16x16
		Me.BarProAgendyOopp.Name = "BarProAgendyOopp"
		'
		'BarSubItem1
		'
		Me.BarSubItem1.Caption = resources.GetString("BarSubItem1.Caption")
		Me.BarSubItem1.Id = 528
		Me.BarSubItem1.ImageOptions.Image = My.Resources.Resources.BO_Contract
		Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmluvy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNavrhZmluvy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmluvyDodavatel)})
		Me.BarSubItem1.Name = "BarSubItem1"
		'
		'BarButtonItemZmluvy
		'
		Me.BarButtonItemZmluvy.Caption = resources.GetString("BarButtonItemZmluvy.Caption")
		Me.BarButtonItemZmluvy.Id = 519
		Me.BarButtonItemZmluvy.ImageOptions.Image = My.Resources.Resources.BO_Contract
		Me.BarButtonItemZmluvy.Name = "BarButtonItemZmluvy"
		'
		'BarButtonItemNavrhZmluvy
		'
		Me.BarButtonItemNavrhZmluvy.Caption = resources.GetString("BarButtonItemNavrhZmluvy.Caption")
		Me.BarButtonItemNavrhZmluvy.Id = 520
		Me.BarButtonItemNavrhZmluvy.ImageOptions.Image = My.Resources.Resources.BO_Contract
		Me.BarButtonItemNavrhZmluvy.Name = "BarButtonItemNavrhZmluvy"
		'
		'BarButtonItemZmluvyDodavatel
		'
		Me.BarButtonItemZmluvyDodavatel.Caption = resources.GetString("BarButtonItemZmluvyDodavatel.Caption")
		Me.BarButtonItemZmluvyDodavatel.Id = 521
		Me.BarButtonItemZmluvyDodavatel.ImageOptions.Image = My.Resources.Resources.contract_to_customer
		Me.BarButtonItemZmluvyDodavatel.Name = "BarButtonItemZmluvyDodavatel"
		'
		'BarProAgendyDokumenty
		'
		Me.BarProAgendyDokumenty.Caption = resources.GetString("BarProAgendyDokumenty.Caption")
		Me.BarProAgendyDokumenty.Id = 314
		Me.BarProAgendyDokumenty.ImageOptions.Image = My.Resources.Resources.Attachment1
		Me.BarProAgendyDokumenty.Name = "BarProAgendyDokumenty"
		'
		'BarProAgendyZaznamySkoleni
		'
		Me.BarProAgendyZaznamySkoleni.Caption = resources.GetString("BarProAgendyZaznamySkoleni.Caption")
		Me.BarProAgendyZaznamySkoleni.Id = 531
		Me.BarProAgendyZaznamySkoleni.ImageOptions.Image = My.Resources.Resources.BO_Contract
		Me.BarProAgendyZaznamySkoleni.Name = "BarProAgendyZaznamySkoleni"
		'
		'BarProAgendyOsvedceniaOsob
		'
		Me.BarProAgendyOsvedceniaOsob.Caption = resources.GetString("BarProAgendyOsvedceniaOsob.Caption")
		Me.BarProAgendyOsvedceniaOsob.Id = 511
		Me.BarProAgendyOsvedceniaOsob.ImageOptions.Image = My.Resources.Resources.BO_Contract
		Me.BarProAgendyOsvedceniaOsob.Name = "BarProAgendyOsvedceniaOsob"
		'
		'BarProAgendyHodnotenia
		'
		Me.BarProAgendyHodnotenia.Caption = resources.GetString("BarProAgendyHodnotenia.Caption")
		Me.BarProAgendyHodnotenia.Id = 518
		Me.BarProAgendyHodnotenia.ImageOptions.Image = My.Resources.Resources.reklamacia
		Me.BarProAgendyHodnotenia.Name = "BarProAgendyHodnotenia"
		'
		'BarProAgendyDochadzka
		'
		Me.BarProAgendyDochadzka.Caption = resources.GetString("BarProAgendyDochadzka.Caption")
		Me.BarProAgendyDochadzka.Id = 510
		Me.BarProAgendyDochadzka.ImageOptions.Image = My.Resources.Resources.DayView_16x16
		Me.BarProAgendyDochadzka.Name = "BarProAgendyDochadzka"
		'
		'BarProAgendySumarDochadzky
		'
		Me.BarProAgendySumarDochadzky.Caption = resources.GetString("BarProAgendySumarDochadzky.Caption")
		Me.BarProAgendySumarDochadzky.Id = 515
		Me.BarProAgendySumarDochadzky.Name = "BarProAgendySumarDochadzky"
		'
		'BarProAgendyVyjazdy
		'
		Me.BarProAgendyVyjazdy.Caption = resources.GetString("BarProAgendyVyjazdy.Caption")
		Me.BarProAgendyVyjazdy.Id = 509
		Me.BarProAgendyVyjazdy.ImageOptions.Image = CType(resources.GetObject("BarProAgendyVyjazdy.ImageOptions.Image"), System.Drawing.Image)
		Me.BarProAgendyVyjazdy.ImageOptions.LargeImage = CType(resources.GetObject("BarProAgendyVyjazdy.ImageOptions.LargeImage"), System.Drawing.Image)
		Me.BarProAgendyVyjazdy.Name = "BarProAgendyVyjazdy"
		'
		'BarHeaderKomunikacia
		'
		Me.BarHeaderKomunikacia.Caption = resources.GetString("BarHeaderKomunikacia.Caption")
		Me.BarHeaderKomunikacia.Id = 530
		Me.BarHeaderKomunikacia.Name = "BarHeaderKomunikacia"
		'
		'BarSubItemMailingPRO
		'
		Me.BarSubItemMailingPRO.Caption = resources.GetString("BarSubItemMailingPRO.Caption")
		Me.BarSubItemMailingPRO.Id = 306
		Me.BarSubItemMailingPRO.ImageOptions.Image = My.Resources.Resources.Contact_Mail_21
		Me.BarSubItemMailingPRO.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyEMailingy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyDistribucneZoznamy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyPostMailing)})
		Me.BarSubItemMailingPRO.Name = "BarSubItemMailingPRO"
		'
		'BarProAgendyEMailingy
		'
		Me.BarProAgendyEMailingy.Caption = resources.GetString("BarProAgendyEMailingy.Caption")
		Me.BarProAgendyEMailingy.Id = 307
		Me.BarProAgendyEMailingy.ImageOptions.Image = My.Resources.Resources.Mail_Template
		Me.BarProAgendyEMailingy.Name = "BarProAgendyEMailingy"
		'
		'BarProAgendyDistribucneZoznamy
		'
		Me.BarProAgendyDistribucneZoznamy.Caption = resources.GetString("BarProAgendyDistribucneZoznamy.Caption")
		Me.BarProAgendyDistribucneZoznamy.Id = 308
		Me.BarProAgendyDistribucneZoznamy.ImageOptions.Image = My.Resources.Resources.Members_Select
		Me.BarProAgendyDistribucneZoznamy.Name = "BarProAgendyDistribucneZoznamy"
		'
		'BarProAgendyPostMailing
		'
		Me.BarProAgendyPostMailing.Caption = resources.GetString("BarProAgendyPostMailing.Caption")
		Me.BarProAgendyPostMailing.Id = 309
		Me.BarProAgendyPostMailing.ImageOptions.Image = My.Resources.Resources.Letter
		Me.BarProAgendyPostMailing.Name = "BarProAgendyPostMailing"
		'
		'BarSubItemPostaPRO
		'
		Me.BarSubItemPostaPRO.Caption = resources.GetString("BarSubItemPostaPRO.Caption")
		Me.BarSubItemPostaPRO.Id = 310
		Me.BarSubItemPostaPRO.ImageOptions.Image = My.Resources.Resources.Mail1
		Me.BarSubItemPostaPRO.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyPosta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProInPosta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProOutPosta)})
		Me.BarSubItemPostaPRO.Name = "BarSubItemPostaPRO"
		'
		'BarProAgendyPosta
		'
		Me.BarProAgendyPosta.Caption = resources.GetString("BarProAgendyPosta.Caption")
		Me.BarProAgendyPosta.Id = 311
		Me.BarProAgendyPosta.ImageOptions.Image = My.Resources.Resources.Mail1
		Me.BarProAgendyPosta.Name = "BarProAgendyPosta"
		'
		'BarProInPosta
		'
		Me.BarProInPosta.Caption = resources.GetString("BarProInPosta.Caption")
		Me.BarProInPosta.Id = 312
		Me.BarProInPosta.ImageOptions.Image = My.Resources.Resources.MailIn
		Me.BarProInPosta.Name = "BarProInPosta"
		'
		'BarProOutPosta
		'
		Me.BarProOutPosta.Caption = resources.GetString("BarProOutPosta.Caption")
		Me.BarProOutPosta.Id = 313
		Me.BarProOutPosta.ImageOptions.Image = My.Resources.Resources.MailOut
		Me.BarProOutPosta.Name = "BarProOutPosta"
		'
		'BarProAgendySprava
		'
		Me.BarProAgendySprava.Caption = resources.GetString("BarProAgendySprava.Caption")
		Me.BarProAgendySprava.Id = 305
		Me.BarProAgendySprava.ImageOptions.Image = My.Resources.Resources.Sprava16x16
		Me.BarProAgendySprava.Name = "BarProAgendySprava"
		'
		'BarSubItemUstrednaPro
		'
		Me.BarSubItemUstrednaPro.Caption = resources.GetString("BarSubItemUstrednaPro.Caption")
		Me.BarSubItemUstrednaPro.Id = 318
		Me.BarSubItemUstrednaPro.ImageOptions.Image = My.Resources.Resources.BO_Phone
		Me.BarSubItemUstrednaPro.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyHistoriaHovorov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendyHistoriaSMS)})
		Me.BarSubItemUstrednaPro.Name = "BarSubItemUstrednaPro"
		'
		'BarProAgendyHistoriaHovorov
		'
		Me.BarProAgendyHistoriaHovorov.Caption = resources.GetString("BarProAgendyHistoriaHovorov.Caption")
		Me.BarProAgendyHistoriaHovorov.Id = 319
		Me.BarProAgendyHistoriaHovorov.ImageOptions.Image = My.Resources.Resources.BO_Phone
		Me.BarProAgendyHistoriaHovorov.Name = "BarProAgendyHistoriaHovorov"
		'
		'BarProAgendyHistoriaSMS
		'
		Me.BarProAgendyHistoriaSMS.Caption = resources.GetString("BarProAgendyHistoriaSMS.Caption")
		Me.BarProAgendyHistoriaSMS.Id = 320
		Me.BarProAgendyHistoriaSMS.ImageOptions.Image = My.Resources.Resources.Mail_Template
		Me.BarProAgendyHistoriaSMS.Name = "BarProAgendyHistoriaSMS"
		'
		'BarProAgendySchvalovanie
		'
		Me.BarProAgendySchvalovanie.Caption = resources.GetString("BarProAgendySchvalovanie.Caption")
		Me.BarProAgendySchvalovanie.Id = 317
		Me.BarProAgendySchvalovanie.ImageOptions.Image = My.Resources.Resources.document_check
		Me.BarProAgendySchvalovanie.Name = "BarProAgendySchvalovanie"
		'
		'BarSubItemNastaveniaSchvalovania
		'
		Me.BarSubItemNastaveniaSchvalovania.Caption = resources.GetString("BarSubItemNastaveniaSchvalovania.Caption")
		Me.BarSubItemNastaveniaSchvalovania.Id = 504
		Me.BarSubItemNastaveniaSchvalovania.ImageOptions.Image = My.Resources.Resources.document_check
		Me.BarSubItemNastaveniaSchvalovania.Name = "BarSubItemNastaveniaSchvalovania"
		'
		'BarProRychleVolby
		'
		Me.BarProRychleVolby.Caption = resources.GetString("BarProRychleVolby.Caption")
		Me.BarProRychleVolby.Id = 321
		Me.BarProRychleVolby.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleNovaUloha), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleNovyProjekt), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleNovaOrganizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleNovaSprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleNovaPosta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleNovyVykazPrace)})
		Me.BarProRychleVolby.Name = "BarProRychleVolby"
		'
		'BarProRychleNovaUloha
		'
		Me.BarProRychleNovaUloha.Caption = resources.GetString("BarProRychleNovaUloha.Caption")
		Me.BarProRychleNovaUloha.Id = 323
		Me.BarProRychleNovaUloha.ImageOptions.Image = My.Resources.Resources.BO_Task_New
		Me.BarProRychleNovaUloha.Name = "BarProRychleNovaUloha"
		'
		'BarProRychleNovyProjekt
		'
		Me.BarProRychleNovyProjekt.Caption = resources.GetString("BarProRychleNovyProjekt.Caption")
		Me.BarProRychleNovyProjekt.Id = 324
		Me.BarProRychleNovyProjekt.ImageOptions.Image = My.Resources.Resources.ProjektOP_New
		Me.BarProRychleNovyProjekt.Name = "BarProRychleNovyProjekt"
		'
		'BarProRychleNovaOrganizacia
		'
		Me.BarProRychleNovaOrganizacia.Caption = resources.GetString("BarProRychleNovaOrganizacia.Caption")
		Me.BarProRychleNovaOrganizacia.Id = 325
		Me.BarProRychleNovaOrganizacia.ImageOptions.Image = My.Resources.Resources.BO_Organization_New
		Me.BarProRychleNovaOrganizacia.Name = "BarProRychleNovaOrganizacia"
		'
		'BarProRychleNovaSprava
		'
		Me.BarProRychleNovaSprava.Caption = resources.GetString("BarProRychleNovaSprava.Caption")
		Me.BarProRychleNovaSprava.Id = 326
		Me.BarProRychleNovaSprava.ImageOptions.Image = My.Resources.Resources.SpravaNew16x16
		Me.BarProRychleNovaSprava.Name = "BarProRychleNovaSprava"
		'
		'BarProRychleNovaPosta
		'
		Me.BarProRychleNovaPosta.Caption = resources.GetString("BarProRychleNovaPosta.Caption")
		Me.BarProRychleNovaPosta.Id = 327
		Me.BarProRychleNovaPosta.ImageOptions.Image = My.Resources.Resources.Mail1_New
		Me.BarProRychleNovaPosta.Name = "BarProRychleNovaPosta"
		'
		'BarProRychleNovyVykazPrace
		'
		Me.BarProRychleNovyVykazPrace.Caption = resources.GetString("BarProRychleNovyVykazPrace.Caption")
		Me.BarProRychleNovyVykazPrace.Id = 328
		Me.BarProRychleNovyVykazPrace.ImageOptions.Image = My.Resources.Resources.VykazPraceNew
		Me.BarProRychleNovyVykazPrace.Name = "BarProRychleNovyVykazPrace"
		'
		'BarProNastroje
		'
		Me.BarProNastroje.Caption = resources.GetString("BarProNastroje.Caption")
		Me.BarProNastroje.Id = 322
		Me.BarProNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXLS2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSystemImportDODOD, True)})
		Me.BarProNastroje.Name = "BarProNastroje"
		'
		'BarMenuPro
		'
		Me.BarMenuPro.BarName = "PRO"
		Me.BarMenuPro.DockCol = 0
		Me.BarMenuPro.DockRow = 0
		Me.BarMenuPro.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.BarMenuPro.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisPRO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProAgendy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProNastroje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProRychleVolby)})
		Me.BarMenuPro.Text = "PRO"
		Me.BarMenuPro.Visible = False
		'
		'BarProCiselniky
		'
		Me.BarProCiselniky.Caption = resources.GetString("BarProCiselniky.Caption")
		Me.BarProCiselniky.Id = 513
		Me.BarProCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarProCiselnikySablonyPripadov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProCiselnikyKartyOOPP, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProCiselnikySkupinyOOPP)})
		Me.BarProCiselniky.Name = "BarProCiselniky"
		'
		'BarProCiselnikySablonyPripadov
		'
		Me.BarProCiselnikySablonyPripadov.Caption = resources.GetString("BarProCiselnikySablonyPripadov.Caption")
		Me.BarProCiselnikySablonyPripadov.Id = 523
		Me.BarProCiselnikySablonyPripadov.Name = "BarProCiselnikySablonyPripadov"
		'
		'BarProCiselnikyKartyOOPP
		'
		Me.BarProCiselnikyKartyOOPP.Caption = resources.GetString("BarProCiselnikyKartyOOPP.Caption")
		Me.BarProCiselnikyKartyOOPP.Id = 514
		Me.BarProCiselnikyKartyOOPP.Name = "BarProCiselnikyKartyOOPP"
		'
		'BarProCiselnikySkupinyOOPP
		'
		Me.BarProCiselnikySkupinyOOPP.Caption = resources.GetString("BarProCiselnikySkupinyOOPP.Caption")
		Me.BarProCiselnikySkupinyOOPP.Id = 516
		Me.BarProCiselnikySkupinyOOPP.Name = "BarProCiselnikySkupinyOOPP"
		'
		'BarManagerMdi
		'
		Me.BarManagerMdi.AllowMoveBarOnToolbar = False
		Me.BarManagerMdi.AllowShowToolbarsPopup = False
		Me.BarManagerMdi.AutoSaveInRegistry = True
		Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuPro})
		Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
		Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
		Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
		Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
		Me.BarManagerMdi.Form = Me
		Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSystemImportCRM, Me.BarSystemImportDODOD, Me.BarNadpisPRO, Me.BarProAgendy, Me.BarProAgendyCentrum, Me.BarProAgendyOrganizacie, Me.BarProAgendyOsoby, Me.BarProAgendyCisla, Me.BarProAgendyPrevadzky, Me.BarProAgendyObchodnePripady, Me.BarProAgendyZariadenia, Me.BarProAgendyServisnePripady, Me.BarProAgendyProjekty, Me.BarProAgendyUlohy, Me.BarProAgendyKalendar, Me.BarProAgendySprava, Me.BarSubItemMailingPRO, Me.BarProAgendyEMailingy, Me.BarProAgendyDistribucneZoznamy, Me.BarProAgendyPostMailing, Me.BarSubItemPostaPRO, Me.BarProAgendyPosta, Me.BarProInPosta, Me.BarProOutPosta, Me.BarProAgendyDokumenty, Me.BarProAgendyVykazPrac, Me.BarProAgendyZakazky, Me.BarProAgendySchvalovanie, Me.BarSubItemUstrednaPro, Me.BarProAgendyHistoriaHovorov, Me.BarProAgendyHistoriaSMS, Me.BarProRychleVolby, Me.BarProNastroje, Me.BarProRychleNovaUloha, Me.BarProRychleNovyProjekt, Me.BarProRychleNovaOrganizacia, Me.BarProRychleNovaSprava, Me.BarProRychleNovaPosta, Me.BarProRychleNovyVykazPrace, Me.BarProAgendyReklamacie, Me.BarButtonItemXLS2, Me.BarSubItemRozsireneSchvalovanie, Me.BarProDokumentyNaSchvalenie, Me.BarProDefinicieSchvalovania, Me.BarProSchvalovacieUkony, Me.BarProSchvalovacieUkonyMoje, Me.BarProSablonyMailov, Me.BarSubItemNastaveniaSchvalovania, Me.BarProDokumentyPrijate, Me.BarProDokumentyNaOverenie, Me.BarProDokumentyPrebiehajuce, Me.BarProDokumentyDokoncene, Me.BarProAgendyVyjazdy, Me.BarProAgendyDochadzka, Me.BarProAgendyOsvedceniaOsob, Me.BarProAgendyOopp, Me.BarProCiselniky, Me.BarProCiselnikyKartyOOPP, Me.BarProAgendySumarDochadzky, Me.BarProCiselnikySkupinyOOPP, Me.BarProCiselnikyPracovnici, Me.BarProAgendyHodnotenia, Me.BarButtonItemZmluvy, Me.BarButtonItemNavrhZmluvy, Me.BarButtonItemZmluvyDodavatel, Me.BarProZiadanky, Me.BarProCiselnikySablonyPripadov, Me.BarHeaderKontakty, Me.BarButtonItem1, Me.BarHeaderProcesy, Me.BarHeaderItem3, Me.BarSubItem1, Me.BarHeaderEvidencie, Me.BarHeaderKomunikacia, Me.BarProAgendyZaznamySkoleni})
		Me.BarManagerMdi.MaxItemId = 532
		Me.BarManagerMdi.ShowScreenTipsInMenus = True
		'
		'barDockControlTop
		'
		Me.barDockControlTop.CausesValidation = False
		Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
		Me.barDockControlTop.Manager = Me.BarManagerMdi
		Me.barDockControlTop.Size = New System.Drawing.Size(419, 20)
		'
		'barDockControlBottom
		'
		Me.barDockControlBottom.CausesValidation = False
		Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.barDockControlBottom.Location = New System.Drawing.Point(0, 107)
		Me.barDockControlBottom.Manager = Me.BarManagerMdi
		Me.barDockControlBottom.Size = New System.Drawing.Size(419, 0)
		'
		'barDockControlLeft
		'
		Me.barDockControlLeft.CausesValidation = False
		Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
		Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
		Me.barDockControlLeft.Manager = Me.BarManagerMdi
		Me.barDockControlLeft.Size = New System.Drawing.Size(0, 87)
		'
		'barDockControlRight
		'
		Me.barDockControlRight.CausesValidation = False
		Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
		Me.barDockControlRight.Location = New System.Drawing.Point(419, 20)
		Me.barDockControlRight.Manager = Me.BarManagerMdi
		Me.barDockControlRight.Size = New System.Drawing.Size(0, 87)
		'
		'BarButtonItem1
		'
		Me.BarButtonItem1.Caption = "BarButtonItem1"
		Me.BarButtonItem1.Id = 525
		Me.BarButtonItem1.Name = "BarButtonItem1"
		'
		'MenuPRO
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.barDockControlLeft)
		Me.Controls.Add(Me.barDockControlRight)
		Me.Controls.Add(Me.barDockControlBottom)
		Me.Controls.Add(Me.barDockControlTop)
		Me.Name = "MenuPRO"
		Me.Size = New System.Drawing.Size(419, 107)
		CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents BarSystemImportCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportDODOD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarNadpisPRO As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarProAgendy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarProAgendyCentrum As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyPrevadzky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyCisla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyObchodnePripady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyServisnePripady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyProjekty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyZakazky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendySchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyReklamacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyUlohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendySprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyVykazPrac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyKalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemMailingPRO As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarProAgendyEMailingy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyDistribucneZoznamy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyPostMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemPostaPRO As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarProAgendyPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProInPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProOutPosta As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyDokumenty As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemUstrednaPro As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarProAgendyHistoriaHovorov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyHistoriaSMS As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProRychleVolby As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarProRychleNovaUloha As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProRychleNovyProjekt As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProRychleNovaOrganizacia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProRychleNovaSprava As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProRychleNovaPosta As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProRychleNovyVykazPrace As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProNastroje As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarMenuPro As DevExpress.XtraBars.Bar
	Friend WithEvents BarManagerMdi As Fw.Win.bBarManager
	Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
	Friend WithEvents BarButtonItemXLS2 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemRozsireneSchvalovanie As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarProDokumentyNaSchvalenie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProDefinicieSchvalovania As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProSchvalovacieUkony As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProSchvalovacieUkonyMoje As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProSablonyMailov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemNastaveniaSchvalovania As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarProDokumentyPrijate As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProDokumentyNaOverenie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProDokumentyPrebiehajuce As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProDokumentyDokoncene As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyVyjazdy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyDochadzka As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyOsvedceniaOsob As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyOopp As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProCiselniky As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarProCiselnikyKartyOOPP As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendySumarDochadzky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProCiselnikySkupinyOOPP As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProCiselnikyPracovnici As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProAgendyHodnotenia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemZmluvy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemNavrhZmluvy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemZmluvyDodavatel As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProZiadanky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarProCiselnikySablonyPripadov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarHeaderKontakty As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarHeaderProcesy As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarHeaderEvidencie As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarHeaderKomunikacia As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarProAgendyZaznamySkoleni As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
