<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuPU
    Inherits ObneDor.Fw.Win.MenuMain

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarNadpisPU = New DevExpress.XtraBars.BarStaticItem()
        Me.BarPUPokladna = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUPokladnaPokladnicneDoklady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUPokladnaPokladnicneDokladyPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUPokladnaPokladnicneDokladyNezaradene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUPokladnaParametrePokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUPokladnaGenDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUBanka = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUBankaBankoveVypisy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUBankaBankoveVypisyPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUBankaParametreBanky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUBankaPredkontaciePreHomebanking = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUBankaGenDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihy = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUUctovneKnihyDavka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihyDennik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihyHlavnaKniha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihySaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihySaldoPolozkove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihyOpravnePolozkySaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUzavierkyGenDav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHDefiniciaVykazuDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHVykazDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUCiselnikyHospodarskeStrediska = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikySyntetickeUcty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyAnalytickeUcty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyDruhyDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyPredkontacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyKurzovyListok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyZakazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyUctovneRoky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikyDPHPlnenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselnikySadzbaDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUImport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImpVfpPU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXLS2Pu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemIneImporty = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemIneImportyPokladnaXml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyDennikXML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyDennikCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPH = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUDPHKontrolnyVyka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHSuhrnnyVykaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDphOssVykaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHVypocetKK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHPolozkyDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHDefiniciaKV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDPHDefiniciaSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUzavierky = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonRocnaInicializacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocnaAktualizacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZKRpokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZKRbanky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocnaUzavriet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUzatvaraciaDavka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLockMesiace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemPuTlac = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUVystupy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUVykazy = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUVykazyUctZavierka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUVykazyCashFlow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUVykazyVlastne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUVykazyUctZavierkaDef = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUVykazyDPPO = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuPU = New DevExpress.XtraBars.Bar()
        Me.BarPUMajetok = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUMajetokOdpisovany = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPohybyMajetku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocneOdpisy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMesacneOdpisy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUMajetokOstatny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUMajetokDanoveOdpSk = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUMajetokUctovneOdpSk = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUMajetokDruhyPohybov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUMajetokDruhy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUMajetokGenDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemDzMV = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarPUDzmvDP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDzmvVozidla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUDzmvSadzby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUPrehlady = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUPrehladyEkonomPrehlad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisPU
        '
        Me.BarNadpisPU.Caption = "PU"
        Me.BarNadpisPU.Id = 20
        Me.BarNadpisPU.Name = "BarNadpisPU"
        Me.BarNadpisPU.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarPUPokladna
        '
        Me.BarPUPokladna.Caption = "Pokladňa"
        Me.BarPUPokladna.Id = 23
        Me.BarPUPokladna.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPokladnaPokladnicneDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPokladnaPokladnicneDokladyPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPokladnaPokladnicneDokladyNezaradene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPokladnaParametrePokladne, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPokladnaGenDavky, True)})
        Me.BarPUPokladna.Name = "BarPUPokladna"
        '
        'BarPUPokladnaPokladnicneDoklady
        '
        Me.BarPUPokladnaPokladnicneDoklady.Caption = "Pokladničné doklady"
        Me.BarPUPokladnaPokladnicneDoklady.Id = 26
        Me.BarPUPokladnaPokladnicneDoklady.ImageOptions.Image = My.Resources.Resources.pokladna
        Me.BarPUPokladnaPokladnicneDoklady.Name = "BarPUPokladnaPokladnicneDoklady"
        '
        'BarPUPokladnaPokladnicneDokladyPol
        '
        Me.BarPUPokladnaPokladnicneDokladyPol.Caption = "PD položkovite"
        Me.BarPUPokladnaPokladnicneDokladyPol.Id = 406
        Me.BarPUPokladnaPokladnicneDokladyPol.ImageOptions.Image = My.Resources.Resources.pokladnaPol
        Me.BarPUPokladnaPokladnicneDokladyPol.Name = "BarPUPokladnaPokladnicneDokladyPol"
        '
        'BarPUPokladnaPokladnicneDokladyNezaradene
        '
        Me.BarPUPokladnaPokladnicneDokladyNezaradene.Caption = "Nezaradené PD"
        Me.BarPUPokladnaPokladnicneDokladyNezaradene.Id = 470
        Me.BarPUPokladnaPokladnicneDokladyNezaradene.ImageOptions.Image = My.Resources.Resources.pokladnaNezarad
        Me.BarPUPokladnaPokladnicneDokladyNezaradene.Name = "BarPUPokladnaPokladnicneDokladyNezaradene"
        '
        'BarPUPokladnaParametrePokladne
        '
        Me.BarPUPokladnaParametrePokladne.Caption = "Pokladne"
        Me.BarPUPokladnaParametrePokladne.Id = 27
        Me.BarPUPokladnaParametrePokladne.ImageOptions.Image = My.Resources.Resources.PoklPar
        Me.BarPUPokladnaParametrePokladne.Name = "BarPUPokladnaParametrePokladne"
        '
        'BarPUPokladnaGenDavky
        '
        Me.BarPUPokladnaGenDavky.Caption = "Generovanie dávky pokladne"
        Me.BarPUPokladnaGenDavky.Id = 520
        Me.BarPUPokladnaGenDavky.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarPUPokladnaGenDavky.Name = "BarPUPokladnaGenDavky"
        '
        'BarPUBanka
        '
        Me.BarPUBanka.Caption = "Banka"
        Me.BarPUBanka.Id = 24
        Me.BarPUBanka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUBankaBankoveVypisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUBankaBankoveVypisyPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUBankaParametreBanky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUBankaPredkontaciePreHomebanking), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUBankaGenDavky, True)})
        Me.BarPUBanka.Name = "BarPUBanka"
        '
        'BarPUBankaBankoveVypisy
        '
        Me.BarPUBankaBankoveVypisy.Caption = "Bankové výpisy"
        Me.BarPUBankaBankoveVypisy.Id = 28
        Me.BarPUBankaBankoveVypisy.ImageOptions.Image = My.Resources.Resources.banka
        Me.BarPUBankaBankoveVypisy.Name = "BarPUBankaBankoveVypisy"
        '
        'BarPUBankaBankoveVypisyPol
        '
        Me.BarPUBankaBankoveVypisyPol.Caption = "Bankové výpisy položkovite"
        Me.BarPUBankaBankoveVypisyPol.Id = 434
        Me.BarPUBankaBankoveVypisyPol.ImageOptions.Image = My.Resources.Resources.bankaPol
        Me.BarPUBankaBankoveVypisyPol.Name = "BarPUBankaBankoveVypisyPol"
        '
        'BarPUBankaParametreBanky
        '
        Me.BarPUBankaParametreBanky.Caption = "Bankové účty"
        Me.BarPUBankaParametreBanky.Id = 29
        Me.BarPUBankaParametreBanky.ImageOptions.Image = My.Resources.Resources.BanPar
        Me.BarPUBankaParametreBanky.Name = "BarPUBankaParametreBanky"
        '
        'BarPUBankaPredkontaciePreHomebanking
        '
        Me.BarPUBankaPredkontaciePreHomebanking.Caption = "Predkontácie pre Homebanking"
        Me.BarPUBankaPredkontaciePreHomebanking.Id = 435
        Me.BarPUBankaPredkontaciePreHomebanking.ImageOptions.Image = My.Resources.Resources.bankaPredkont
        Me.BarPUBankaPredkontaciePreHomebanking.Name = "BarPUBankaPredkontaciePreHomebanking"
        '
        'BarPUBankaGenDavky
        '
        Me.BarPUBankaGenDavky.Caption = "Generovanie dávky banky"
        Me.BarPUBankaGenDavky.Id = 519
        Me.BarPUBankaGenDavky.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarPUBankaGenDavky.Name = "BarPUBankaGenDavky"
        '
        'BarPUUctovneKnihy
        '
        Me.BarPUUctovneKnihy.Caption = "Účtovné knihy"
        Me.BarPUUctovneKnihy.Id = 25
        Me.BarPUUctovneKnihy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihyDavka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihyDennik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihyHlavnaKniha), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihySaldo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihySaldoPolozkove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihyOpravnePolozkySaldo)})
        Me.BarPUUctovneKnihy.Name = "BarPUUctovneKnihy"
        '
        'BarPUUctovneKnihyDavka
        '
        Me.BarPUUctovneKnihyDavka.Caption = "Účtovná dávka"
        Me.BarPUUctovneKnihyDavka.Id = 407
        Me.BarPUUctovneKnihyDavka.ImageOptions.Image = My.Resources.Resources.uctovnaDavka
        Me.BarPUUctovneKnihyDavka.Name = "BarPUUctovneKnihyDavka"
        '
        'BarPUUctovneKnihyDennik
        '
        Me.BarPUUctovneKnihyDennik.Caption = "Denník"
        Me.BarPUUctovneKnihyDennik.Id = 53
        Me.BarPUUctovneKnihyDennik.ImageOptions.Image = My.Resources.Resources.dennik
        Me.BarPUUctovneKnihyDennik.Name = "BarPUUctovneKnihyDennik"
        '
        'BarPUUctovneKnihyHlavnaKniha
        '
        Me.BarPUUctovneKnihyHlavnaKniha.Caption = "Hlavná kniha"
        Me.BarPUUctovneKnihyHlavnaKniha.Id = 54
        Me.BarPUUctovneKnihyHlavnaKniha.ImageOptions.Image = My.Resources.Resources.hlkniha
        Me.BarPUUctovneKnihyHlavnaKniha.Name = "BarPUUctovneKnihyHlavnaKniha"
        '
        'BarPUUctovneKnihySaldo
        '
        Me.BarPUUctovneKnihySaldo.Caption = "Saldokonto"
        Me.BarPUUctovneKnihySaldo.Id = 474
        Me.BarPUUctovneKnihySaldo.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BarPUUctovneKnihySaldo.Name = "BarPUUctovneKnihySaldo"
        '
        'BarPUUctovneKnihySaldoPolozkove
        '
        Me.BarPUUctovneKnihySaldoPolozkove.Caption = "Saldo položkové"
        Me.BarPUUctovneKnihySaldoPolozkove.Id = 475
        Me.BarPUUctovneKnihySaldoPolozkove.ImageOptions.Image = My.Resources.Resources.saldopol
        Me.BarPUUctovneKnihySaldoPolozkove.Name = "BarPUUctovneKnihySaldoPolozkove"
        '
        'BarPUUctovneKnihyOpravnePolozkySaldo
        '
        Me.BarPUUctovneKnihyOpravnePolozkySaldo.Caption = "Opravné položky"
        Me.BarPUUctovneKnihyOpravnePolozkySaldo.Id = 534
        Me.BarPUUctovneKnihyOpravnePolozkySaldo.ImageOptions.Image = My.Resources.Resources.saldopol
        Me.BarPUUctovneKnihyOpravnePolozkySaldo.Name = "BarPUUctovneKnihyOpravnePolozkySaldo"
        '
        'BarPUUzavierkyGenDav
        '
        Me.BarPUUzavierkyGenDav.Caption = "Generovanie dávky pokladne a banky"
        Me.BarPUUzavierkyGenDav.Id = 458
        Me.BarPUUzavierkyGenDav.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarPUUzavierkyGenDav.Name = "BarPUUzavierkyGenDav"
        '
        'BarPUDPHDefiniciaVykazuDPH
        '
        Me.BarPUDPHDefiniciaVykazuDPH.Caption = "Definície DP DPH"
        Me.BarPUDPHDefiniciaVykazuDPH.Id = 42
        Me.BarPUDPHDefiniciaVykazuDPH.ImageOptions.Image = My.Resources.Resources.DphDefPriznanie
        Me.BarPUDPHDefiniciaVykazuDPH.Name = "BarPUDPHDefiniciaVykazuDPH"
        '
        'BarPUDPHVykazDPH
        '
        Me.BarPUDPHVykazDPH.Caption = "Daňové priznania DPH"
        Me.BarPUDPHVykazDPH.Id = 43
        Me.BarPUDPHVykazDPH.ImageOptions.Image = My.Resources.Resources.DphPriznanie
        Me.BarPUDPHVykazDPH.Name = "BarPUDPHVykazDPH"
        '
        'BarPUCiselniky
        '
        Me.BarPUCiselniky.Caption = "Číselníky"
        Me.BarPUCiselniky.Id = 56
        Me.BarPUCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyHospodarskeStrediska), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikySyntetickeUcty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyAnalytickeUcty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyDruhyDokladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyPredkontacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyKurzovyListok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyZakazky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyUctovneRoky)})
        Me.BarPUCiselniky.Name = "BarPUCiselniky"
        '
        'BarPUCiselnikyHospodarskeStrediska
        '
        Me.BarPUCiselnikyHospodarskeStrediska.Caption = "Hospodárske strediská"
        Me.BarPUCiselnikyHospodarskeStrediska.Id = 61
        Me.BarPUCiselnikyHospodarskeStrediska.ImageOptions.Image = My.Resources.Resources.HS
        Me.BarPUCiselnikyHospodarskeStrediska.Name = "BarPUCiselnikyHospodarskeStrediska"
        '
        'BarPUCiselnikySyntetickeUcty
        '
        Me.BarPUCiselnikySyntetickeUcty.Caption = "Účtovná osnova"
        Me.BarPUCiselnikySyntetickeUcty.Id = 57
        Me.BarPUCiselnikySyntetickeUcty.ImageOptions.Image = My.Resources.Resources.SyntUcty
        Me.BarPUCiselnikySyntetickeUcty.Name = "BarPUCiselnikySyntetickeUcty"
        '
        'BarPUCiselnikyAnalytickeUcty
        '
        Me.BarPUCiselnikyAnalytickeUcty.Caption = "Účtovný rozvrh"
        Me.BarPUCiselnikyAnalytickeUcty.Id = 58
        Me.BarPUCiselnikyAnalytickeUcty.ImageOptions.Image = My.Resources.Resources.AnalytUcty
        Me.BarPUCiselnikyAnalytickeUcty.Name = "BarPUCiselnikyAnalytickeUcty"
        '
        'BarPUCiselnikyDruhyDokladov
        '
        Me.BarPUCiselnikyDruhyDokladov.Caption = "Druhy účt. dokladov"
        Me.BarPUCiselnikyDruhyDokladov.Id = 62
        Me.BarPUCiselnikyDruhyDokladov.ImageOptions.Image = My.Resources.Resources.DruhyDokladov
        Me.BarPUCiselnikyDruhyDokladov.Name = "BarPUCiselnikyDruhyDokladov"
        '
        'BarPUCiselnikyPredkontacie
        '
        Me.BarPUCiselnikyPredkontacie.Caption = "Predkontácie"
        Me.BarPUCiselnikyPredkontacie.Id = 430
        Me.BarPUCiselnikyPredkontacie.ImageOptions.Image = My.Resources.Resources.Predkontacie
        Me.BarPUCiselnikyPredkontacie.Name = "BarPUCiselnikyPredkontacie"
        '
        'BarPUCiselnikyKurzovyListok
        '
        Me.BarPUCiselnikyKurzovyListok.Caption = "Kurzový lístok"
        Me.BarPUCiselnikyKurzovyListok.Id = 63
        Me.BarPUCiselnikyKurzovyListok.ImageOptions.Image = My.Resources.Resources.KurzListok
        Me.BarPUCiselnikyKurzovyListok.Name = "BarPUCiselnikyKurzovyListok"
        '
        'BarPUCiselnikyZakazky
        '
        Me.BarPUCiselnikyZakazky.Caption = "Zákazky"
        Me.BarPUCiselnikyZakazky.Id = 60
        Me.BarPUCiselnikyZakazky.ImageOptions.Image = My.Resources.Resources.zakazka
        Me.BarPUCiselnikyZakazky.Name = "BarPUCiselnikyZakazky"
        '
        'BarPUCiselnikyOrganizacie
        '
        Me.BarPUCiselnikyOrganizacie.Caption = "Organizácie"
        Me.BarPUCiselnikyOrganizacie.Id = 460
        Me.BarPUCiselnikyOrganizacie.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarPUCiselnikyOrganizacie.Name = "BarPUCiselnikyOrganizacie"
        '
        'BarPUCiselnikyUctovneRoky
        '
        Me.BarPUCiselnikyUctovneRoky.Caption = "Účtovné roky"
        Me.BarPUCiselnikyUctovneRoky.Id = 59
        Me.BarPUCiselnikyUctovneRoky.ImageOptions.Image = My.Resources.Resources.calendar_selection_month
        Me.BarPUCiselnikyUctovneRoky.Name = "BarPUCiselnikyUctovneRoky"
        '
        'BarPUCiselnikyDPHPlnenie
        '
        Me.BarPUCiselnikyDPHPlnenie.Caption = "DPH plnenia"
        Me.BarPUCiselnikyDPHPlnenie.Id = 64
        Me.BarPUCiselnikyDPHPlnenie.ImageOptions.Image = My.Resources.Resources.DphPlnenie
        Me.BarPUCiselnikyDPHPlnenie.Name = "BarPUCiselnikyDPHPlnenie"
        '
        'BarPUCiselnikySadzbaDPH
        '
        Me.BarPUCiselnikySadzbaDPH.Caption = "Sadzby DPH"
        Me.BarPUCiselnikySadzbaDPH.Id = 65
        Me.BarPUCiselnikySadzbaDPH.ImageOptions.Image = My.Resources.Resources.SadzbaDPH
        Me.BarPUCiselnikySadzbaDPH.Name = "BarPUCiselnikySadzbaDPH"
        '
        'BarPUImport
        '
        Me.BarPUImport.Caption = "Import"
        Me.BarPUImport.Id = 67
        Me.BarPUImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImpVfpPU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXLS2Pu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemIneImporty)})
        Me.BarPUImport.Name = "BarPUImport"
        '
        'BarButtonItemImpVfpPU
        '
        Me.BarButtonItemImpVfpPU.Caption = "Import z VFP WinPU"
        Me.BarButtonItemImpVfpPU.Id = 391
        Me.BarButtonItemImpVfpPU.ImageOptions.Image = My.Resources.Resources.ImportPU
        Me.BarButtonItemImpVfpPU.Name = "BarButtonItemImpVfpPU"
        '
        'BarButtonItemXLS2Pu
        '
        Me.BarButtonItemXLS2Pu.Caption = "Importy z Excelu"
        Me.BarButtonItemXLS2Pu.Id = 501
        Me.BarButtonItemXLS2Pu.Name = "BarButtonItemXLS2Pu"
        '
        'BarSubItemIneImporty
        '
        Me.BarSubItemIneImporty.Caption = "Iné importy"
        Me.BarSubItemIneImporty.Id = 527
        Me.BarSubItemIneImporty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyPokladnaXml), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyDennikXML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyDennikCSV)})
        Me.BarSubItemIneImporty.Name = "BarSubItemIneImporty"
        '
        'BarButtonItemIneImportyPokladnaXml
        '
        Me.BarButtonItemIneImportyPokladnaXml.Caption = "LORVEZO Pokladňa XML"
        Me.BarButtonItemIneImportyPokladnaXml.Id = 528
        Me.BarButtonItemIneImportyPokladnaXml.Name = "BarButtonItemIneImportyPokladnaXml"
        '
        'BarButtonItemIneImportyDennikXML
        '
        Me.BarButtonItemIneImportyDennikXML.Caption = "LORVEZO Denník XML"
        Me.BarButtonItemIneImportyDennikXML.Id = 529
        Me.BarButtonItemIneImportyDennikXML.Name = "BarButtonItemIneImportyDennikXML"
        '
        'BarButtonItemIneImportyDennikCSV
        '
        Me.BarButtonItemIneImportyDennikCSV.Caption = "X-station Denník CSV"
        Me.BarButtonItemIneImportyDennikCSV.Id = 530
        Me.BarButtonItemIneImportyDennikCSV.Name = "BarButtonItemIneImportyDennikCSV"
        '
        'BarPUDPH
        '
        Me.BarPUDPH.Caption = "DPH"
        Me.BarPUDPH.Id = 334
        Me.BarPUDPH.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHVykazDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHKontrolnyVyka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHSuhrnnyVykaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDphOssVykaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHVypocetKK), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHPolozkyDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHDefiniciaVykazuDPH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHDefiniciaKV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPHDefiniciaSV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikySadzbaDPH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselnikyDPHPlnenie)})
        Me.BarPUDPH.Name = "BarPUDPH"
        '
        'BarPUDPHKontrolnyVyka
        '
        Me.BarPUDPHKontrolnyVyka.Caption = "Kontrolné výkazy DPH"
        Me.BarPUDPHKontrolnyVyka.Id = 464
        Me.BarPUDPHKontrolnyVyka.ImageOptions.Image = My.Resources.Resources.DphKV
        Me.BarPUDPHKontrolnyVyka.Name = "BarPUDPHKontrolnyVyka"
        '
        'BarPUDPHSuhrnnyVykaz
        '
        Me.BarPUDPHSuhrnnyVykaz.Caption = "Súhrnné výkazy DPH"
        Me.BarPUDPHSuhrnnyVykaz.Id = 484
        Me.BarPUDPHSuhrnnyVykaz.ImageOptions.Image = My.Resources.Resources.DphKV
        Me.BarPUDPHSuhrnnyVykaz.Name = "BarPUDPHSuhrnnyVykaz"
        '
        'BarPUDphOssVykaz
        '
        Me.BarPUDphOssVykaz.Caption = "Daňové priznania OSS únia"
        Me.BarPUDphOssVykaz.Id = 522
        Me.BarPUDphOssVykaz.ImageOptions.Image = My.Resources.Resources.DphKV
        Me.BarPUDphOssVykaz.Name = "BarPUDphOssVykaz"
        '
        'BarPUDPHVypocetKK
        '
        Me.BarPUDPHVypocetKK.Caption = "Koncoročný koeficient"
        Me.BarPUDPHVypocetKK.Id = 513
        Me.BarPUDPHVypocetKK.Name = "BarPUDPHVypocetKK"
        '
        'BarPUDPHPolozkyDPH
        '
        Me.BarPUDPHPolozkyDPH.Caption = "Položky DPH"
        Me.BarPUDPHPolozkyDPH.Id = 447
        Me.BarPUDPHPolozkyDPH.ImageOptions.Image = My.Resources.Resources.DphPolozky
        Me.BarPUDPHPolozkyDPH.Name = "BarPUDPHPolozkyDPH"
        '
        'BarPUDPHDefiniciaKV
        '
        Me.BarPUDPHDefiniciaKV.Caption = "Definície KV DPH"
        Me.BarPUDPHDefiniciaKV.Id = 465
        Me.BarPUDPHDefiniciaKV.ImageOptions.Image = My.Resources.Resources.DphDefKV
        Me.BarPUDPHDefiniciaKV.Name = "BarPUDPHDefiniciaKV"
        '
        'BarPUDPHDefiniciaSV
        '
        Me.BarPUDPHDefiniciaSV.Caption = "Definície SV DPH"
        Me.BarPUDPHDefiniciaSV.Id = 485
        Me.BarPUDPHDefiniciaSV.Name = "BarPUDPHDefiniciaSV"
        '
        'BarPUUzavierky
        '
        Me.BarPUUzavierky.Caption = "Uzávierky"
        Me.BarPUUzavierky.Id = 457
        Me.BarPUUzavierky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRocnaInicializacia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocnaAktualizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKRpokladne, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKRbanky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocnaUzavriet, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUzatvaraciaDavka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLockMesiace, True)})
        Me.BarPUUzavierky.Name = "BarPUUzavierky"
        '
        'BarButtonRocnaInicializacia
        '
        Me.BarButtonRocnaInicializacia.Caption = "Inicializovat rok"
        Me.BarButtonRocnaInicializacia.Id = 496
        Me.BarButtonRocnaInicializacia.Name = "BarButtonRocnaInicializacia"
        '
        'BarButtonItemRocnaAktualizacia
        '
        Me.BarButtonItemRocnaAktualizacia.Caption = "Aktualizovat rok"
        Me.BarButtonItemRocnaAktualizacia.Id = 497
        Me.BarButtonItemRocnaAktualizacia.Name = "BarButtonItemRocnaAktualizacia"
        '
        'BarButtonItemZKRpokladne
        '
        Me.BarButtonItemZKRpokladne.Caption = "Závierkové kurzové rozdiely pokladne"
        Me.BarButtonItemZKRpokladne.Id = 502
        Me.BarButtonItemZKRpokladne.Name = "BarButtonItemZKRpokladne"
        '
        'BarButtonItemZKRbanky
        '
        Me.BarButtonItemZKRbanky.Caption = "Závierkové kurzové rozdiely banky"
        Me.BarButtonItemZKRbanky.Id = 503
        Me.BarButtonItemZKRbanky.Name = "BarButtonItemZKRbanky"
        '
        'BarButtonItemRocnaUzavriet
        '
        Me.BarButtonItemRocnaUzavriet.Caption = "Uzavriet rok"
        Me.BarButtonItemRocnaUzavriet.Id = 498
        Me.BarButtonItemRocnaUzavriet.Name = "BarButtonItemRocnaUzavriet"
        '
        'BarButtonItemUzatvaraciaDavka
        '
        Me.BarButtonItemUzatvaraciaDavka.Caption = "Uzatváracia dávka"
        Me.BarButtonItemUzatvaraciaDavka.Id = 500
        Me.BarButtonItemUzatvaraciaDavka.Name = "BarButtonItemUzatvaraciaDavka"
        '
        'BarButtonItemLockMesiace
        '
        Me.BarButtonItemLockMesiace.Caption = "Zamknutie období"
        Me.BarButtonItemLockMesiace.Id = 499
        Me.BarButtonItemLockMesiace.Name = "BarButtonItemLockMesiace"
        '
        'BarSubItemPuTlac
        '
        Me.BarSubItemPuTlac.Caption = "Tlač"
        Me.BarSubItemPuTlac.Id = 467
        Me.BarSubItemPuTlac.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVystupy)})
        Me.BarSubItemPuTlac.Name = "BarSubItemPuTlac"
        Me.BarSubItemPuTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarPUVystupy
        '
        Me.BarPUVystupy.Caption = "Výstupy a tlače"
        Me.BarPUVystupy.Id = 468
        Me.BarPUVystupy.ImageOptions.Image = My.Resources.Resources.Print
        Me.BarPUVystupy.Name = "BarPUVystupy"
        '
        'BarPUVykazy
        '
        Me.BarPUVykazy.Caption = "Výkazy"
        Me.BarPUVykazy.Id = 476
        Me.BarPUVykazy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazyUctZavierka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazyCashFlow), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazyVlastne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazyUctZavierkaDef, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazyDPPO, True)})
        Me.BarPUVykazy.Name = "BarPUVykazy"
        '
        'BarPUVykazyUctZavierka
        '
        Me.BarPUVykazyUctZavierka.Caption = "Účtovné závierky"
        Me.BarPUVykazyUctZavierka.Id = 479
        Me.BarPUVykazyUctZavierka.ImageOptions.Image = My.Resources.Resources.UctZavierka
        Me.BarPUVykazyUctZavierka.Name = "BarPUVykazyUctZavierka"
        '
        'BarPUVykazyCashFlow
        '
        Me.BarPUVykazyCashFlow.Caption = "Cash Flow"
        Me.BarPUVykazyCashFlow.Id = 523
        Me.BarPUVykazyCashFlow.Name = "BarPUVykazyCashFlow"
        '
        'BarPUVykazyVlastne
        '
        Me.BarPUVykazyVlastne.Caption = "Vlastné výkazy"
        Me.BarPUVykazyVlastne.Id = 512
        Me.BarPUVykazyVlastne.Name = "BarPUVykazyVlastne"
        '
        'BarPUVykazyUctZavierkaDef
        '
        Me.BarPUVykazyUctZavierkaDef.Caption = "Definície výkazov"
        Me.BarPUVykazyUctZavierkaDef.Id = 480
        Me.BarPUVykazyUctZavierkaDef.ImageOptions.Image = My.Resources.Resources.UctZavierkaDef
        Me.BarPUVykazyUctZavierkaDef.Name = "BarPUVykazyUctZavierkaDef"
        '
        'BarPUVykazyDPPO
        '
        Me.BarPUVykazyDPPO.Caption = "Daňové priznanie"
        Me.BarPUVykazyDPPO.Id = 521
        Me.BarPUVykazyDPPO.Name = "BarPUVykazyDPPO"
        '
        'BarMenuPU
        '
        Me.BarMenuPU.BarName = "PU"
        Me.BarMenuPU.DockCol = 0
        Me.BarMenuPU.DockRow = 0
        Me.BarMenuPU.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuPU.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisPU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPokladna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUBanka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUzavierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPuTlac)})
        Me.BarMenuPU.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuPU.OptionsBar.DisableCustomization = True
        Me.BarMenuPU.OptionsBar.Hidden = True
        Me.BarMenuPU.Text = "PU"
        Me.BarMenuPU.Visible = False
        '
        'BarPUMajetok
        '
        Me.BarPUMajetok.Caption = "Majetok"
        Me.BarPUMajetok.Id = 504
        Me.BarPUMajetok.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokOdpisovany), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohybyMajetku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocneOdpisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMesacneOdpisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokOstatny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokDanoveOdpSk, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokUctovneOdpSk), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokDruhyPohybov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokDruhy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUMajetokGenDavky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemDzMV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDzmvDP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDzmvVozidla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUDzmvSadzby)})
        Me.BarPUMajetok.Name = "BarPUMajetok"
        '
        'BarPUMajetokOdpisovany
        '
        Me.BarPUMajetokOdpisovany.Caption = "Odpisovaný majetok"
        Me.BarPUMajetokOdpisovany.Id = 505
        Me.BarPUMajetokOdpisovany.ImageOptions.Image = My.Resources.Resources.asset
        Me.BarPUMajetokOdpisovany.Name = "BarPUMajetokOdpisovany"
        '
        'BarButtonItemPohybyMajetku
        '
        Me.BarButtonItemPohybyMajetku.Caption = "Pohyby odpisovaného majetku"
        Me.BarButtonItemPohybyMajetku.Id = 533
        Me.BarButtonItemPohybyMajetku.ImageOptions.Image = My.Resources.Resources.asset_search
        Me.BarButtonItemPohybyMajetku.Name = "BarButtonItemPohybyMajetku"
        '
        'BarButtonItemRocneOdpisy
        '
        Me.BarButtonItemRocneOdpisy.Caption = "Položkové ročné odpisy"
        Me.BarButtonItemRocneOdpisy.Id = 531
        Me.BarButtonItemRocneOdpisy.ImageOptions.Image = My.Resources.Resources.asset_info
        Me.BarButtonItemRocneOdpisy.Name = "BarButtonItemRocneOdpisy"
        '
        'BarButtonItemMesacneOdpisy
        '
        Me.BarButtonItemMesacneOdpisy.Caption = "Položkové mesačné odpisy"
        Me.BarButtonItemMesacneOdpisy.Id = 532
        Me.BarButtonItemMesacneOdpisy.ImageOptions.Image = My.Resources.Resources.asset_info
        Me.BarButtonItemMesacneOdpisy.Name = "BarButtonItemMesacneOdpisy"
        '
        'BarPUMajetokOstatny
        '
        Me.BarPUMajetokOstatny.Caption = "Ostatný majetok"
        Me.BarPUMajetokOstatny.Id = 506
        Me.BarPUMajetokOstatny.ImageOptions.Image = My.Resources.Resources.asset_employee
        Me.BarPUMajetokOstatny.Name = "BarPUMajetokOstatny"
        '
        'BarPUMajetokDanoveOdpSk
        '
        Me.BarPUMajetokDanoveOdpSk.Caption = "Daňové odpisové skupiny"
        Me.BarPUMajetokDanoveOdpSk.Id = 509
        Me.BarPUMajetokDanoveOdpSk.ImageOptions.Image = My.Resources.Resources.asset_edit
        Me.BarPUMajetokDanoveOdpSk.Name = "BarPUMajetokDanoveOdpSk"
        '
        'BarPUMajetokUctovneOdpSk
        '
        Me.BarPUMajetokUctovneOdpSk.Caption = "Účtovné odpisové skupiny"
        Me.BarPUMajetokUctovneOdpSk.Id = 510
        Me.BarPUMajetokUctovneOdpSk.ImageOptions.Image = My.Resources.Resources.asset_edit
        Me.BarPUMajetokUctovneOdpSk.Name = "BarPUMajetokUctovneOdpSk"
        '
        'BarPUMajetokDruhyPohybov
        '
        Me.BarPUMajetokDruhyPohybov.Caption = "Druhy pohybov"
        Me.BarPUMajetokDruhyPohybov.Id = 508
        Me.BarPUMajetokDruhyPohybov.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarPUMajetokDruhyPohybov.Name = "BarPUMajetokDruhyPohybov"
        '
        'BarPUMajetokDruhy
        '
        Me.BarPUMajetokDruhy.Caption = "Druhy majetku"
        Me.BarPUMajetokDruhy.Id = 507
        Me.BarPUMajetokDruhy.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarPUMajetokDruhy.Name = "BarPUMajetokDruhy"
        '
        'BarPUMajetokGenDavky
        '
        Me.BarPUMajetokGenDavky.Caption = "Generovanie dávky majetku"
        Me.BarPUMajetokGenDavky.Id = 511
        Me.BarPUMajetokGenDavky.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarPUMajetokGenDavky.Name = "BarPUMajetokGenDavky"
        '
        'BarHeaderItemDzMV
        '
        Me.BarHeaderItemDzMV.Caption = "Daň z motorových vozidiel"
        Me.BarHeaderItemDzMV.Id = 515
        Me.BarHeaderItemDzMV.Name = "BarHeaderItemDzMV"
        '
        'BarPUDzmvDP
        '
        Me.BarPUDzmvDP.Caption = "Daňové priznanie z MV"
        Me.BarPUDzmvDP.Id = 516
        Me.BarPUDzmvDP.ImageOptions.Image = My.Resources.Resources.vehicle_car_coins
        Me.BarPUDzmvDP.Name = "BarPUDzmvDP"
        '
        'BarPUDzmvVozidla
        '
        Me.BarPUDzmvVozidla.Caption = "Vozidlá"
        Me.BarPUDzmvVozidla.Id = 517
        Me.BarPUDzmvVozidla.ImageOptions.Image = My.Resources.Resources.vehicle_car
        Me.BarPUDzmvVozidla.Name = "BarPUDzmvVozidla"
        '
        'BarPUDzmvSadzby
        '
        Me.BarPUDzmvSadzby.Caption = "Sadzby dane z MV"
        Me.BarPUDzmvSadzby.Id = 518
        Me.BarPUDzmvSadzby.ImageOptions.Image = My.Resources.Resources.vehicle_car_note
        Me.BarPUDzmvSadzby.Name = "BarPUDzmvSadzby"
        '
        'BarPUPrehlady
        '
        Me.BarPUPrehlady.Caption = "Prehľady"
        Me.BarPUPrehlady.Id = 525
        Me.BarPUPrehlady.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUPrehladyEkonomPrehlad)})
        Me.BarPUPrehlady.Name = "BarPUPrehlady"
        '
        'BarPUPrehladyEkonomPrehlad
        '
        Me.BarPUPrehladyEkonomPrehlad.Caption = "Ekonomický prehľad"
        Me.BarPUPrehladyEkonomPrehlad.Id = 526
        Me.BarPUPrehladyEkonomPrehlad.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarPUPrehladyEkonomPrehlad.Name = "BarPUPrehladyEkonomPrehlad"
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuPU})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisPU, Me.BarPUPokladna, Me.BarPUBanka, Me.BarPUUctovneKnihy, Me.BarPUPokladnaPokladnicneDoklady, Me.BarPUPokladnaParametrePokladne, Me.BarPUBankaBankoveVypisy, Me.BarPUBankaParametreBanky, Me.BarPUDPHDefiniciaVykazuDPH, Me.BarPUDPHVykazDPH, Me.BarPUUctovneKnihyDennik, Me.BarPUUctovneKnihyHlavnaKniha, Me.BarPUCiselniky, Me.BarPUCiselnikySyntetickeUcty, Me.BarPUCiselnikyAnalytickeUcty, Me.BarPUCiselnikyUctovneRoky, Me.BarPUCiselnikyZakazky, Me.BarPUCiselnikyHospodarskeStrediska, Me.BarPUCiselnikyDruhyDokladov, Me.BarPUCiselnikyKurzovyListok, Me.BarPUCiselnikyDPHPlnenie, Me.BarPUCiselnikySadzbaDPH, Me.BarPUImport, Me.BarPUDPH, Me.BarButtonItemImpVfpPU, Me.BarPUPokladnaPokladnicneDokladyPol, Me.BarPUUctovneKnihyDavka, Me.BarPUCiselnikyPredkontacie, Me.BarPUBankaBankoveVypisyPol, Me.BarPUBankaPredkontaciePreHomebanking, Me.BarPUDPHPolozkyDPH, Me.BarPUUzavierky, Me.BarPUUzavierkyGenDav, Me.BarPUCiselnikyOrganizacie, Me.BarPUDPHKontrolnyVyka, Me.BarPUDPHDefiniciaKV, Me.BarSubItemPuTlac, Me.BarPUVystupy, Me.BarPUPokladnaPokladnicneDokladyNezaradene, Me.BarPUUctovneKnihySaldo, Me.BarPUUctovneKnihySaldoPolozkove, Me.BarPUVykazy, Me.BarPUVykazyUctZavierka, Me.BarPUVykazyUctZavierkaDef, Me.BarPUDPHSuhrnnyVykaz, Me.BarPUDPHDefiniciaSV, Me.BarButtonRocnaInicializacia, Me.BarButtonItemRocnaAktualizacia, Me.BarButtonItemRocnaUzavriet, Me.BarButtonItemLockMesiace, Me.BarButtonItemUzatvaraciaDavka, Me.BarButtonItemXLS2Pu, Me.BarButtonItemZKRpokladne, Me.BarButtonItemZKRbanky, Me.BarPUMajetok, Me.BarPUMajetokOdpisovany, Me.BarPUMajetokOstatny, Me.BarPUMajetokDruhy, Me.BarPUMajetokDruhyPohybov, Me.BarPUMajetokDanoveOdpSk, Me.BarPUMajetokUctovneOdpSk, Me.BarPUMajetokGenDavky, Me.BarPUVykazyVlastne, Me.BarPUDPHVypocetKK, Me.BarHeaderItemDzMV, Me.BarPUDzmvDP, Me.BarPUDzmvVozidla, Me.BarPUDzmvSadzby, Me.BarPUBankaGenDavky, Me.BarPUPokladnaGenDavky, Me.BarPUVykazyDPPO, Me.BarPUDphOssVykaz, Me.BarPUVykazyCashFlow, Me.BarPUPrehlady, Me.BarPUPrehladyEkonomPrehlad, Me.BarSubItemIneImporty, Me.BarButtonItemIneImportyPokladnaXml, Me.BarButtonItemIneImportyDennikXML, Me.BarButtonItemIneImportyDennikCSV, Me.BarButtonItemRocneOdpisy, Me.BarButtonItemMesacneOdpisy, Me.BarButtonItemPohybyMajetku, Me.BarPUUctovneKnihyOpravnePolozkySaldo})
        Me.BarManagerMdi.MaxItemId = 535
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(804, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 122)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(804, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 102)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(804, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 102)
        '
        'MenuPU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuPU"
        Me.Size = New System.Drawing.Size(804, 122)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisPU As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarPUPokladna As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUPokladnaPokladnicneDoklady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUPokladnaPokladnicneDokladyPol As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUPokladnaPokladnicneDokladyNezaradene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUPokladnaParametrePokladne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUBanka As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUBankaBankoveVypisy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUBankaBankoveVypisyPol As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUBankaPredkontaciePreHomebanking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUBankaParametreBanky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUUctovneKnihyDavka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihyDennik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihyHlavnaKniha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihySaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihySaldoPolozkove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHDefiniciaVykazuDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHVykazDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUCiselnikyHospodarskeStrediska As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikySyntetickeUcty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyAnalytickeUcty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyDruhyDokladov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyPredkontacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyKurzovyListok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyZakazky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyUctovneRoky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikyDPHPlnenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUCiselnikySadzbaDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUImport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImpVfpPU As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPH As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUDPHKontrolnyVyka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHSuhrnnyVykaz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHPolozkyDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHDefiniciaKV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHDefiniciaSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUzavierky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUUzavierkyGenDav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemPuTlac As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUVystupy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUVykazy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUVykazyUctZavierka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUVykazyUctZavierkaDef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuPU As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonRocnaInicializacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRocnaAktualizacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRocnaUzavriet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLockMesiace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUzatvaraciaDavka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemXLS2Pu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZKRpokladne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZKRbanky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetok As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUMajetokOdpisovany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetokOstatny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetokDruhy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetokDruhyPohybov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetokDanoveOdpSk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetokUctovneOdpSk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUMajetokGenDavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUVykazyVlastne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDPHVypocetKK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemDzMV As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarPUDzmvDP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDzmvVozidla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDzmvSadzby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUPokladnaGenDavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUBankaGenDavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUVykazyDPPO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUDphOssVykaz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUVykazyCashFlow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUPrehlady As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPUPrehladyEkonomPrehlad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemIneImporty As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemIneImportyPokladnaXml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIneImportyDennikXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIneImportyDennikCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRocneOdpisy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMesacneOdpisy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPohybyMajetku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihyOpravnePolozkySaldo As DevExpress.XtraBars.BarButtonItem
End Class
