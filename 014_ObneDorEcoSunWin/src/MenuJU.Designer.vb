Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuJU
    Inherits Fw.Win.MenuMain


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarNadpisPU = New DevExpress.XtraBars.BarStaticItem()
        Me.BarJUPokladna = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUPokladnaPokladnicneDoklady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUPokladnaPokladnicneDokladyPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUPokladnaPokladnicneDokladyNezaradene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUPokladnaParametrePokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUPokladnaGenDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUBanka = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUBankaBankoveVypisy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUBankaBankoveVypisyPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUBankaPredkontaciePreHomebanking = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUBankaParametreBanky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUBankaGenDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUctovneKnihy = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUUctovneKnihyPokladna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihyPokladnaNezaradene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihyBanka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihyInyPrijemVydaj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihyDennik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihyDennikPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihySaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihySaldoPolozkove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUUctovneKnihySocialnyFond = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUzavierkyGenDav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHDefiniciaVykazuDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHVykazDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUCiselnikyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyHospodarskeStrediska = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyPohyby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyDruhyDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyPredkontacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyKurzovyListok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyZakazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyUctovneRoky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyAgenda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikyDPHPlnenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUCiselnikySadzbaDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUImport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImpVfpJU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXLS2Pu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPH = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUDPHKontrolnyVyka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHSuhrnnyVykaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDphOssVykaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHVypocetKK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHPolozkyDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHDefiniciaKV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDPHDefiniciaSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUUzavierky = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonRocnaInicializacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocnaAktualizacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZKRpokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZKRbanky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocnaUzavriet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLockMesiace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUzatvaraciaDavka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemPuTlac = New DevExpress.XtraBars.BarSubItem()
        Me.BarPUVystupy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPUVykazy = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUVykazyDPFOB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUVykazyUctZavierkaDef = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJuVykazyUctZav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUVykazyCashFlow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuPU = New DevExpress.XtraBars.Bar()
        Me.BarJUMajetok = New DevExpress.XtraBars.BarSubItem()
        Me.BarJUMajetokOdpisovany = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUMajetokOstatny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUMajetokDanoveOdpSk = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUMajetokDruhyPohybov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUMajetokDruhy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUMajetokGenDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemDzMV = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarJUDzmvDP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDzmvVozidla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarJUDzmvSadzby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManagerMdi = New Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemRocneOdpisy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemPohybyMajetku = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisPU
        '
        Me.BarNadpisPU.Caption = "JU"
        Me.BarNadpisPU.Id = 20
        Me.BarNadpisPU.Name = "BarNadpisPU"
        Me.BarNadpisPU.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarJUPokladna
        '
        Me.BarJUPokladna.Caption = "Pokladňa"
        Me.BarJUPokladna.Id = 23
        Me.BarJUPokladna.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUPokladnaPokladnicneDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUPokladnaPokladnicneDokladyPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUPokladnaPokladnicneDokladyNezaradene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUPokladnaParametrePokladne, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUPokladnaGenDavky)})
        Me.BarJUPokladna.Name = "BarJUPokladna"
        Me.BarJUPokladna.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarJUPokladnaPokladnicneDoklady
        '
        Me.BarJUPokladnaPokladnicneDoklady.Caption = "Pokladničné doklady"
        Me.BarJUPokladnaPokladnicneDoklady.Id = 26
        Me.BarJUPokladnaPokladnicneDoklady.ImageOptions.Image = My.Resources.Resources.pokladna
        Me.BarJUPokladnaPokladnicneDoklady.Name = "BarJUPokladnaPokladnicneDoklady"
        '
        'BarJUPokladnaPokladnicneDokladyPol
        '
        Me.BarJUPokladnaPokladnicneDokladyPol.Caption = "PD položkovite"
        Me.BarJUPokladnaPokladnicneDokladyPol.Id = 406
        Me.BarJUPokladnaPokladnicneDokladyPol.ImageOptions.Image = My.Resources.Resources.pokladnaPol
        Me.BarJUPokladnaPokladnicneDokladyPol.Name = "BarJUPokladnaPokladnicneDokladyPol"
        '
        'BarJUPokladnaPokladnicneDokladyNezaradene
        '
        Me.BarJUPokladnaPokladnicneDokladyNezaradene.Caption = "Nezaradené PD"
        Me.BarJUPokladnaPokladnicneDokladyNezaradene.Id = 470
        Me.BarJUPokladnaPokladnicneDokladyNezaradene.ImageOptions.Image = My.Resources.Resources.pokladnaNezarad
        Me.BarJUPokladnaPokladnicneDokladyNezaradene.Name = "BarJUPokladnaPokladnicneDokladyNezaradene"
        '
        'BarJUPokladnaParametrePokladne
        '
        Me.BarJUPokladnaParametrePokladne.Caption = "Parametre pokladne"
        Me.BarJUPokladnaParametrePokladne.Id = 27
        Me.BarJUPokladnaParametrePokladne.ImageOptions.Image = My.Resources.Resources.PoklPar
        Me.BarJUPokladnaParametrePokladne.Name = "BarJUPokladnaParametrePokladne"
        '
        'BarJUPokladnaGenDavky
        '
        Me.BarJUPokladnaGenDavky.Caption = "Generovanie dávky pokladne"
        Me.BarJUPokladnaGenDavky.Id = 520
        Me.BarJUPokladnaGenDavky.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarJUPokladnaGenDavky.Name = "BarJUPokladnaGenDavky"
        '
        'BarJUBanka
        '
        Me.BarJUBanka.Caption = "Banka"
        Me.BarJUBanka.Id = 24
        Me.BarJUBanka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUBankaBankoveVypisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUBankaBankoveVypisyPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUBankaPredkontaciePreHomebanking, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUBankaParametreBanky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUBankaGenDavky)})
        Me.BarJUBanka.Name = "BarJUBanka"
        Me.BarJUBanka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarJUBankaBankoveVypisy
        '
        Me.BarJUBankaBankoveVypisy.Caption = "Bankové výpisy"
        Me.BarJUBankaBankoveVypisy.Id = 28
        Me.BarJUBankaBankoveVypisy.ImageOptions.Image = My.Resources.Resources.banka
        Me.BarJUBankaBankoveVypisy.Name = "BarJUBankaBankoveVypisy"
        '
        'BarJUBankaBankoveVypisyPol
        '
        Me.BarJUBankaBankoveVypisyPol.Caption = "Bankové výpisy položkovite"
        Me.BarJUBankaBankoveVypisyPol.Id = 434
        Me.BarJUBankaBankoveVypisyPol.ImageOptions.Image = My.Resources.Resources.bankaPol
        Me.BarJUBankaBankoveVypisyPol.Name = "BarJUBankaBankoveVypisyPol"
        '
        'BarJUBankaPredkontaciePreHomebanking
        '
        Me.BarJUBankaPredkontaciePreHomebanking.Caption = "Predkontácie pre Homebanking"
        Me.BarJUBankaPredkontaciePreHomebanking.Id = 435
        Me.BarJUBankaPredkontaciePreHomebanking.ImageOptions.Image = My.Resources.Resources.bankaPredkont
        Me.BarJUBankaPredkontaciePreHomebanking.Name = "BarJUBankaPredkontaciePreHomebanking"
        '
        'BarJUBankaParametreBanky
        '
        Me.BarJUBankaParametreBanky.Caption = "Parametre banky"
        Me.BarJUBankaParametreBanky.Id = 29
        Me.BarJUBankaParametreBanky.ImageOptions.Image = My.Resources.Resources.BanPar
        Me.BarJUBankaParametreBanky.Name = "BarJUBankaParametreBanky"
        '
        'BarJUBankaGenDavky
        '
        Me.BarJUBankaGenDavky.Caption = "Generovanie dávky banky"
        Me.BarJUBankaGenDavky.Id = 519
        Me.BarJUBankaGenDavky.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarJUBankaGenDavky.Name = "BarJUBankaGenDavky"
        '
        'BarPUUctovneKnihy
        '
        Me.BarPUUctovneKnihy.Caption = "Účtovné knihy"
        Me.BarPUUctovneKnihy.Id = 25
        Me.BarPUUctovneKnihy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihyPokladna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihyPokladnaNezaradene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihyBanka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihyInyPrijemVydaj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihyDennik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihyDennikPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihySaldo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUUctovneKnihySaldoPolozkove)})
        Me.BarPUUctovneKnihy.Name = "BarPUUctovneKnihy"
        '
        'BarJUUctovneKnihyPokladna
        '
        Me.BarJUUctovneKnihyPokladna.Caption = "Pokladňa"
        Me.BarJUUctovneKnihyPokladna.Id = 527
        Me.BarJUUctovneKnihyPokladna.ImageOptions.Image = My.Resources.Resources.pokladnaMenu
        Me.BarJUUctovneKnihyPokladna.Name = "BarJUUctovneKnihyPokladna"
        '
        'BarJUUctovneKnihyPokladnaNezaradene
        '
        Me.BarJUUctovneKnihyPokladnaNezaradene.Caption = "Pokladňa nezaradené"
        Me.BarJUUctovneKnihyPokladnaNezaradene.Id = 530
        Me.BarJUUctovneKnihyPokladnaNezaradene.ImageOptions.Image = My.Resources.Resources.pokladnaNezarad
        Me.BarJUUctovneKnihyPokladnaNezaradene.Name = "BarJUUctovneKnihyPokladnaNezaradene"
        '
        'BarJUUctovneKnihyBanka
        '
        Me.BarJUUctovneKnihyBanka.Caption = "Banka"
        Me.BarJUUctovneKnihyBanka.Id = 528
        Me.BarJUUctovneKnihyBanka.ImageOptions.Image = My.Resources.Resources.bankaMenu
        Me.BarJUUctovneKnihyBanka.Name = "BarJUUctovneKnihyBanka"
        '
        'BarJUUctovneKnihyInyPrijemVydaj
        '
        Me.BarJUUctovneKnihyInyPrijemVydaj.Caption = "Iný príjem/výdaj"
        Me.BarJUUctovneKnihyInyPrijemVydaj.Id = 529
        Me.BarJUUctovneKnihyInyPrijemVydaj.ImageOptions.Image = My.Resources.Resources.uctovnaDavka
        Me.BarJUUctovneKnihyInyPrijemVydaj.Name = "BarJUUctovneKnihyInyPrijemVydaj"
        '
        'BarJUUctovneKnihyDennik
        '
        Me.BarJUUctovneKnihyDennik.Caption = "Peňažný denník"
        Me.BarJUUctovneKnihyDennik.Id = 53
        Me.BarJUUctovneKnihyDennik.ImageOptions.Image = My.Resources.Resources.dennik
        Me.BarJUUctovneKnihyDennik.Name = "BarJUUctovneKnihyDennik"
        '
        'BarJUUctovneKnihyDennikPol
        '
        Me.BarJUUctovneKnihyDennikPol.Caption = "Peňažný denník položky"
        Me.BarJUUctovneKnihyDennikPol.Id = 526
        Me.BarJUUctovneKnihyDennikPol.ImageOptions.Image = My.Resources.Resources.pol
        Me.BarJUUctovneKnihyDennikPol.Name = "BarJUUctovneKnihyDennikPol"
        '
        'BarJUUctovneKnihySaldo
        '
        Me.BarJUUctovneKnihySaldo.Caption = "Saldokonto"
        Me.BarJUUctovneKnihySaldo.Id = 474
        Me.BarJUUctovneKnihySaldo.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BarJUUctovneKnihySaldo.Name = "BarJUUctovneKnihySaldo"
        '
        'BarJUUctovneKnihySaldoPolozkove
        '
        Me.BarJUUctovneKnihySaldoPolozkove.Caption = "Saldo položkové"
        Me.BarJUUctovneKnihySaldoPolozkove.Id = 475
        Me.BarJUUctovneKnihySaldoPolozkove.ImageOptions.Image = My.Resources.Resources.saldopol
        Me.BarJUUctovneKnihySaldoPolozkove.Name = "BarJUUctovneKnihySaldoPolozkove"
        '
        'BarJUUctovneKnihySocialnyFond
        '
        Me.BarJUUctovneKnihySocialnyFond.Name = "BarJUUctovneKnihySocialnyFond"
        '
        'BarPUUzavierkyGenDav
        '
        Me.BarPUUzavierkyGenDav.Caption = "Generovanie dávky pokladne a banky"
        Me.BarPUUzavierkyGenDav.Id = 458
        Me.BarPUUzavierkyGenDav.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarPUUzavierkyGenDav.Name = "BarPUUzavierkyGenDav"
        '
        'BarJUDPHDefiniciaVykazuDPH
        '
        Me.BarJUDPHDefiniciaVykazuDPH.Caption = "Definície DP DPH"
        Me.BarJUDPHDefiniciaVykazuDPH.Id = 42
        Me.BarJUDPHDefiniciaVykazuDPH.ImageOptions.Image = My.Resources.Resources.DphDefPriznanie
        Me.BarJUDPHDefiniciaVykazuDPH.Name = "BarJUDPHDefiniciaVykazuDPH"
        '
        'BarJUDPHVykazDPH
        '
        Me.BarJUDPHVykazDPH.Caption = "Daňové priznania DPH"
        Me.BarJUDPHVykazDPH.Id = 43
        Me.BarJUDPHVykazDPH.ImageOptions.Image = My.Resources.Resources.DphPriznanie
        Me.BarJUDPHVykazDPH.Name = "BarJUDPHVykazDPH"
        '
        'BarPUCiselniky
        '
        Me.BarPUCiselniky.Caption = "Číselníky"
        Me.BarPUCiselniky.Id = 56
        Me.BarPUCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyHospodarskeStrediska), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyPohyby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyDruhyDokladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyPredkontacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyKurzovyListok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyZakazky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyUctovneRoky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyAgenda)})
        Me.BarPUCiselniky.Name = "BarPUCiselniky"
        '
        'BarJUCiselnikyOrganizacie
        '
        Me.BarJUCiselnikyOrganizacie.Caption = "Organizácie"
        Me.BarJUCiselnikyOrganizacie.Id = 460
        Me.BarJUCiselnikyOrganizacie.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarJUCiselnikyOrganizacie.Name = "BarJUCiselnikyOrganizacie"
        '
        'BarJUCiselnikyHospodarskeStrediska
        '
        Me.BarJUCiselnikyHospodarskeStrediska.Caption = "Hospodárske strediská"
        Me.BarJUCiselnikyHospodarskeStrediska.Id = 61
        Me.BarJUCiselnikyHospodarskeStrediska.ImageOptions.Image = My.Resources.Resources.HS
        Me.BarJUCiselnikyHospodarskeStrediska.Name = "BarJUCiselnikyHospodarskeStrediska"
        '
        'BarJUCiselnikyPohyby
        '
        Me.BarJUCiselnikyPohyby.Caption = "Číselník pohybov"
        Me.BarJUCiselnikyPohyby.Id = 524
        Me.BarJUCiselnikyPohyby.ImageOptions.Image = My.Resources.Resources.Grid_Footers
        Me.BarJUCiselnikyPohyby.Name = "BarJUCiselnikyPohyby"
        '
        'BarJUCiselnikyDruhyDokladov
        '
        Me.BarJUCiselnikyDruhyDokladov.Caption = "Druhy účt. dokladov"
        Me.BarJUCiselnikyDruhyDokladov.Id = 62
        Me.BarJUCiselnikyDruhyDokladov.ImageOptions.Image = My.Resources.Resources.DruhyDokladov
        Me.BarJUCiselnikyDruhyDokladov.Name = "BarJUCiselnikyDruhyDokladov"
        '
        'BarJUCiselnikyPredkontacie
        '
        Me.BarJUCiselnikyPredkontacie.Caption = "Predkontácie"
        Me.BarJUCiselnikyPredkontacie.Id = 430
        Me.BarJUCiselnikyPredkontacie.ImageOptions.Image = My.Resources.Resources.Predkontacie
        Me.BarJUCiselnikyPredkontacie.Name = "BarJUCiselnikyPredkontacie"
        '
        'BarJUCiselnikyKurzovyListok
        '
        Me.BarJUCiselnikyKurzovyListok.Caption = "Kurzový lístok"
        Me.BarJUCiselnikyKurzovyListok.Id = 63
        Me.BarJUCiselnikyKurzovyListok.ImageOptions.Image = My.Resources.Resources.KurzListok
        Me.BarJUCiselnikyKurzovyListok.Name = "BarJUCiselnikyKurzovyListok"
        '
        'BarJUCiselnikyZakazky
        '
        Me.BarJUCiselnikyZakazky.Caption = "Zákazky"
        Me.BarJUCiselnikyZakazky.Id = 60
        Me.BarJUCiselnikyZakazky.ImageOptions.Image = My.Resources.Resources.zakazka
        Me.BarJUCiselnikyZakazky.Name = "BarJUCiselnikyZakazky"
        '
        'BarJUCiselnikyUctovneRoky
        '
        Me.BarJUCiselnikyUctovneRoky.Caption = "Účtovné roky"
        Me.BarJUCiselnikyUctovneRoky.Id = 59
        Me.BarJUCiselnikyUctovneRoky.ImageOptions.Image = My.Resources.Resources.calendar_selection_month
        Me.BarJUCiselnikyUctovneRoky.Name = "BarJUCiselnikyUctovneRoky"
        '
        'BarJUCiselnikyAgenda
        '
        Me.BarJUCiselnikyAgenda.Caption = "Agendy peňažného denníka"
        Me.BarJUCiselnikyAgenda.Id = 525
        Me.BarJUCiselnikyAgenda.ImageOptions.Image = My.Resources.Resources.Grid_Footers
        Me.BarJUCiselnikyAgenda.Name = "BarJUCiselnikyAgenda"
        '
        'BarJUCiselnikyDPHPlnenie
        '
        Me.BarJUCiselnikyDPHPlnenie.Caption = "DPH plnenia"
        Me.BarJUCiselnikyDPHPlnenie.Id = 64
        Me.BarJUCiselnikyDPHPlnenie.ImageOptions.Image = My.Resources.Resources.DphPlnenie
        Me.BarJUCiselnikyDPHPlnenie.Name = "BarJUCiselnikyDPHPlnenie"
        '
        'BarJUCiselnikySadzbaDPH
        '
        Me.BarJUCiselnikySadzbaDPH.Caption = "Sadzby DPH"
        Me.BarJUCiselnikySadzbaDPH.Id = 65
        Me.BarJUCiselnikySadzbaDPH.ImageOptions.Image = My.Resources.Resources.SadzbaDPH
        Me.BarJUCiselnikySadzbaDPH.Name = "BarJUCiselnikySadzbaDPH"
        '
        'BarPUImport
        '
        Me.BarPUImport.Caption = "Import"
        Me.BarPUImport.Id = 67
        Me.BarPUImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImpVfpJU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXLS2Pu)})
        Me.BarPUImport.Name = "BarPUImport"
        '
        'BarButtonItemImpVfpJU
        '
        Me.BarButtonItemImpVfpJU.Caption = "Import z VFP WinJU"
        Me.BarButtonItemImpVfpJU.Id = 391
        Me.BarButtonItemImpVfpJU.ImageOptions.Image = My.Resources.Resources.ImportPU
        Me.BarButtonItemImpVfpJU.Name = "BarButtonItemImpVfpJU"
        '
        'BarButtonItemXLS2Pu
        '
        Me.BarButtonItemXLS2Pu.Caption = "Importy z Excelu"
        Me.BarButtonItemXLS2Pu.Id = 501
        Me.BarButtonItemXLS2Pu.Name = "BarButtonItemXLS2Pu"
        '
        'BarJUDPH
        '
        Me.BarJUDPH.Caption = "DPH"
        Me.BarJUDPH.Id = 334
        Me.BarJUDPH.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHVykazDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHKontrolnyVyka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHSuhrnnyVykaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDphOssVykaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHVypocetKK), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHPolozkyDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHDefiniciaVykazuDPH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHDefiniciaKV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPHDefiniciaSV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikySadzbaDPH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUCiselnikyDPHPlnenie)})
        Me.BarJUDPH.Name = "BarJUDPH"
        '
        'BarJUDPHKontrolnyVyka
        '
        Me.BarJUDPHKontrolnyVyka.Caption = "Kontrolné výkazy DPH"
        Me.BarJUDPHKontrolnyVyka.Id = 464
        Me.BarJUDPHKontrolnyVyka.ImageOptions.Image = My.Resources.Resources.DphKV
        Me.BarJUDPHKontrolnyVyka.Name = "BarJUDPHKontrolnyVyka"
        '
        'BarJUDPHSuhrnnyVykaz
        '
        Me.BarJUDPHSuhrnnyVykaz.Caption = "Súhrnné výkazy DPH"
        Me.BarJUDPHSuhrnnyVykaz.Id = 484
        Me.BarJUDPHSuhrnnyVykaz.ImageOptions.Image = My.Resources.Resources.DphKV
        Me.BarJUDPHSuhrnnyVykaz.Name = "BarJUDPHSuhrnnyVykaz"
        '
        'BarJUDphOssVykaz
        '
        Me.BarJUDphOssVykaz.Caption = "Daňové priznania OSS únia"
        Me.BarJUDphOssVykaz.Id = 522
        Me.BarJUDphOssVykaz.ImageOptions.Image = My.Resources.Resources.DphKV
        Me.BarJUDphOssVykaz.Name = "BarJUDphOssVykaz"
        '
        'BarJUDPHVypocetKK
        '
        Me.BarJUDPHVypocetKK.Caption = "Koncoročný koeficient"
        Me.BarJUDPHVypocetKK.Id = 513
        Me.BarJUDPHVypocetKK.Name = "BarJUDPHVypocetKK"
        '
        'BarJUDPHPolozkyDPH
        '
        Me.BarJUDPHPolozkyDPH.Caption = "Položky DPH"
        Me.BarJUDPHPolozkyDPH.Id = 447
        Me.BarJUDPHPolozkyDPH.ImageOptions.Image = My.Resources.Resources.DphPolozky
        Me.BarJUDPHPolozkyDPH.Name = "BarJUDPHPolozkyDPH"
        '
        'BarJUDPHDefiniciaKV
        '
        Me.BarJUDPHDefiniciaKV.Caption = "Definície KV DPH"
        Me.BarJUDPHDefiniciaKV.Id = 465
        Me.BarJUDPHDefiniciaKV.ImageOptions.Image = My.Resources.Resources.DphDefKV
        Me.BarJUDPHDefiniciaKV.Name = "BarJUDPHDefiniciaKV"
        '
        'BarJUDPHDefiniciaSV
        '
        Me.BarJUDPHDefiniciaSV.Caption = "Definície SV DPH"
        Me.BarJUDPHDefiniciaSV.Id = 485
        Me.BarJUDPHDefiniciaSV.Name = "BarJUDPHDefiniciaSV"
        '
        'BarPUUzavierky
        '
        Me.BarPUUzavierky.Caption = "Uzávierky"
        Me.BarPUUzavierky.Id = 457
        Me.BarPUUzavierky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRocnaInicializacia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocnaAktualizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKRpokladne, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKRbanky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocnaUzavriet, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLockMesiace, True)})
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
        Me.BarButtonItemZKRpokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZKRbanky
        '
        Me.BarButtonItemZKRbanky.Caption = "Závierkové kurzové rozdiely banky"
        Me.BarButtonItemZKRbanky.Id = 503
        Me.BarButtonItemZKRbanky.Name = "BarButtonItemZKRbanky"
        Me.BarButtonItemZKRbanky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemRocnaUzavriet
        '
        Me.BarButtonItemRocnaUzavriet.Caption = "Uzavriet rok"
        Me.BarButtonItemRocnaUzavriet.Id = 498
        Me.BarButtonItemRocnaUzavriet.Name = "BarButtonItemRocnaUzavriet"
        '
        'BarButtonItemLockMesiace
        '
        Me.BarButtonItemLockMesiace.Caption = "Zamknutie období"
        Me.BarButtonItemLockMesiace.Id = 499
        Me.BarButtonItemLockMesiace.Name = "BarButtonItemLockMesiace"
        '
        'BarButtonItemUzatvaraciaDavka
        '
        Me.BarButtonItemUzatvaraciaDavka.Caption = "Uzatváracia dávka"
        Me.BarButtonItemUzatvaraciaDavka.Id = 500
        Me.BarButtonItemUzatvaraciaDavka.Name = "BarButtonItemUzatvaraciaDavka"
        '
        'BarSubItemPuTlac
        '
        Me.BarSubItemPuTlac.Caption = "Tlač"
        Me.BarSubItemPuTlac.Id = 467
        Me.BarSubItemPuTlac.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVystupy)})
        Me.BarSubItemPuTlac.Name = "BarSubItemPuTlac"
        Me.BarSubItemPuTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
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
        Me.BarPUVykazy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUVykazyDPFOB, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUVykazyUctZavierkaDef, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJuVykazyUctZav)})
        Me.BarPUVykazy.Name = "BarPUVykazy"
        '
        'BarJUVykazyDPFOB
        '
        Me.BarJUVykazyDPFOB.Caption = "Daňové priznanie FOB"
        Me.BarJUVykazyDPFOB.Id = 521
        Me.BarJUVykazyDPFOB.Name = "BarJUVykazyDPFOB"
        '
        'BarJUVykazyUctZavierkaDef
        '
        Me.BarJUVykazyUctZavierkaDef.Caption = "Definície výkazov"
        Me.BarJUVykazyUctZavierkaDef.Id = 480
        Me.BarJUVykazyUctZavierkaDef.ImageOptions.Image = My.Resources.Resources.UctZavierkaDef
        Me.BarJUVykazyUctZavierkaDef.Name = "BarJUVykazyUctZavierkaDef"
        Me.BarJUVykazyUctZavierkaDef.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarJuVykazyUctZav
        '
        Me.BarJuVykazyUctZav.Caption = "Účtovné závierky"
        Me.BarJuVykazyUctZav.Id = 531
        Me.BarJuVykazyUctZav.Name = "BarJuVykazyUctZav"
        '
        'BarJUVykazyCashFlow
        '
        Me.BarJUVykazyCashFlow.Caption = "Cash Flow"
        Me.BarJUVykazyCashFlow.Id = 523
        Me.BarJUVykazyCashFlow.Name = "BarJUVykazyCashFlow"
        Me.BarJUVykazyCashFlow.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarMenuPU
        '
        Me.BarMenuPU.BarName = "PU"
        Me.BarMenuPU.DockCol = 0
        Me.BarMenuPU.DockRow = 0
        Me.BarMenuPU.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuPU.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisPU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUPokladna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUBanka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUctovneKnihy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUVykazy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUUzavierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPUImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPuTlac)})
        Me.BarMenuPU.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuPU.OptionsBar.DisableCustomization = True
        Me.BarMenuPU.OptionsBar.Hidden = True
        Me.BarMenuPU.Text = "PU"
        Me.BarMenuPU.Visible = False
        '
        'BarJUMajetok
        '
        Me.BarJUMajetok.Caption = "Majetok"
        Me.BarJUMajetok.Id = 504
        Me.BarJUMajetok.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetokOdpisovany), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohybyMajetku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocneOdpisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetokOstatny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetokDanoveOdpSk, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetokDruhyPohybov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetokDruhy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUMajetokGenDavky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemDzMV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDzmvDP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDzmvVozidla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarJUDzmvSadzby)})
        Me.BarJUMajetok.Name = "BarJUMajetok"
        '
        'BarJUMajetokOdpisovany
        '
        Me.BarJUMajetokOdpisovany.Caption = "Odpisovaný majetok"
        Me.BarJUMajetokOdpisovany.Id = 505
        Me.BarJUMajetokOdpisovany.ImageOptions.Image = My.Resources.Resources.asset
        Me.BarJUMajetokOdpisovany.Name = "BarJUMajetokOdpisovany"
        '
        'BarJUMajetokOstatny
        '
        Me.BarJUMajetokOstatny.Caption = "Ostatný majetok"
        Me.BarJUMajetokOstatny.Id = 506
        Me.BarJUMajetokOstatny.ImageOptions.Image = My.Resources.Resources.asset_employee
        Me.BarJUMajetokOstatny.Name = "BarJUMajetokOstatny"
        '
        'BarJUMajetokDanoveOdpSk
        '
        Me.BarJUMajetokDanoveOdpSk.Caption = "Daňové odpisové skupiny"
        Me.BarJUMajetokDanoveOdpSk.Id = 509
        Me.BarJUMajetokDanoveOdpSk.ImageOptions.Image = My.Resources.Resources.asset_edit
        Me.BarJUMajetokDanoveOdpSk.Name = "BarJUMajetokDanoveOdpSk"
        '
        'BarJUMajetokDruhyPohybov
        '
        Me.BarJUMajetokDruhyPohybov.Caption = "Druhy pohybov"
        Me.BarJUMajetokDruhyPohybov.Id = 508
        Me.BarJUMajetokDruhyPohybov.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarJUMajetokDruhyPohybov.Name = "BarJUMajetokDruhyPohybov"
        '
        'BarJUMajetokDruhy
        '
        Me.BarJUMajetokDruhy.Caption = "Druhy majetku"
        Me.BarJUMajetokDruhy.Id = 507
        Me.BarJUMajetokDruhy.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarJUMajetokDruhy.Name = "BarJUMajetokDruhy"
        '
        'BarJUMajetokGenDavky
        '
        Me.BarJUMajetokGenDavky.Caption = "Generovanie dávky majetku"
        Me.BarJUMajetokGenDavky.Id = 511
        Me.BarJUMajetokGenDavky.Name = "BarJUMajetokGenDavky"
        Me.BarJUMajetokGenDavky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarHeaderItemDzMV
        '
        Me.BarHeaderItemDzMV.Caption = "Daň z motorových vozidiel"
        Me.BarHeaderItemDzMV.Id = 515
        Me.BarHeaderItemDzMV.Name = "BarHeaderItemDzMV"
        '
        'BarJUDzmvDP
        '
        Me.BarJUDzmvDP.Caption = "Daňové priznanie z MV"
        Me.BarJUDzmvDP.Id = 516
        Me.BarJUDzmvDP.ImageOptions.Image = My.Resources.Resources.vehicle_car_coins
        Me.BarJUDzmvDP.Name = "BarJUDzmvDP"
        '
        'BarJUDzmvVozidla
        '
        Me.BarJUDzmvVozidla.Caption = "Vozidlá"
        Me.BarJUDzmvVozidla.Id = 517
        Me.BarJUDzmvVozidla.ImageOptions.Image = My.Resources.Resources.vehicle_car
        Me.BarJUDzmvVozidla.Name = "BarJUDzmvVozidla"
        '
        'BarJUDzmvSadzby
        '
        Me.BarJUDzmvSadzby.Caption = "Sadzby dane z MV"
        Me.BarJUDzmvSadzby.Id = 518
        Me.BarJUDzmvSadzby.ImageOptions.Image = My.Resources.Resources.vehicle_car_note
        Me.BarJUDzmvSadzby.Name = "BarJUDzmvSadzby"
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
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisPU, Me.BarJUPokladna, Me.BarJUBanka, Me.BarPUUctovneKnihy, Me.BarJUPokladnaPokladnicneDoklady, Me.BarJUPokladnaParametrePokladne, Me.BarJUBankaBankoveVypisy, Me.BarJUBankaParametreBanky, Me.BarJUDPHDefiniciaVykazuDPH, Me.BarJUDPHVykazDPH, Me.BarJUUctovneKnihyDennik, Me.BarPUCiselniky, Me.BarJUCiselnikyUctovneRoky, Me.BarJUCiselnikyZakazky, Me.BarJUCiselnikyHospodarskeStrediska, Me.BarJUCiselnikyDruhyDokladov, Me.BarJUCiselnikyKurzovyListok, Me.BarJUCiselnikyDPHPlnenie, Me.BarJUCiselnikySadzbaDPH, Me.BarPUImport, Me.BarJUDPH, Me.BarButtonItemImpVfpJU, Me.BarJUPokladnaPokladnicneDokladyPol, Me.BarJUCiselnikyPredkontacie, Me.BarJUBankaBankoveVypisyPol, Me.BarJUBankaPredkontaciePreHomebanking, Me.BarJUDPHPolozkyDPH, Me.BarPUUzavierky, Me.BarPUUzavierkyGenDav, Me.BarJUCiselnikyOrganizacie, Me.BarJUDPHKontrolnyVyka, Me.BarJUDPHDefiniciaKV, Me.BarSubItemPuTlac, Me.BarPUVystupy, Me.BarJUPokladnaPokladnicneDokladyNezaradene, Me.BarJUUctovneKnihySaldo, Me.BarJUUctovneKnihySaldoPolozkove, Me.BarPUVykazy, Me.BarJUVykazyUctZavierkaDef, Me.BarJUDPHSuhrnnyVykaz, Me.BarJUDPHDefiniciaSV, Me.BarButtonRocnaInicializacia, Me.BarButtonItemRocnaAktualizacia, Me.BarButtonItemRocnaUzavriet, Me.BarButtonItemLockMesiace, Me.BarButtonItemUzatvaraciaDavka, Me.BarButtonItemXLS2Pu, Me.BarButtonItemZKRpokladne, Me.BarButtonItemZKRbanky, Me.BarJUMajetok, Me.BarJUMajetokOdpisovany, Me.BarJUMajetokOstatny, Me.BarJUMajetokDruhy, Me.BarJUMajetokDruhyPohybov, Me.BarJUMajetokDanoveOdpSk, Me.BarJUMajetokGenDavky, Me.BarJUDPHVypocetKK, Me.BarHeaderItemDzMV, Me.BarJUDzmvDP, Me.BarJUDzmvVozidla, Me.BarJUDzmvSadzby, Me.BarJUBankaGenDavky, Me.BarJUPokladnaGenDavky, Me.BarJUVykazyDPFOB, Me.BarJUDphOssVykaz, Me.BarJUVykazyCashFlow, Me.BarJUCiselnikyPohyby, Me.BarJUCiselnikyAgenda, Me.BarJUUctovneKnihyDennikPol, Me.BarJUUctovneKnihyPokladna, Me.BarJUUctovneKnihyBanka, Me.BarJUUctovneKnihyInyPrijemVydaj, Me.BarJUUctovneKnihyPokladnaNezaradene, Me.BarJuVykazyUctZav, Me.BarButtonItemRocneOdpisy, Me.BarCheckItem1, Me.BarButtonItemPohybyMajetku})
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
        'BarButtonItemRocneOdpisy
        '
        Me.BarButtonItemRocneOdpisy.Caption = "Položkové ročné odpisy"
        Me.BarButtonItemRocneOdpisy.Id = 532
        Me.BarButtonItemRocneOdpisy.ImageOptions.Image = My.Resources.Resources.asset_info
        Me.BarButtonItemRocneOdpisy.Name = "BarButtonItemRocneOdpisy"
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 533
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarButtonItemPohybyMajetku
        '
        Me.BarButtonItemPohybyMajetku.Caption = "Pohyby odpisovaného majetku"
        Me.BarButtonItemPohybyMajetku.Id = 534
        Me.BarButtonItemPohybyMajetku.ImageOptions.Image = My.Resources.Resources.asset_search
        Me.BarButtonItemPohybyMajetku.Name = "BarButtonItemPohybyMajetku"
        '
        'MenuJU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuJU"
        Me.Size = New System.Drawing.Size(804, 122)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisPU As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarJUPokladna As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarJUPokladnaPokladnicneDoklady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarJUPokladnaPokladnicneDokladyPol As BarButtonItem
    Friend WithEvents BarJUPokladnaPokladnicneDokladyNezaradene As BarButtonItem
    Friend WithEvents BarJUPokladnaParametrePokladne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarJUBanka As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarJUBankaBankoveVypisy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarJUBankaBankoveVypisyPol As BarButtonItem
    Friend WithEvents BarJUBankaPredkontaciePreHomebanking As BarButtonItem
    Friend WithEvents BarJUBankaParametreBanky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPUUctovneKnihy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarJUUctovneKnihyDennik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarJUUctovneKnihySaldo As BarButtonItem
    Friend WithEvents BarJUUctovneKnihySaldoPolozkove As BarButtonItem
    Friend WithEvents BarJUDPHDefiniciaVykazuDPH As BarButtonItem
    Friend WithEvents BarJUDPHVykazDPH As BarButtonItem
    Friend WithEvents BarPUCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarJUCiselnikyHospodarskeStrediska As BarButtonItem
    Friend WithEvents BarJUCiselnikyDruhyDokladov As BarButtonItem
    Friend WithEvents BarJUCiselnikyPredkontacie As BarButtonItem
    Friend WithEvents BarJUCiselnikyKurzovyListok As BarButtonItem
    Friend WithEvents BarJUCiselnikyZakazky As BarButtonItem
    Friend WithEvents BarJUCiselnikyOrganizacie As BarButtonItem
    Friend WithEvents BarJUCiselnikyUctovneRoky As BarButtonItem
    Friend WithEvents BarJUCiselnikyDPHPlnenie As BarButtonItem
    Friend WithEvents BarJUCiselnikySadzbaDPH As BarButtonItem
    Friend WithEvents BarPUImport As BarSubItem
    Friend WithEvents BarButtonItemImpVfpJU As BarButtonItem
    Friend WithEvents BarJUDPH As BarSubItem
    Friend WithEvents BarJUDPHKontrolnyVyka As BarButtonItem
    Friend WithEvents BarJUDPHSuhrnnyVykaz As BarButtonItem
    Friend WithEvents BarJUDPHPolozkyDPH As BarButtonItem
    Friend WithEvents BarJUDPHDefiniciaKV As BarButtonItem
    Friend WithEvents BarJUDPHDefiniciaSV As BarButtonItem
    Friend WithEvents BarPUUzavierky As BarSubItem
    Friend WithEvents BarPUUzavierkyGenDav As BarButtonItem
    Friend WithEvents BarSubItemPuTlac As BarSubItem
    Friend WithEvents BarPUVystupy As BarButtonItem
    Friend WithEvents BarPUVykazy As BarSubItem
    Friend WithEvents BarJUVykazyUctZavierkaDef As BarButtonItem
    Friend WithEvents BarMenuPU As Bar
    Friend WithEvents BarManagerMdi As Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As BarDockControl
    Friend WithEvents barDockControlTop As BarDockControl
    Friend WithEvents barDockControlBottom As BarDockControl
    Friend WithEvents barDockControlRight As BarDockControl
    Friend WithEvents BarButtonRocnaInicializacia As BarButtonItem
    Friend WithEvents BarButtonItemRocnaAktualizacia As BarButtonItem
    Friend WithEvents BarButtonItemRocnaUzavriet As BarButtonItem
    Friend WithEvents BarButtonItemLockMesiace As BarButtonItem
    Friend WithEvents BarButtonItemUzatvaraciaDavka As BarButtonItem
    Friend WithEvents BarButtonItemXLS2Pu As BarButtonItem
    Friend WithEvents BarButtonItemZKRpokladne As BarButtonItem
    Friend WithEvents BarButtonItemZKRbanky As BarButtonItem
    Friend WithEvents BarJUMajetok As BarSubItem
    Friend WithEvents BarJUMajetokOdpisovany As BarButtonItem
    Friend WithEvents BarJUMajetokOstatny As BarButtonItem
    Friend WithEvents BarJUMajetokDruhy As BarButtonItem
    Friend WithEvents BarJUMajetokDruhyPohybov As BarButtonItem
    Friend WithEvents BarJUMajetokDanoveOdpSk As BarButtonItem
    Friend WithEvents BarJUMajetokGenDavky As BarButtonItem
    Friend WithEvents BarJUDPHVypocetKK As BarButtonItem
    Friend WithEvents BarHeaderItemDzMV As BarHeaderItem
    Friend WithEvents BarJUDzmvDP As BarButtonItem
    Friend WithEvents BarJUDzmvVozidla As BarButtonItem
    Friend WithEvents BarJUDzmvSadzby As BarButtonItem
    Friend WithEvents BarJUPokladnaGenDavky As BarButtonItem
    Friend WithEvents BarJUBankaGenDavky As BarButtonItem
    Friend WithEvents BarJUVykazyDPFOB As BarButtonItem
    Friend WithEvents BarJUDphOssVykaz As BarButtonItem
    Friend WithEvents BarJUVykazyCashFlow As BarButtonItem
    Friend WithEvents BarJUCiselnikyPohyby As BarButtonItem
    Friend WithEvents BarJUCiselnikyAgenda As BarButtonItem
    Friend WithEvents BarJUUctovneKnihyDennikPol As BarButtonItem
    Friend WithEvents BarJUUctovneKnihyPokladna As BarButtonItem
    Friend WithEvents BarJUUctovneKnihyBanka As BarButtonItem
    Friend WithEvents BarJUUctovneKnihyInyPrijemVydaj As BarButtonItem
    Friend WithEvents BarJUUctovneKnihySocialnyFond As BarButtonItem
    Friend WithEvents BarJUUctovneKnihyPokladnaNezaradene As BarButtonItem
    Friend WithEvents BarJuVykazyUctZav As BarButtonItem
    Friend WithEvents BarButtonItemRocneOdpisy As BarButtonItem
    Friend WithEvents BarButtonItemPohybyMajetku As BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
End Class
