<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuVTZ
    Inherits ObneDor.Fw.Win.MenuMain

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuVTZ))
        Me.BarNadpisVTZ = New DevExpress.XtraBars.BarStaticItem()
        Me.BarVtzAgendy = New DevExpress.XtraBars.BarSubItem()
        Me.BarVTZAgendyOrgObjZarPre = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyPrevadzky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyObjekty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyZariadenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyDraha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyElektricke = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyPHP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyPlynove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyTlakove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyZdvihacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyUzavery = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyHydrant = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyNezaradene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyKalibracia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyPrehliadky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyNedostatky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyPoruchy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemRevizneSpravy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonVTZSablonyRS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZTextyRS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZHromadneRS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyOsvedceniaOsob = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendySkoleneOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyPlanSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyStatistikaSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVTZAgendyVykazyPrac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemxls2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportVtz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVtzCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonVTZSkupiny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZCisDefPrehliadky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZDruhyNedostatkov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZNahradzovanieSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZDefinicieSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZDefinicieMerani = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZVonkajsieVplyvy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVTZDefinicieKontrol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarWorkspaceMenuItem1 = New DevExpress.XtraBars.BarWorkspaceMenuItem()
        Me.BarMenuVtz = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarVTZAgendyNadrze = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisVTZ
        '
        Me.BarNadpisVTZ.Caption = "VTZ"
        Me.BarNadpisVTZ.Id = 18
        Me.BarNadpisVTZ.Name = "BarNadpisVTZ"
        Me.BarNadpisVTZ.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarVtzAgendy
        '
        Me.BarVtzAgendy.Caption = "Agendy"
        Me.BarVtzAgendy.Id = 20
        Me.BarVtzAgendy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyOrgObjZarPre), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyPrevadzky), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarVTZAgendyObjekty, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarVTZAgendyZariadenia, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyDraha), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyElektricke), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyPlynove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyTlakove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyZdvihacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyNezaradene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyPHP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyUzavery), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyHydrant), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyNadrze), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyKalibracia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyPrehliadky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyNedostatky), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarVTZAgendyPoruchy, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemRevizneSpravy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyOsvedceniaOsob, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendySkoleneOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyPlanSkoleni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyStatistikaSkoleni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVTZAgendyVykazyPrac, True)})
        Me.BarVtzAgendy.Name = "BarVtzAgendy"
        '
        'BarVTZAgendyOrgObjZarPre
        '
        Me.BarVTZAgendyOrgObjZarPre.Caption = "Organizácie - Objekty - Zariadenia - Prehliadky"
        Me.BarVTZAgendyOrgObjZarPre.Id = 333
        Me.BarVTZAgendyOrgObjZarPre.ImageOptions.Image = My.Resources.Resources.BO_servis
        Me.BarVTZAgendyOrgObjZarPre.Name = "BarVTZAgendyOrgObjZarPre"
        Me.BarVTZAgendyOrgObjZarPre.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarVTZAgendyOrganizacie
        '
        Me.BarVTZAgendyOrganizacie.Caption = "Organizácie"
        Me.BarVTZAgendyOrganizacie.Id = 87
        Me.BarVTZAgendyOrganizacie.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyOrganizacie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyOrganizacie.Name = "BarVTZAgendyOrganizacie"
        '
        'BarVTZAgendyPrevadzky
        '
        Me.BarVTZAgendyPrevadzky.Caption = "Prevádzky"
        Me.BarVTZAgendyPrevadzky.Id = 501
        Me.BarVTZAgendyPrevadzky.ImageOptions.Image = My.Resources.Resources.Meeting
        Me.BarVTZAgendyPrevadzky.Name = "BarVTZAgendyPrevadzky"
        '
        'BarVTZAgendyObjekty
        '
        Me.BarVTZAgendyObjekty.Caption = "Objekty"
        Me.BarVTZAgendyObjekty.Id = 121
        Me.BarVTZAgendyObjekty.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyObjekty.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyObjekty.Name = "BarVTZAgendyObjekty"
        '
        'BarVTZAgendyZariadenia
        '
        Me.BarVTZAgendyZariadenia.Caption = "Zariadenia"
        Me.BarVTZAgendyZariadenia.Id = 506
        Me.BarVTZAgendyZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.BarVTZAgendyZariadenia.Name = "BarVTZAgendyZariadenia"
        '
        'BarVTZAgendyDraha
        '
        Me.BarVTZAgendyDraha.Caption = "Dráha"
        Me.BarVTZAgendyDraha.Id = 73
        Me.BarVTZAgendyDraha.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyDraha.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyDraha.Name = "BarVTZAgendyDraha"
        '
        'BarVTZAgendyElektricke
        '
        Me.BarVTZAgendyElektricke.Caption = "Elektrické"
        Me.BarVTZAgendyElektricke.Id = 74
        Me.BarVTZAgendyElektricke.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyElektricke.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyElektricke.Name = "BarVTZAgendyElektricke"
        '
        'BarVTZAgendyPHP
        '
        Me.BarVTZAgendyPHP.Caption = "PHP"
        Me.BarVTZAgendyPHP.Id = 77
        Me.BarVTZAgendyPHP.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyPHP.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyPHP.Name = "BarVTZAgendyPHP"
        '
        'BarVTZAgendyPlynove
        '
        Me.BarVTZAgendyPlynove.Caption = "Plynové"
        Me.BarVTZAgendyPlynove.Id = 76
        Me.BarVTZAgendyPlynove.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyPlynove.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyPlynove.Name = "BarVTZAgendyPlynove"
        '
        'BarVTZAgendyTlakove
        '
        Me.BarVTZAgendyTlakove.Caption = "Tlakové"
        Me.BarVTZAgendyTlakove.Id = 75
        Me.BarVTZAgendyTlakove.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyTlakove.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyTlakove.Name = "BarVTZAgendyTlakove"
        '
        'BarVTZAgendyZdvihacie
        '
        Me.BarVTZAgendyZdvihacie.Caption = "Zdvíhacie"
        Me.BarVTZAgendyZdvihacie.Id = 71
        Me.BarVTZAgendyZdvihacie.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyZdvihacie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyZdvihacie.Name = "BarVTZAgendyZdvihacie"
        '
        'BarVTZAgendyUzavery
        '
        Me.BarVTZAgendyUzavery.Caption = "Požiarne uzávery"
        Me.BarVTZAgendyUzavery.Id = 90
        Me.BarVTZAgendyUzavery.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyUzavery.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyUzavery.Name = "BarVTZAgendyUzavery"
        '
        'BarVTZAgendyHydrant
        '
        Me.BarVTZAgendyHydrant.Caption = "Hydrantové systémy"
        Me.BarVTZAgendyHydrant.Id = 91
        Me.BarVTZAgendyHydrant.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyHydrant.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyHydrant.Name = "BarVTZAgendyHydrant"
        '
        'BarVTZAgendyNezaradene
        '
        Me.BarVTZAgendyNezaradene.Caption = "Nezaradené"
        Me.BarVTZAgendyNezaradene.Id = 78
        Me.BarVTZAgendyNezaradene.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyNezaradene.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyNezaradene.Name = "BarVTZAgendyNezaradene"
        '
        'BarVTZAgendyKalibracia
        '
        Me.BarVTZAgendyKalibracia.Caption = "Kalibrácia"
        Me.BarVTZAgendyKalibracia.Id = 330
        Me.BarVTZAgendyKalibracia.ImageOptions.Image = My.Resources.Resources.gaugestylehalfcircular_16x16
        Me.BarVTZAgendyKalibracia.ImageOptions.LargeImage = My.Resources.Resources.gaugestylehalfcircular_32x32
        Me.BarVTZAgendyKalibracia.Name = "BarVTZAgendyKalibracia"
        Me.BarVTZAgendyKalibracia.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarVTZAgendyPrehliadky
        '
        Me.BarVTZAgendyPrehliadky.Caption = "Prehliadky"
        Me.BarVTZAgendyPrehliadky.Id = 82
        Me.BarVTZAgendyPrehliadky.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyPrehliadky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyPrehliadky.Name = "BarVTZAgendyPrehliadky"
        '
        'BarVTZAgendyNedostatky
        '
        Me.BarVTZAgendyNedostatky.Caption = "Nedostatky"
        Me.BarVTZAgendyNedostatky.Id = 504
        Me.BarVTZAgendyNedostatky.ImageOptions.Image = My.Resources.Resources.warning
        Me.BarVTZAgendyNedostatky.Name = "BarVTZAgendyNedostatky"
        '
        'BarVTZAgendyPoruchy
        '
        Me.BarVTZAgendyPoruchy.Caption = "Poruchy"
        Me.BarVTZAgendyPoruchy.Id = 125
        Me.BarVTZAgendyPoruchy.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyPoruchy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyPoruchy.Name = "BarVTZAgendyPoruchy"
        '
        'BarSubItemRevizneSpravy
        '
        Me.BarSubItemRevizneSpravy.Caption = "Revízne správy"
        Me.BarSubItemRevizneSpravy.Id = 502
        Me.BarSubItemRevizneSpravy.ImageOptions.Image = My.Resources.Resources.contract
        Me.BarSubItemRevizneSpravy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZSablonyRS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZTextyRS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZHromadneRS)})
        Me.BarSubItemRevizneSpravy.Name = "BarSubItemRevizneSpravy"
        '
        'BarButtonVTZSablonyRS
        '
        Me.BarButtonVTZSablonyRS.Caption = "Šablóny revíznych správ"
        Me.BarButtonVTZSablonyRS.Id = 503
        Me.BarButtonVTZSablonyRS.ImageOptions.Image = My.Resources.Resources.snap
        Me.BarButtonVTZSablonyRS.Name = "BarButtonVTZSablonyRS"
        '
        'BarButtonVTZTextyRS
        '
        Me.BarButtonVTZTextyRS.Caption = "Vzorové texty revíznych správ"
        Me.BarButtonVTZTextyRS.Id = 123
        Me.BarButtonVTZTextyRS.ImageOptions.Image = CType(resources.GetObject("BarButtonVTZTextyRS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVTZTextyRS.Name = "BarButtonVTZTextyRS"
        '
        'BarButtonVTZHromadneRS
        '
        Me.BarButtonVTZHromadneRS.Caption = "Hromadné revízne správy"
        Me.BarButtonVTZHromadneRS.Id = 351
        Me.BarButtonVTZHromadneRS.ImageOptions.Image = My.Resources.Resources.Categories_16x16
        Me.BarButtonVTZHromadneRS.Name = "BarButtonVTZHromadneRS"
        Me.BarButtonVTZHromadneRS.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarVTZAgendyOsvedceniaOsob
        '
        Me.BarVTZAgendyOsvedceniaOsob.Caption = "Osvedčenia osôb"
        Me.BarVTZAgendyOsvedceniaOsob.Id = 86
        Me.BarVTZAgendyOsvedceniaOsob.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyOsvedceniaOsob.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyOsvedceniaOsob.Name = "BarVTZAgendyOsvedceniaOsob"
        '
        'BarVTZAgendySkoleneOsoby
        '
        Me.BarVTZAgendySkoleneOsoby.Caption = "Školené osoby"
        Me.BarVTZAgendySkoleneOsoby.Id = 85
        Me.BarVTZAgendySkoleneOsoby.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendySkoleneOsoby.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendySkoleneOsoby.Name = "BarVTZAgendySkoleneOsoby"
        '
        'BarVTZAgendyPlanSkoleni
        '
        Me.BarVTZAgendyPlanSkoleni.Caption = "Plán školení"
        Me.BarVTZAgendyPlanSkoleni.Id = 131
        Me.BarVTZAgendyPlanSkoleni.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyPlanSkoleni.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyPlanSkoleni.Name = "BarVTZAgendyPlanSkoleni"
        '
        'BarVTZAgendyStatistikaSkoleni
        '
        Me.BarVTZAgendyStatistikaSkoleni.Caption = "Štatistika školení"
        Me.BarVTZAgendyStatistikaSkoleni.Id = 136
        Me.BarVTZAgendyStatistikaSkoleni.ImageOptions.Image = My.Resources.Resources.book_info
        Me.BarVTZAgendyStatistikaSkoleni.Name = "BarVTZAgendyStatistikaSkoleni"
        '
        'BarVTZAgendyVykazyPrac
        '
        Me.BarVTZAgendyVykazyPrac.Caption = "Výkaz práce"
        Me.BarVTZAgendyVykazyPrac.Id = 124
        Me.BarVTZAgendyVykazyPrac.ImageOptions.Image = CType(resources.GetObject("BarVTZAgendyVykazyPrac.ImageOptions.Image"), System.Drawing.Image)
        Me.BarVTZAgendyVykazyPrac.Name = "BarVTZAgendyVykazyPrac"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Import"
        Me.BarSubItem1.Id = 83
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemxls2)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemxls2
        '
        Me.BarButtonItemxls2.Caption = "Importy z Excelu"
        Me.BarButtonItemxls2.Id = 500
        Me.BarButtonItemxls2.ImageOptions.Image = My.Resources.Resources.exporttoxlsx_16x16
        Me.BarButtonItemxls2.Name = "BarButtonItemxls2"
        '
        'BarButtonImportVtz
        '
        Me.BarButtonImportVtz.Caption = "Import z VTZ ver. 1.0"
        Me.BarButtonImportVtz.Id = 84
        Me.BarButtonImportVtz.Name = "BarButtonImportVtz"
        '
        'BarVtzCiselniky
        '
        Me.BarVtzCiselniky.Caption = "Číselníky"
        Me.BarVtzCiselniky.Id = 127
        Me.BarVtzCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVTZSkupiny, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZCisDefPrehliadky), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVTZDruhyNedostatkov, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZNahradzovanieSkoleni), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVTZDefinicieSkoleni, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVTZDefinicieMerani, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZVonkajsieVplyvy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVTZDefinicieKontrol)})
        Me.BarVtzCiselniky.Name = "BarVtzCiselniky"
        '
        'BarButtonVTZSkupiny
        '
        Me.BarButtonVTZSkupiny.Caption = "Skupiny VTZ"
        Me.BarButtonVTZSkupiny.Id = 140
        Me.BarButtonVTZSkupiny.ImageOptions.Image = CType(resources.GetObject("BarButtonVTZSkupiny.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVTZSkupiny.Name = "BarButtonVTZSkupiny"
        '
        'BarButtonVTZCisDefPrehliadky
        '
        Me.BarButtonVTZCisDefPrehliadky.Caption = "Definície prehliadok"
        Me.BarButtonVTZCisDefPrehliadky.Id = 128
        Me.BarButtonVTZCisDefPrehliadky.ImageOptions.Image = CType(resources.GetObject("BarButtonVTZCisDefPrehliadky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVTZCisDefPrehliadky.Name = "BarButtonVTZCisDefPrehliadky"
        '
        'BarButtonVTZDruhyNedostatkov
        '
        Me.BarButtonVTZDruhyNedostatkov.Caption = "Číselník nedostatkov"
        Me.BarButtonVTZDruhyNedostatkov.Id = 142
        Me.BarButtonVTZDruhyNedostatkov.ImageOptions.Image = CType(resources.GetObject("BarButtonVTZDruhyNedostatkov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVTZDruhyNedostatkov.Name = "BarButtonVTZDruhyNedostatkov"
        '
        'BarButtonVTZNahradzovanieSkoleni
        '
        Me.BarButtonVTZNahradzovanieSkoleni.Caption = "Druhy školení a nahrádzanie"
        Me.BarButtonVTZNahradzovanieSkoleni.Id = 212
        Me.BarButtonVTZNahradzovanieSkoleni.ImageOptions.Image = My.Resources.Resources.book_update
        Me.BarButtonVTZNahradzovanieSkoleni.Name = "BarButtonVTZNahradzovanieSkoleni"
        Me.BarButtonVTZNahradzovanieSkoleni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonVTZDefinicieSkoleni
        '
        Me.BarButtonVTZDefinicieSkoleni.Caption = "Definície školení"
        Me.BarButtonVTZDefinicieSkoleni.Id = 129
        Me.BarButtonVTZDefinicieSkoleni.ImageOptions.Image = My.Resources.Resources.book_gear
        Me.BarButtonVTZDefinicieSkoleni.Name = "BarButtonVTZDefinicieSkoleni"
        '
        'BarButtonVTZDefinicieMerani
        '
        Me.BarButtonVTZDefinicieMerani.Caption = "Definície meraní"
        Me.BarButtonVTZDefinicieMerani.Id = 145
        Me.BarButtonVTZDefinicieMerani.ImageOptions.Image = CType(resources.GetObject("BarButtonVTZDefinicieMerani.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVTZDefinicieMerani.Name = "BarButtonVTZDefinicieMerani"
        '
        'BarButtonVTZVonkajsieVplyvy
        '
        Me.BarButtonVTZVonkajsieVplyvy.Caption = "Vonkajšie vplyvy"
        Me.BarButtonVTZVonkajsieVplyvy.Id = 332
        Me.BarButtonVTZVonkajsieVplyvy.ImageOptions.Image = My.Resources.Resources.temperatureSmall
        Me.BarButtonVTZVonkajsieVplyvy.Name = "BarButtonVTZVonkajsieVplyvy"
        Me.BarButtonVTZVonkajsieVplyvy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonVTZDefinicieKontrol
        '
        Me.BarButtonVTZDefinicieKontrol.Caption = "Definície kontrol"
        Me.BarButtonVTZDefinicieKontrol.Id = 341
        Me.BarButtonVTZDefinicieKontrol.ImageOptions.Image = My.Resources.Resources.Task_Mark_Completed
        Me.BarButtonVTZDefinicieKontrol.Name = "BarButtonVTZDefinicieKontrol"
        Me.BarButtonVTZDefinicieKontrol.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarWorkspaceMenuItem1
        '
        Me.BarWorkspaceMenuItem1.Caption = "BarWorkspaceMenuItem1"
        Me.BarWorkspaceMenuItem1.Id = 383
        Me.BarWorkspaceMenuItem1.Name = "BarWorkspaceMenuItem1"
        '
        'BarMenuVtz
        '
        Me.BarMenuVtz.BarName = "VTZ"
        Me.BarMenuVtz.DockCol = 0
        Me.BarMenuVtz.DockRow = 0
        Me.BarMenuVtz.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuVtz.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisVTZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVtzAgendy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarVtzCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.BarMenuVtz.Text = "VTZ"
        Me.BarMenuVtz.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuVtz})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisVTZ, Me.BarVtzAgendy, Me.BarVTZAgendyZdvihacie, Me.BarVTZAgendyDraha, Me.BarVTZAgendyElektricke, Me.BarVTZAgendyTlakove, Me.BarVTZAgendyPlynove, Me.BarVTZAgendyPHP, Me.BarVTZAgendyNezaradene, Me.BarVTZAgendyPrehliadky, Me.BarSubItem1, Me.BarButtonImportVtz, Me.BarVTZAgendySkoleneOsoby, Me.BarVTZAgendyOsvedceniaOsob, Me.BarVTZAgendyOrganizacie, Me.BarVTZAgendyUzavery, Me.BarVTZAgendyHydrant, Me.BarVTZAgendyObjekty, Me.BarButtonVTZTextyRS, Me.BarVTZAgendyVykazyPrac, Me.BarVTZAgendyPoruchy, Me.BarVtzCiselniky, Me.BarButtonVTZCisDefPrehliadky, Me.BarButtonVTZDefinicieSkoleni, Me.BarVTZAgendyPlanSkoleni, Me.BarVTZAgendyStatistikaSkoleni, Me.BarButtonVTZSkupiny, Me.BarButtonVTZDruhyNedostatkov, Me.BarButtonVTZDefinicieMerani, Me.BarButtonVTZNahradzovanieSkoleni, Me.BarVTZAgendyKalibracia, Me.BarButtonVTZVonkajsieVplyvy, Me.BarVTZAgendyOrgObjZarPre, Me.BarButtonVTZDefinicieKontrol, Me.BarButtonVTZHromadneRS, Me.BarButtonItemxls2, Me.BarVTZAgendyPrevadzky, Me.BarSubItemRevizneSpravy, Me.BarButtonVTZSablonyRS, Me.BarVTZAgendyNedostatky, Me.BarVTZAgendyZariadenia, Me.BarVTZAgendyNadrze})
        Me.BarManagerMdi.MaxItemId = 508
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(402, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 84)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(402, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 64)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(402, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 64)
        '
        'BarVTZAgendyNadrze
        '
        Me.BarVTZAgendyNadrze.Caption = "Požiarne nádrže"
        Me.BarVTZAgendyNadrze.Id = 507
        Me.BarVTZAgendyNadrze.Name = "BarVTZAgendyNadrze"
        '
        'MenuVTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuVTZ"
        Me.Size = New System.Drawing.Size(402, 84)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisVTZ As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarVtzAgendy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarVTZAgendyOrgObjZarPre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyDraha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyElektricke As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyPHP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyPlynove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyTlakove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyZdvihacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyUzavery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyHydrant As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyNezaradene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyKalibracia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyPrehliadky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyPoruchy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyPlanSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendySkoleneOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyStatistikaSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyOsvedceniaOsob As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyObjekty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZTextyRS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZHromadneRS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyVykazyPrac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonImportVtz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVtzCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonVTZSkupiny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZCisDefPrehliadky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZDruhyNedostatkov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZNahradzovanieSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZDefinicieSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZDefinicieMerani As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZVonkajsieVplyvy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVTZDefinicieKontrol As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarWorkspaceMenuItem1 As DevExpress.XtraBars.BarWorkspaceMenuItem
    Friend WithEvents BarMenuVtz As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemxls2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyPrevadzky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemRevizneSpravy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonVTZSablonyRS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyNedostatky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVTZAgendyNadrze As DevExpress.XtraBars.BarButtonItem
End Class
