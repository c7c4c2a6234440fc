<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuShop
    Inherits ObneDor.Fw.Win.MenuMain

    'Component overrides dispose to clean up the component list.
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

    'Vyžaduje sa pre Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná aplikáciou Windows Form Designer
    'Môže sa upravovať pomocou aplikácie Windows Form Designer.  
    'Neupravovujte ju v rámci editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuShop))
        Me.BarOASISVstupyDokladyVydajOdbytFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPrijemNakupFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyVydajOdbytDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPrijemNakupDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyVydajVI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPrijemPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyInventura = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPDFVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPDFPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyObjPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyObjVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPFVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPFPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPolozkyObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyCPDPonuky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyCPDDopyty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFenrevelParametreHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFenrevelPrikazyHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUkolovyListok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVykonovaNorma = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVyrobnaOperacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISZmena = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemImport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonImportOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportZmeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportOperacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportArtikle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportNormy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportAll = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPracovnici = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMVstupyMzdove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPAMPracovnePomery = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamOdchylkyOsobCislo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamOdchylkyKodOdchylky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamImportOdchylokCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDefZauct = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamBankoveUcty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametreHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamPrikazyHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamRegistracneListySP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamRegistracneListyZP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametreZamestnanca = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametrePracPomeru = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPamParametreOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyEMailingy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDistribucneZoznamy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyPostMailing = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmInPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmOutPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyDochadzka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyVycislenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyZamestnanci = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyRozvrhSmien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyHistoriaHovorov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCrmAgendyHistoriaSMS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelPouzivatelia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelZariadenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelPripady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSystemImportExcelSpisyKlienti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSystemImportExcelSpisyProtistrany = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPrac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPouzivatelia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportZariadenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportElektricke = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportTlakove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportNezaradene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportSkoleneOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportSkoleneOsobyPRODCEN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPrevadzky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportLIVONEC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportKalibracia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportElektrickeRENNOLOR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPlynoveRENNOLOR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPrehliadkyRENNOLOR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItemSHOPVstupy = New DevExpress.XtraBars.BarSubItem()
        Me.BarShopPredajPokladna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopPredajZasuvka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSHOPPrehlady = New DevExpress.XtraBars.BarSubItem()
        Me.BarShopPrehladPredaja = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopPrehladPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSHOPUzavierky = New DevExpress.XtraBars.BarSubItem()
        Me.BarShopDennaUzavierka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSHOPCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarShopCiselnikySkladoveKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopEvidenciaNeskladove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopEvidenciaZoznamSkladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopCiselnikyDruhyPlatidiel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopCiselnikyFiskalnePokladne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopCiselnikyPlatobnyTerminal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopCiselnikyPocitace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopCiselnikyZakaznickeKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShopCiselnikyZakaznickeKartyTypy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProAgendyEMailingy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProAgendyDistribucneZoznamy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProAgendyPostMailing = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProAgendyPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProInPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProOutPosta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProAgendyHistoriaHovorov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProAgendyHistoriaSMS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSHOPImport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemVfpWinSHOP1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuSHOP = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarOASISVstupyDokladyVydajOdbytFaktury
        '
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.Caption = "Faktúry vystavené"
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.Id = 12
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.ImageOptions.Image = My.Resources.Resources.vefa
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"
        '
        'BarOASISVstupyDokladyPrijemNakupFaktury
        '
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.Caption = "Faktúry prijaté"
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.Id = 14
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.ImageOptions.Image = My.Resources.Resources.pefa
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.Name = "BarOASISVstupyDokladyPrijemNakupFaktury"
        '
        'BarOASISVstupyDokladyVydajOdbytDL
        '
        Me.BarOASISVstupyDokladyVydajOdbytDL.Caption = "Dodacie listy vystavené"
        Me.BarOASISVstupyDokladyVydajOdbytDL.Id = 273
        Me.BarOASISVstupyDokladyVydajOdbytDL.ImageOptions.Image = My.Resources.Resources.vedl
        Me.BarOASISVstupyDokladyVydajOdbytDL.Name = "BarOASISVstupyDokladyVydajOdbytDL"
        '
        'BarOASISVstupyDokladyPrijemNakupDL
        '
        Me.BarOASISVstupyDokladyPrijemNakupDL.Caption = "Dodacie listy prijaté"
        Me.BarOASISVstupyDokladyPrijemNakupDL.Id = 274
        Me.BarOASISVstupyDokladyPrijemNakupDL.ImageOptions.Image = My.Resources.Resources.pedl
        Me.BarOASISVstupyDokladyPrijemNakupDL.Name = "BarOASISVstupyDokladyPrijemNakupDL"
        '
        'BarOASISVstupyDokladyVydajVI
        '
        Me.BarOASISVstupyDokladyVydajVI.Caption = "Interný výdaj"
        Me.BarOASISVstupyDokladyVydajVI.Id = 265
        Me.BarOASISVstupyDokladyVydajVI.ImageOptions.Image = My.Resources.Resources.vi
        Me.BarOASISVstupyDokladyVydajVI.Name = "BarOASISVstupyDokladyVydajVI"
        '
        'BarOASISVstupyDokladyPrijemPI
        '
        Me.BarOASISVstupyDokladyPrijemPI.Caption = "Interný príjem"
        Me.BarOASISVstupyDokladyPrijemPI.Id = 266
        Me.BarOASISVstupyDokladyPrijemPI.ImageOptions.Image = My.Resources.Resources.pi
        Me.BarOASISVstupyDokladyPrijemPI.Name = "BarOASISVstupyDokladyPrijemPI"
        '
        'BarOASISVstupyDokladyInventura
        '
        Me.BarOASISVstupyDokladyInventura.Caption = "Inventúra"
        Me.BarOASISVstupyDokladyInventura.Id = 387
        Me.BarOASISVstupyDokladyInventura.ImageOptions.Image = My.Resources.Resources.Inventura
        Me.BarOASISVstupyDokladyInventura.Name = "BarOASISVstupyDokladyInventura"
        '
        'BarOASISVstupyDokladyPDFVystavene
        '
        Me.BarOASISVstupyDokladyPDFVystavene.Caption = "Preddavkové faktúry vystavené"
        Me.BarOASISVstupyDokladyPDFVystavene.Id = 281
        Me.BarOASISVstupyDokladyPDFVystavene.ImageOptions.Image = My.Resources.Resources.pdfv
        Me.BarOASISVstupyDokladyPDFVystavene.Name = "BarOASISVstupyDokladyPDFVystavene"
        '
        'BarOASISVstupyDokladyPDFPrijate
        '
        Me.BarOASISVstupyDokladyPDFPrijate.Caption = "Preddavkové faktúry prijaté"
        Me.BarOASISVstupyDokladyPDFPrijate.Id = 282
        Me.BarOASISVstupyDokladyPDFPrijate.ImageOptions.Image = My.Resources.Resources.pdfd
        Me.BarOASISVstupyDokladyPDFPrijate.Name = "BarOASISVstupyDokladyPDFPrijate"
        '
        'BarOASISVstupyDokladyObjPrijate
        '
        Me.BarOASISVstupyDokladyObjPrijate.Caption = "Objednávky prijaté"
        Me.BarOASISVstupyDokladyObjPrijate.Id = 278
        Me.BarOASISVstupyDokladyObjPrijate.ImageOptions.Image = My.Resources.Resources.objd
        Me.BarOASISVstupyDokladyObjPrijate.Name = "BarOASISVstupyDokladyObjPrijate"
        '
        'BarOASISVstupyDokladyObjVystavene
        '
        Me.BarOASISVstupyDokladyObjVystavene.Caption = "Objednávky vystavené"
        Me.BarOASISVstupyDokladyObjVystavene.Id = 280
        Me.BarOASISVstupyDokladyObjVystavene.ImageOptions.Image = My.Resources.Resources.objv
        Me.BarOASISVstupyDokladyObjVystavene.Name = "BarOASISVstupyDokladyObjVystavene"
        '
        'BarOASISVstupyDokladyPFVystavene
        '
        Me.BarOASISVstupyDokladyPFVystavene.Caption = "Predfaktúry vystavené"
        Me.BarOASISVstupyDokladyPFVystavene.Id = 285
        Me.BarOASISVstupyDokladyPFVystavene.ImageOptions.Image = My.Resources.Resources.pfv
        Me.BarOASISVstupyDokladyPFVystavene.Name = "BarOASISVstupyDokladyPFVystavene"
        '
        'BarOASISVstupyDokladyPFPrijate
        '
        Me.BarOASISVstupyDokladyPFPrijate.Caption = "Predfaktúry prijaté"
        Me.BarOASISVstupyDokladyPFPrijate.Id = 286
        Me.BarOASISVstupyDokladyPFPrijate.ImageOptions.Image = My.Resources.Resources.pfd
        Me.BarOASISVstupyDokladyPFPrijate.Name = "BarOASISVstupyDokladyPFPrijate"
        '
        'BarOASISVstupyDokladyPolozkyObj
        '
        Me.BarOASISVstupyDokladyPolozkyObj.Caption = "Položky objednávok"
        Me.BarOASISVstupyDokladyPolozkyObj.Id = 415
        Me.BarOASISVstupyDokladyPolozkyObj.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.BarOASISVstupyDokladyPolozkyObj.Name = "BarOASISVstupyDokladyPolozkyObj"
        '
        'BarOASISVstupyDokladyCPDPonuky
        '
        Me.BarOASISVstupyDokladyCPDPonuky.Caption = "Cenové ponuky"
        Me.BarOASISVstupyDokladyCPDPonuky.Id = 283
        Me.BarOASISVstupyDokladyCPDPonuky.ImageOptions.Image = My.Resources.Resources.cp
        Me.BarOASISVstupyDokladyCPDPonuky.Name = "BarOASISVstupyDokladyCPDPonuky"
        '
        'BarOASISVstupyDokladyCPDDopyty
        '
        Me.BarOASISVstupyDokladyCPDDopyty.Caption = "Cenové dopyty"
        Me.BarOASISVstupyDokladyCPDDopyty.Id = 284
        Me.BarOASISVstupyDokladyCPDDopyty.ImageOptions.Image = My.Resources.Resources.cd
        Me.BarOASISVstupyDokladyCPDDopyty.Name = "BarOASISVstupyDokladyCPDDopyty"
        '
        'BarFenrevelParametreHB
        '
        Me.BarFenrevelParametreHB.Caption = "Parametre HB"
        Me.BarFenrevelParametreHB.Id = 355
        Me.BarFenrevelParametreHB.ImageOptions.Image = My.Resources.Resources.asset_info
        Me.BarFenrevelParametreHB.Name = "BarFenrevelParametreHB"
        '
        'BarFenrevelPrikazyHB
        '
        Me.BarFenrevelPrikazyHB.Caption = "Príkazy HB"
        Me.BarFenrevelPrikazyHB.Id = 356
        Me.BarFenrevelPrikazyHB.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarFenrevelPrikazyHB.Name = "BarFenrevelPrikazyHB"
        '
        'BarOASISUkolovyListok
        '
        Me.BarOASISUkolovyListok.Caption = "Úkolový lístok"
        Me.BarOASISUkolovyListok.Id = 360
        Me.BarOASISUkolovyListok.Name = "BarOASISUkolovyListok"
        '
        'BarOASISVykonovaNorma
        '
        Me.BarOASISVykonovaNorma.Caption = "Výkonové normy"
        Me.BarOASISVykonovaNorma.Id = 361
        Me.BarOASISVykonovaNorma.Name = "BarOASISVykonovaNorma"
        '
        'BarOASISVyrobnaOperacia
        '
        Me.BarOASISVyrobnaOperacia.Caption = "Výrobné operácie"
        Me.BarOASISVyrobnaOperacia.Id = 364
        Me.BarOASISVyrobnaOperacia.Name = "BarOASISVyrobnaOperacia"
        '
        'BarOASISZmena
        '
        Me.BarOASISZmena.Caption = "Zmeny"
        Me.BarOASISZmena.Id = 363
        Me.BarOASISZmena.Name = "BarOASISZmena"
        '
        'BarSubItemImport
        '
        Me.BarSubItemImport.Caption = "Import"
        Me.BarSubItemImport.Id = 369
        Me.BarSubItemImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportZmeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportOperacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportArtikle), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportNormy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportAll)})
        Me.BarSubItemImport.Name = "BarSubItemImport"
        '
        'BarButtonImportOsoby
        '
        Me.BarButtonImportOsoby.Caption = "Import osoby"
        Me.BarButtonImportOsoby.Id = 370
        Me.BarButtonImportOsoby.Name = "BarButtonImportOsoby"
        '
        'BarButtonImportZmeny
        '
        Me.BarButtonImportZmeny.Caption = "Import zmeny"
        Me.BarButtonImportZmeny.Id = 371
        Me.BarButtonImportZmeny.Name = "BarButtonImportZmeny"
        '
        'BarButtonImportOperacie
        '
        Me.BarButtonImportOperacie.Caption = "Import vyrob. operácií"
        Me.BarButtonImportOperacie.Id = 372
        Me.BarButtonImportOperacie.Name = "BarButtonImportOperacie"
        '
        'BarButtonImportArtikle
        '
        Me.BarButtonImportArtikle.Caption = "Import artiklov"
        Me.BarButtonImportArtikle.Id = 373
        Me.BarButtonImportArtikle.Name = "BarButtonImportArtikle"
        '
        'BarButtonImportNormy
        '
        Me.BarButtonImportNormy.Caption = "Import normy"
        Me.BarButtonImportNormy.Id = 374
        Me.BarButtonImportNormy.Name = "BarButtonImportNormy"
        '
        'BarButtonImportAll
        '
        Me.BarButtonImportAll.Caption = "Import všetkých číselníkov"
        Me.BarButtonImportAll.Id = 375
        Me.BarButtonImportAll.Name = "BarButtonImportAll"
        '
        'BarOASISPracovnici
        '
        Me.BarOASISPracovnici.Caption = "Pracovníci"
        Me.BarOASISPracovnici.Id = 481
        Me.BarOASISPracovnici.Name = "BarOASISPracovnici"
        '
        'BarPAMVstupyMzdove
        '
        Me.BarPAMVstupyMzdove.Caption = "Zamestnanci"
        Me.BarPAMVstupyMzdove.Id = 144
        Me.BarPAMVstupyMzdove.ImageOptions.Image = My.Resources.Resources.employee
        Me.BarPAMVstupyMzdove.Name = "BarPAMVstupyMzdove"
        '
        'BarPAMPracovnePomery
        '
        Me.BarPAMPracovnePomery.Caption = "Pracovné pomery"
        Me.BarPAMPracovnePomery.Id = 264
        Me.BarPAMPracovnePomery.ImageOptions.Image = CType(resources.GetObject("BarPAMPracovnePomery.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPAMPracovnePomery.Name = "BarPAMPracovnePomery"
        Me.BarPAMPracovnePomery.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarPamOdchylkyOsobCislo
        '
        Me.BarPamOdchylkyOsobCislo.Caption = "podľa osob.čísla"
        Me.BarPamOdchylkyOsobCislo.Id = 167
        Me.BarPamOdchylkyOsobCislo.Name = "BarPamOdchylkyOsobCislo"
        '
        'BarPamOdchylkyKodOdchylky
        '
        Me.BarPamOdchylkyKodOdchylky.Caption = "podľa kódu"
        Me.BarPamOdchylkyKodOdchylky.Id = 168
        Me.BarPamOdchylkyKodOdchylky.ImageOptions.Image = CType(resources.GetObject("BarPamOdchylkyKodOdchylky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarPamOdchylkyKodOdchylky.Name = "BarPamOdchylkyKodOdchylky"
        '
        'BarPamImportOdchylokCSV
        '
        Me.BarPamImportOdchylokCSV.Caption = "Import so súboru CSV"
        Me.BarPamImportOdchylokCSV.Id = 432
        Me.BarPamImportOdchylokCSV.ImageOptions.Image = My.Resources.Resources.ReadDocument
        Me.BarPamImportOdchylokCSV.Name = "BarPamImportOdchylokCSV"
        '
        'BarButtonItemDefZauct
        '
        Me.BarButtonItemDefZauct.Caption = "Definície zaúčtovania"
        Me.BarButtonItemDefZauct.Id = 379
        Me.BarButtonItemDefZauct.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDefZauct.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDefZauct.Name = "BarButtonItemDefZauct"
        '
        'BarPamBankoveUcty
        '
        Me.BarPamBankoveUcty.Caption = "Bankové účty PAM"
        Me.BarPamBankoveUcty.Id = 433
        Me.BarPamBankoveUcty.ImageOptions.Image = My.Resources.Resources.asset_employee
        Me.BarPamBankoveUcty.Name = "BarPamBankoveUcty"
        Me.BarPamBankoveUcty.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarPamParametreHB
        '
        Me.BarPamParametreHB.Caption = "Parametre HB"
        Me.BarPamParametreHB.Id = 224
        Me.BarPamParametreHB.ImageOptions.Image = My.Resources.Resources.asset_info
        Me.BarPamParametreHB.Name = "BarPamParametreHB"
        Me.BarPamParametreHB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarPamPrikazyHB
        '
        Me.BarPamPrikazyHB.Caption = "Príkazy HB"
        Me.BarPamPrikazyHB.Id = 225
        Me.BarPamPrikazyHB.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarPamPrikazyHB.Name = "BarPamPrikazyHB"
        Me.BarPamPrikazyHB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarPamRegistracneListySP
        '
        Me.BarPamRegistracneListySP.Caption = "Registračné listy pre SP"
        Me.BarPamRegistracneListySP.Id = 235
        Me.BarPamRegistracneListySP.ImageOptions.Image = My.Resources.Resources.proforma_employee
        Me.BarPamRegistracneListySP.Name = "BarPamRegistracneListySP"
        '
        'BarPamRegistracneListyZP
        '
        Me.BarPamRegistracneListyZP.Caption = "Oznámenia pre ZP"
        Me.BarPamRegistracneListyZP.Id = 236
        Me.BarPamRegistracneListyZP.ImageOptions.Image = My.Resources.Resources.proforma_customer
        Me.BarPamRegistracneListyZP.Name = "BarPamRegistracneListyZP"
        '
        'BarPamParametreZamestnanca
        '
        Me.BarPamParametreZamestnanca.Caption = "Parametre zamestnanca"
        Me.BarPamParametreZamestnanca.Id = 487
        Me.BarPamParametreZamestnanca.ImageOptions.Image = My.Resources.Resources.user_id_info
        Me.BarPamParametreZamestnanca.Name = "BarPamParametreZamestnanca"
        '
        'BarPamParametrePracPomeru
        '
        Me.BarPamParametrePracPomeru.Caption = "Parametre prac. pomeru"
        Me.BarPamParametrePracPomeru.Id = 488
        Me.BarPamParametrePracPomeru.ImageOptions.Image = My.Resources.Resources.user_id1
        Me.BarPamParametrePracPomeru.Name = "BarPamParametrePracPomeru"
        '
        'BarPamParametreOsoby
        '
        Me.BarPamParametreOsoby.Caption = "Parametre osoby"
        Me.BarPamParametreOsoby.Id = 489
        Me.BarPamParametreOsoby.ImageOptions.Image = My.Resources.Resources.user_help
        Me.BarPamParametreOsoby.Name = "BarPamParametreOsoby"
        '
        'BarCrmAgendyEMailingy
        '
        Me.BarCrmAgendyEMailingy.Caption = "E-mailingy"
        Me.BarCrmAgendyEMailingy.Id = 47
        Me.BarCrmAgendyEMailingy.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyEMailingy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyEMailingy.Name = "BarCrmAgendyEMailingy"
        '
        'BarCrmAgendyDistribucneZoznamy
        '
        Me.BarCrmAgendyDistribucneZoznamy.Caption = "Distribučné zoznamy"
        Me.BarCrmAgendyDistribucneZoznamy.Id = 48
        Me.BarCrmAgendyDistribucneZoznamy.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyDistribucneZoznamy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyDistribucneZoznamy.Name = "BarCrmAgendyDistribucneZoznamy"
        '
        'BarCrmAgendyPostMailing
        '
        Me.BarCrmAgendyPostMailing.Caption = "Poštové mailingy"
        Me.BarCrmAgendyPostMailing.Id = 52
        Me.BarCrmAgendyPostMailing.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyPostMailing.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyPostMailing.Name = "BarCrmAgendyPostMailing"
        '
        'BarCrmAgendyPosta
        '
        Me.BarCrmAgendyPosta.Caption = "Pošta"
        Me.BarCrmAgendyPosta.Id = 54
        Me.BarCrmAgendyPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyPosta.Name = "BarCrmAgendyPosta"
        '
        'BarCrmInPosta
        '
        Me.BarCrmInPosta.Caption = "Prijata pošta"
        Me.BarCrmInPosta.Id = 99
        Me.BarCrmInPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmInPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmInPosta.Name = "BarCrmInPosta"
        Me.BarCrmInPosta.Tag = "2"
        '
        'BarCrmOutPosta
        '
        Me.BarCrmOutPosta.Caption = "Odoslana pošta"
        Me.BarCrmOutPosta.Id = 100
        Me.BarCrmOutPosta.ImageOptions.Image = CType(resources.GetObject("BarCrmOutPosta.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmOutPosta.Name = "BarCrmOutPosta"
        Me.BarCrmOutPosta.Tag = "1"
        '
        'BarCrmAgendyDochadzka
        '
        Me.BarCrmAgendyDochadzka.Caption = "Príchod, odchod"
        Me.BarCrmAgendyDochadzka.Id = 115
        Me.BarCrmAgendyDochadzka.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyDochadzka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyDochadzka.Name = "BarCrmAgendyDochadzka"
        '
        'BarCrmAgendyVycislenie
        '
        Me.BarCrmAgendyVycislenie.Caption = "Vyčíslenie"
        Me.BarCrmAgendyVycislenie.Id = 116
        Me.BarCrmAgendyVycislenie.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyVycislenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyVycislenie.Name = "BarCrmAgendyVycislenie"
        '
        'BarCrmAgendyZamestnanci
        '
        Me.BarCrmAgendyZamestnanci.Caption = "Zamestnanci"
        Me.BarCrmAgendyZamestnanci.Id = 117
        Me.BarCrmAgendyZamestnanci.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyZamestnanci.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyZamestnanci.Name = "BarCrmAgendyZamestnanci"
        '
        'BarCrmAgendyRozvrhSmien
        '
        Me.BarCrmAgendyRozvrhSmien.Caption = "Rozvrh smien"
        Me.BarCrmAgendyRozvrhSmien.Id = 119
        Me.BarCrmAgendyRozvrhSmien.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyRozvrhSmien.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyRozvrhSmien.Name = "BarCrmAgendyRozvrhSmien"
        '
        'BarCrmAgendyHistoriaHovorov
        '
        Me.BarCrmAgendyHistoriaHovorov.Caption = "História hovorov"
        Me.BarCrmAgendyHistoriaHovorov.Id = 56
        Me.BarCrmAgendyHistoriaHovorov.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyHistoriaHovorov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyHistoriaHovorov.Name = "BarCrmAgendyHistoriaHovorov"
        '
        'BarCrmAgendyHistoriaSMS
        '
        Me.BarCrmAgendyHistoriaSMS.Caption = "História SMS"
        Me.BarCrmAgendyHistoriaSMS.Id = 57
        Me.BarCrmAgendyHistoriaSMS.ImageOptions.Image = CType(resources.GetObject("BarCrmAgendyHistoriaSMS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCrmAgendyHistoriaSMS.Name = "BarCrmAgendyHistoriaSMS"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Snap"
        Me.BarButtonItem12.Id = 96
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Dashboard"
        Me.BarButtonItem16.Id = 97
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Import s nastavením"
        Me.BarButtonItem33.Id = 342
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarSystemImportExcelOrganizacie
        '
        Me.BarSystemImportExcelOrganizacie.Caption = "Import organizácii"
        Me.BarSystemImportExcelOrganizacie.Id = 64
        Me.BarSystemImportExcelOrganizacie.Name = "BarSystemImportExcelOrganizacie"
        '
        'BarSystemImportExcelPouzivatelia
        '
        Me.BarSystemImportExcelPouzivatelia.Caption = "Import používateľov"
        Me.BarSystemImportExcelPouzivatelia.Id = 392
        Me.BarSystemImportExcelPouzivatelia.Name = "BarSystemImportExcelPouzivatelia"
        '
        'BarSystemImportExcelOsoby
        '
        Me.BarSystemImportExcelOsoby.Caption = "Import osôb"
        Me.BarSystemImportExcelOsoby.Id = 65
        Me.BarSystemImportExcelOsoby.Name = "BarSystemImportExcelOsoby"
        '
        'BarSystemImportExcelZariadenia
        '
        Me.BarSystemImportExcelZariadenia.Caption = "Import zariadení"
        Me.BarSystemImportExcelZariadenia.Id = 66
        Me.BarSystemImportExcelZariadenia.Name = "BarSystemImportExcelZariadenia"
        '
        'BarSystemImportExcelPripady
        '
        Me.BarSystemImportExcelPripady.Caption = "Import prípadov"
        Me.BarSystemImportExcelPripady.Id = 104
        Me.BarSystemImportExcelPripady.Name = "BarSystemImportExcelPripady"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Import spisov"
        Me.BarSubItem3.Id = 107
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSystemImportExcelSpisyKlienti), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSystemImportExcelSpisyProtistrany)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSystemImportExcelSpisyKlienti
        '
        Me.BarSystemImportExcelSpisyKlienti.Caption = "Účastníci spisu"
        Me.BarSystemImportExcelSpisyKlienti.Id = 108
        Me.BarSystemImportExcelSpisyKlienti.Name = "BarSystemImportExcelSpisyKlienti"
        '
        'BarSystemImportExcelSpisyProtistrany
        '
        Me.BarSystemImportExcelSpisyProtistrany.Caption = "Protistrany"
        Me.BarSystemImportExcelSpisyProtistrany.Id = 109
        Me.BarSystemImportExcelSpisyProtistrany.Name = "BarSystemImportExcelSpisyProtistrany"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Import PHP"
        Me.BarButtonItem5.Id = 94
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItemImportPrac
        '
        Me.BarButtonItemImportPrac.Caption = "Import prác"
        Me.BarButtonItemImportPrac.Id = 126
        Me.BarButtonItemImportPrac.Name = "BarButtonItemImportPrac"
        '
        'BarButtonItemImportOrganizacie
        '
        Me.BarButtonItemImportOrganizacie.Caption = "Import organizácií"
        Me.BarButtonItemImportOrganizacie.Id = 158
        Me.BarButtonItemImportOrganizacie.Name = "BarButtonItemImportOrganizacie"
        '
        'BarButtonItemImportPouzivatelia
        '
        Me.BarButtonItemImportPouzivatelia.Caption = "Import používateľov"
        Me.BarButtonItemImportPouzivatelia.Id = 393
        Me.BarButtonItemImportPouzivatelia.Name = "BarButtonItemImportPouzivatelia"
        '
        'BarButtonItemImportZariadenia
        '
        Me.BarButtonItemImportZariadenia.Caption = "Import zariadení"
        Me.BarButtonItemImportZariadenia.Id = 157
        Me.BarButtonItemImportZariadenia.Name = "BarButtonItemImportZariadenia"
        '
        'BarButtonItemImportElektricke
        '
        Me.BarButtonItemImportElektricke.Caption = "Import ELEKTRICKÝCH zariadení"
        Me.BarButtonItemImportElektricke.Id = 229
        Me.BarButtonItemImportElektricke.Name = "BarButtonItemImportElektricke"
        '
        'BarButtonItemImportTlakove
        '
        Me.BarButtonItemImportTlakove.Caption = "Import TLAKOVÝCH zariadení"
        Me.BarButtonItemImportTlakove.Id = 483
        Me.BarButtonItemImportTlakove.Name = "BarButtonItemImportTlakove"
        '
        'BarButtonItemImportNezaradene
        '
        Me.BarButtonItemImportNezaradene.Caption = "Import NEZARADENÝCH zariadení"
        Me.BarButtonItemImportNezaradene.Id = 461
        Me.BarButtonItemImportNezaradene.Name = "BarButtonItemImportNezaradene"
        '
        'BarButtonItemImportSkoleneOsoby
        '
        Me.BarButtonItemImportSkoleneOsoby.Caption = "Import školených osôb"
        Me.BarButtonItemImportSkoleneOsoby.Id = 252
        Me.BarButtonItemImportSkoleneOsoby.Name = "BarButtonItemImportSkoleneOsoby"
        '
        'BarButtonItemImportSkoleneOsobyPRODCEN
        '
        Me.BarButtonItemImportSkoleneOsobyPRODCEN.Caption = "Import školených osôb PRODCEN"
        Me.BarButtonItemImportSkoleneOsobyPRODCEN.Id = 416
        Me.BarButtonItemImportSkoleneOsobyPRODCEN.Name = "BarButtonItemImportSkoleneOsobyPRODCEN"
        '
        'BarButtonItemImportPrevadzky
        '
        Me.BarButtonItemImportPrevadzky.Caption = "Import prevádzok"
        Me.BarButtonItemImportPrevadzky.Id = 271
        Me.BarButtonItemImportPrevadzky.Name = "BarButtonItemImportPrevadzky"
        '
        'BarButtonItemImportLIVONEC
        '
        Me.BarButtonItemImportLIVONEC.Caption = "Import LIVONEC"
        Me.BarButtonItemImportLIVONEC.Id = 329
        Me.BarButtonItemImportLIVONEC.Name = "BarButtonItemImportLIVONEC"
        '
        'BarButtonItemImportKalibracia
        '
        Me.BarButtonItemImportKalibracia.Caption = "Import Kalibrácia"
        Me.BarButtonItemImportKalibracia.Id = 331
        Me.BarButtonItemImportKalibracia.Name = "BarButtonItemImportKalibracia"
        '
        'BarButtonItemImportElektrickeRENNOLOR
        '
        Me.BarButtonItemImportElektrickeRENNOLOR.Caption = "Import elektrických zariadení"
        Me.BarButtonItemImportElektrickeRENNOLOR.Id = 396
        Me.BarButtonItemImportElektrickeRENNOLOR.Name = "BarButtonItemImportElektrickeRENNOLOR"
        '
        'BarButtonItemImportPlynoveRENNOLOR
        '
        Me.BarButtonItemImportPlynoveRENNOLOR.Caption = "Import plynových zariadení"
        Me.BarButtonItemImportPlynoveRENNOLOR.Id = 443
        Me.BarButtonItemImportPlynoveRENNOLOR.Name = "BarButtonItemImportPlynoveRENNOLOR"
        '
        'BarButtonItemImportPrehliadkyRENNOLOR
        '
        Me.BarButtonItemImportPrehliadkyRENNOLOR.Caption = "Import prehliadok"
        Me.BarButtonItemImportPrehliadkyRENNOLOR.Id = 397
        Me.BarButtonItemImportPrehliadkyRENNOLOR.Name = "BarButtonItemImportPrehliadkyRENNOLOR"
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
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "SHOP"
        Me.BarStaticItem3.Id = 190
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItemSHOPVstupy
        '
        Me.BarSubItemSHOPVstupy.Caption = "Vstupy"
        Me.BarSubItemSHOPVstupy.Id = 191
        Me.BarSubItemSHOPVstupy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopPredajPokladna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopPredajZasuvka)})
        Me.BarSubItemSHOPVstupy.Name = "BarSubItemSHOPVstupy"
        '
        'BarShopPredajPokladna
        '
        Me.BarShopPredajPokladna.Caption = "Predaj cez pokladňu"
        Me.BarShopPredajPokladna.Id = 199
        Me.BarShopPredajPokladna.ImageOptions.Image = My.Resources.Resources.predaj_cez_pokladnu16
        Me.BarShopPredajPokladna.Name = "BarShopPredajPokladna"
        '
        'BarShopPredajZasuvka
        '
        Me.BarShopPredajZasuvka.Caption = "Peňažná zásuvka"
        Me.BarShopPredajZasuvka.Id = 200
        Me.BarShopPredajZasuvka.ImageOptions.Image = My.Resources.Resources.zasuvka16
        Me.BarShopPredajZasuvka.Name = "BarShopPredajZasuvka"
        '
        'BarSubItemSHOPPrehlady
        '
        Me.BarSubItemSHOPPrehlady.Caption = "Prehľady"
        Me.BarSubItemSHOPPrehlady.Id = 192
        Me.BarSubItemSHOPPrehlady.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopPrehladPredaja), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopPrehladPolozky)})
        Me.BarSubItemSHOPPrehlady.Name = "BarSubItemSHOPPrehlady"
        '
        'BarShopPrehladPredaja
        '
        Me.BarShopPrehladPredaja.Caption = "Prehľad predaja"
        Me.BarShopPrehladPredaja.Id = 408
        Me.BarShopPrehladPredaja.ImageOptions.Image = My.Resources.Resources.predaj_cez_pokladnu16
        Me.BarShopPrehladPredaja.Name = "BarShopPrehladPredaja"
        '
        'BarShopPrehladPolozky
        '
        Me.BarShopPrehladPolozky.Caption = "Prehľad položiek"
        Me.BarShopPrehladPolozky.Id = 497
        Me.BarShopPrehladPolozky.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.BarShopPrehladPolozky.Name = "BarShopPrehladPolozky"
        '
        'BarSubItemSHOPUzavierky
        '
        Me.BarSubItemSHOPUzavierky.Caption = "Uzávierky"
        Me.BarSubItemSHOPUzavierky.Id = 193
        Me.BarSubItemSHOPUzavierky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopDennaUzavierka)})
        Me.BarSubItemSHOPUzavierky.Name = "BarSubItemSHOPUzavierky"
        '
        'BarShopDennaUzavierka
        '
        Me.BarShopDennaUzavierka.Caption = "Denná uzávierka"
        Me.BarShopDennaUzavierka.Id = 429
        Me.BarShopDennaUzavierka.ImageOptions.Image = My.Resources.Resources.denna_uzavierka16
        Me.BarShopDennaUzavierka.Name = "BarShopDennaUzavierka"
        '
        'BarSubItemSHOPCiselniky
        '
        Me.BarSubItemSHOPCiselniky.Caption = "Číselníky"
        Me.BarSubItemSHOPCiselniky.Id = 194
        Me.BarSubItemSHOPCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikySkladoveKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopEvidenciaNeskladove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopEvidenciaZoznamSkladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikyDruhyPlatidiel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikyFiskalnePokladne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikyPlatobnyTerminal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikyPocitace), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikyZakaznickeKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShopCiselnikyZakaznickeKartyTypy)})
        Me.BarSubItemSHOPCiselniky.Name = "BarSubItemSHOPCiselniky"
        '
        'BarShopCiselnikySkladoveKarty
        '
        Me.BarShopCiselnikySkladoveKarty.Caption = "Skladové karty"
        Me.BarShopCiselnikySkladoveKarty.Id = 404
        Me.BarShopCiselnikySkladoveKarty.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BarShopCiselnikySkladoveKarty.Name = "BarShopCiselnikySkladoveKarty"
        '
        'BarShopEvidenciaNeskladove
        '
        Me.BarShopEvidenciaNeskladove.Caption = "Neskladové karty"
        Me.BarShopEvidenciaNeskladove.Id = 499
        Me.BarShopEvidenciaNeskladove.ImageOptions.Image = My.Resources.Resources.SkladNeskl
        Me.BarShopEvidenciaNeskladove.Name = "BarShopEvidenciaNeskladove"
        '
        'BarShopEvidenciaZoznamSkladov
        '
        Me.BarShopEvidenciaZoznamSkladov.Caption = "Sklady"
        Me.BarShopEvidenciaZoznamSkladov.Id = 500
        Me.BarShopEvidenciaZoznamSkladov.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarShopEvidenciaZoznamSkladov.Name = "BarShopEvidenciaZoznamSkladov"
        '
        'BarShopCiselnikyDruhyPlatidiel
        '
        Me.BarShopCiselnikyDruhyPlatidiel.Caption = "Druhy platidiel"
        Me.BarShopCiselnikyDruhyPlatidiel.Id = 207
        Me.BarShopCiselnikyDruhyPlatidiel.ImageOptions.Image = My.Resources.Resources.druhy_platidiel16
        Me.BarShopCiselnikyDruhyPlatidiel.Name = "BarShopCiselnikyDruhyPlatidiel"
        '
        'BarShopCiselnikyFiskalnePokladne
        '
        Me.BarShopCiselnikyFiskalnePokladne.Caption = "Fiškálne pokladne"
        Me.BarShopCiselnikyFiskalnePokladne.Id = 254
        Me.BarShopCiselnikyFiskalnePokladne.ImageOptions.Image = My.Resources.Resources.fiskalne_pokladne16
        Me.BarShopCiselnikyFiskalnePokladne.Name = "BarShopCiselnikyFiskalnePokladne"
        '
        'BarShopCiselnikyPlatobnyTerminal
        '
        Me.BarShopCiselnikyPlatobnyTerminal.Caption = "Platobné terminály"
        Me.BarShopCiselnikyPlatobnyTerminal.Id = 501
        Me.BarShopCiselnikyPlatobnyTerminal.ImageOptions.Image = My.Resources.Resources.platobny_terminal16
        Me.BarShopCiselnikyPlatobnyTerminal.Name = "BarShopCiselnikyPlatobnyTerminal"
        '
        'BarShopCiselnikyPocitace
        '
        Me.BarShopCiselnikyPocitace.Caption = "Počítače"
        Me.BarShopCiselnikyPocitace.Id = 402
        Me.BarShopCiselnikyPocitace.ImageOptions.Image = My.Resources.Resources.pocitace16
        Me.BarShopCiselnikyPocitace.Name = "BarShopCiselnikyPocitace"
        '
        'BarShopCiselnikyZakaznickeKarty
        '
        Me.BarShopCiselnikyZakaznickeKarty.Caption = "Zákaznícke karty"
        Me.BarShopCiselnikyZakaznickeKarty.Id = 403
        Me.BarShopCiselnikyZakaznickeKarty.ImageOptions.Image = My.Resources.Resources.zakaznicke_karty16
        Me.BarShopCiselnikyZakaznickeKarty.Name = "BarShopCiselnikyZakaznickeKarty"
        '
        'BarShopCiselnikyZakaznickeKartyTypy
        '
        Me.BarShopCiselnikyZakaznickeKartyTypy.Caption = "Typy zákazníckych kariet"
        Me.BarShopCiselnikyZakaznickeKartyTypy.Id = 498
        Me.BarShopCiselnikyZakaznickeKartyTypy.ImageOptions.Image = My.Resources.Resources.zakaznicke_karty16
        Me.BarShopCiselnikyZakaznickeKartyTypy.Name = "BarShopCiselnikyZakaznickeKartyTypy"
        '
        'BarProAgendyEMailingy
        '
        Me.BarProAgendyEMailingy.Caption = "E-mailingy"
        Me.BarProAgendyEMailingy.Id = 307
        Me.BarProAgendyEMailingy.ImageOptions.Image = My.Resources.Resources.Mail_Template
        Me.BarProAgendyEMailingy.Name = "BarProAgendyEMailingy"
        '
        'BarProAgendyDistribucneZoznamy
        '
        Me.BarProAgendyDistribucneZoznamy.Caption = "Distribučné zoznamy"
        Me.BarProAgendyDistribucneZoznamy.Id = 308
        Me.BarProAgendyDistribucneZoznamy.ImageOptions.Image = My.Resources.Resources.Members_Select
        Me.BarProAgendyDistribucneZoznamy.Name = "BarProAgendyDistribucneZoznamy"
        '
        'BarProAgendyPostMailing
        '
        Me.BarProAgendyPostMailing.Caption = "Poštové mailingy"
        Me.BarProAgendyPostMailing.Id = 309
        Me.BarProAgendyPostMailing.ImageOptions.Image = My.Resources.Resources.Letter
        Me.BarProAgendyPostMailing.Name = "BarProAgendyPostMailing"
        '
        'BarProAgendyPosta
        '
        Me.BarProAgendyPosta.Caption = "Pošta"
        Me.BarProAgendyPosta.Id = 311
        Me.BarProAgendyPosta.ImageOptions.Image = My.Resources.Resources.Mail1
        Me.BarProAgendyPosta.Name = "BarProAgendyPosta"
        '
        'BarProInPosta
        '
        Me.BarProInPosta.Caption = "Prijatá pošta"
        Me.BarProInPosta.Id = 312
        Me.BarProInPosta.ImageOptions.Image = My.Resources.Resources.MailIn
        Me.BarProInPosta.Name = "BarProInPosta"
        '
        'BarProOutPosta
        '
        Me.BarProOutPosta.Caption = "Odoslaná pošta"
        Me.BarProOutPosta.Id = 313
        Me.BarProOutPosta.ImageOptions.Image = My.Resources.Resources.MailOut
        Me.BarProOutPosta.Name = "BarProOutPosta"
        '
        'BarProAgendyHistoriaHovorov
        '
        Me.BarProAgendyHistoriaHovorov.Caption = "História hovorov"
        Me.BarProAgendyHistoriaHovorov.Id = 319
        Me.BarProAgendyHistoriaHovorov.ImageOptions.Image = My.Resources.Resources.BO_Phone
        Me.BarProAgendyHistoriaHovorov.Name = "BarProAgendyHistoriaHovorov"
        '
        'BarProAgendyHistoriaSMS
        '
        Me.BarProAgendyHistoriaSMS.Caption = "História SMS"
        Me.BarProAgendyHistoriaSMS.Id = 320
        Me.BarProAgendyHistoriaSMS.ImageOptions.Image = My.Resources.Resources.Mail_Template
        Me.BarProAgendyHistoriaSMS.Name = "BarProAgendyHistoriaSMS"
        '
        'BarSubItemSHOPImport
        '
        Me.BarSubItemSHOPImport.Caption = "Import"
        Me.BarSubItemSHOPImport.Id = 400
        Me.BarSubItemSHOPImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVfpWinSHOP1)})
        Me.BarSubItemSHOPImport.Name = "BarSubItemSHOPImport"
        Me.BarSubItemSHOPImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVfpWinSHOP1
        '
        Me.BarButtonItemVfpWinSHOP1.Caption = "Import z VFP WinSHOP"
        Me.BarButtonItemVfpWinSHOP1.Id = 401
        Me.BarButtonItemVfpWinSHOP1.Name = "BarButtonItemVfpWinSHOP1"
        Me.BarButtonItemVfpWinSHOP1.Tag = "9"
        '
        'BarMenuSHOP
        '
        Me.BarMenuSHOP.BarName = "SHOP"
        Me.BarMenuSHOP.DockCol = 0
        Me.BarMenuSHOP.DockRow = 0
        Me.BarMenuSHOP.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuSHOP.FloatLocation = New System.Drawing.Point(350, 427)
        Me.BarMenuSHOP.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSHOPVstupy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSHOPPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSHOPUzavierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSHOPCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSHOPImport)})
        Me.BarMenuSHOP.Text = "SHOP"
        Me.BarMenuSHOP.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuSHOP})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarOASISVstupyDokladyVydajOdbytFaktury, Me.BarOASISVstupyDokladyPrijemNakupFaktury, Me.BarCrmAgendyEMailingy, Me.BarCrmAgendyDistribucneZoznamy, Me.BarCrmAgendyPostMailing, Me.BarCrmAgendyPosta, Me.BarCrmAgendyHistoriaHovorov, Me.BarCrmAgendyHistoriaSMS, Me.BarSystemImportExcelOrganizacie, Me.BarSystemImportExcelOsoby, Me.BarSystemImportExcelZariadenia, Me.BarButtonItem5, Me.BarButtonItem12, Me.BarButtonItem16, Me.BarCrmInPosta, Me.BarCrmOutPosta, Me.BarSystemImportExcelPripady, Me.BarSubItem3, Me.BarSystemImportExcelSpisyKlienti, Me.BarSystemImportExcelSpisyProtistrany, Me.BarCrmAgendyDochadzka, Me.BarCrmAgendyVycislenie, Me.BarCrmAgendyZamestnanci, Me.BarCrmAgendyRozvrhSmien, Me.BarButtonItemImportPrac, Me.BarPAMVstupyMzdove, Me.BarButtonItemImportZariadenia, Me.BarButtonItemImportOrganizacie, Me.BarPamOdchylkyOsobCislo, Me.BarPamOdchylkyKodOdchylky, Me.BarStaticItem3, Me.BarSubItemSHOPVstupy, Me.BarSubItemSHOPPrehlady, Me.BarSubItemSHOPUzavierky, Me.BarSubItemSHOPCiselniky, Me.BarShopPredajPokladna, Me.BarShopPredajZasuvka, Me.BarShopCiselnikyDruhyPlatidiel, Me.BarPamParametreHB, Me.BarPamPrikazyHB, Me.BarButtonItemImportElektricke, Me.BarPamRegistracneListySP, Me.BarPamRegistracneListyZP, Me.BarButtonItemImportSkoleneOsoby, Me.BarShopCiselnikyFiskalnePokladne, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarPAMPracovnePomery, Me.BarOASISVstupyDokladyVydajVI, Me.BarOASISVstupyDokladyPrijemPI, Me.BarButtonItemImportPrevadzky, Me.BarOASISVstupyDokladyVydajOdbytDL, Me.BarOASISVstupyDokladyPrijemNakupDL, Me.BarOASISVstupyDokladyObjPrijate, Me.BarOASISVstupyDokladyObjVystavene, Me.BarOASISVstupyDokladyPDFVystavene, Me.BarOASISVstupyDokladyPDFPrijate, Me.BarOASISVstupyDokladyCPDPonuky, Me.BarOASISVstupyDokladyCPDDopyty, Me.BarOASISVstupyDokladyPFVystavene, Me.BarOASISVstupyDokladyPFPrijate, Me.BarProAgendyEMailingy, Me.BarProAgendyDistribucneZoznamy, Me.BarProAgendyPostMailing, Me.BarProAgendyPosta, Me.BarProInPosta, Me.BarProOutPosta, Me.BarProAgendyHistoriaHovorov, Me.BarProAgendyHistoriaSMS, Me.BarButtonItemImportLIVONEC, Me.BarButtonItemImportKalibracia, Me.BarButtonItem33, Me.BarFenrevelParametreHB, Me.BarFenrevelPrikazyHB, Me.BarOASISUkolovyListok, Me.BarOASISVykonovaNorma, Me.BarOASISZmena, Me.BarOASISVyrobnaOperacia, Me.BarSubItemImport, Me.BarButtonImportOsoby, Me.BarButtonImportZmeny, Me.BarButtonImportOperacie, Me.BarButtonImportArtikle, Me.BarButtonImportNormy, Me.BarButtonImportAll, Me.BarButtonItemDefZauct, Me.BarOASISVstupyDokladyInventura, Me.BarSystemImportExcelPouzivatelia, Me.BarButtonItemImportPouzivatelia, Me.BarButtonItemImportElektrickeRENNOLOR, Me.BarButtonItemImportPrehliadkyRENNOLOR, Me.BarSubItemSHOPImport, Me.BarButtonItemVfpWinSHOP1, Me.BarShopCiselnikyPocitace, Me.BarShopCiselnikyZakaznickeKarty, Me.BarShopCiselnikySkladoveKarty, Me.BarShopPrehladPredaja, Me.BarOASISVstupyDokladyPolozkyObj, Me.BarButtonItemImportSkoleneOsobyPRODCEN, Me.BarShopDennaUzavierka, Me.BarPamImportOdchylokCSV, Me.BarPamBankoveUcty, Me.BarButtonItemImportPlynoveRENNOLOR, Me.BarButtonItemImportNezaradene, Me.BarOASISPracovnici, Me.BarButtonItemImportTlakove, Me.BarPamParametreZamestnanca, Me.BarPamParametrePracPomeru, Me.BarPamParametreOsoby, Me.BarShopPrehladPolozky, Me.BarShopCiselnikyZakaznickeKartyTypy, Me.BarShopEvidenciaNeskladove, Me.BarShopEvidenciaZoznamSkladov, Me.BarShopCiselnikyPlatobnyTerminal})
        Me.BarManagerMdi.MaxItemId = 502
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(469, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 99)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(469, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 79)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(469, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 79)
        '
        'MenuShop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuShop"
        Me.Size = New System.Drawing.Size(469, 99)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarOASISVstupyDokladyVydajOdbytFaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPrijemNakupFaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyVydajOdbytDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPrijemNakupDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyVydajVI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPrijemPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyInventura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPDFVystavene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPDFPrijate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyObjPrijate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyObjVystavene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPFVystavene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPFPrijate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyPolozkyObj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyCPDPonuky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVstupyDokladyCPDDopyty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFenrevelParametreHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFenrevelPrikazyHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISUkolovyListok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVykonovaNorma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISVyrobnaOperacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISZmena As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemImport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonImportOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportZmeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportOperacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportArtikle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportNormy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOASISPracovnici As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMVstupyMzdove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMPracovnePomery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamOdchylkyOsobCislo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamOdchylkyKodOdchylky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamImportOdchylokCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDefZauct As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamBankoveUcty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametreHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamPrikazyHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamRegistracneListySP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamRegistracneListyZP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametreZamestnanca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametrePracPomeru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametreOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyEMailingy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDistribucneZoznamy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyPostMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmInPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmOutPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDochadzka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyVycislenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyZamestnanci As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyRozvrhSmien As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyHistoriaHovorov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyHistoriaSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelPouzivatelia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelPripady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSystemImportExcelSpisyKlienti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelSpisyProtistrany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPrac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPouzivatelia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportElektricke As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportTlakove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportNezaradene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportSkoleneOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportSkoleneOsobyPRODCEN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPrevadzky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportLIVONEC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportKalibracia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportElektrickeRENNOLOR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPlynoveRENNOLOR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPrehliadkyRENNOLOR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItemSHOPVstupy As DevExpress.XtraBars.BarSubItem
    Public WithEvents BarShopPredajPokladna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopPredajZasuvka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemSHOPPrehlady As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarShopPrehladPredaja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemSHOPUzavierky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarShopDennaUzavierka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemSHOPCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarShopCiselnikySkladoveKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopCiselnikyDruhyPlatidiel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopCiselnikyFiskalnePokladne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopCiselnikyPocitace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopCiselnikyZakaznickeKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyEMailingy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyDistribucneZoznamy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyPostMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProInPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProOutPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyHistoriaHovorov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProAgendyHistoriaSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemSHOPImport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemVfpWinSHOP1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuSHOP As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarShopPrehladPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopCiselnikyZakaznickeKartyTypy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopEvidenciaNeskladove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopEvidenciaZoznamSkladov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShopCiselnikyPlatobnyTerminal As DevExpress.XtraBars.BarButtonItem
End Class
