' Exchanges data between the EcoSun stock data and a portable barcode terminal through CSV files
' in a synchronization folder and an external MSU synchronizer program. Inicializacia must succeed
' first: it validates the settings and fills the path fields, which the export and import entry
' points both check. Export builds warehouse, card and price-list CSV text in memory, writes it to
' the export folder, and runs the synchronizer only if no critical error was collected. Import
' runs the synchronizer, parses the terminal's CSV into items of the given document, recalculates
' it, then files the CSV away by outcome.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Trieda spravuje súbory a záznamy pre terminál Brinotia.
''' </summary>
Public Class TerminalEanBrinotia
    Inherits TerminalEan

    ''' <summary>
    ''' Selects the import subfolder, the CSV file name, the item class and which quantity fields
    ''' get filled; Nedefinovany stays only when the document matches no known type.
    ''' </summary>
    Private Enum eTypDoklad
        Nedefinovany = 0
        Vydaj = 1
        Prijem = 2
        Inventura = 3
    End Enum

    ''' <summary>
    ''' Selects the archive subfolder for a processed import file: OK goes to "spracovany", Chybny
    ''' to "zle".
    ''' </summary>
    Private Enum eSuborPresun
        Nedefinovany = 0
        OK = 1
        Chybny = 2
    End Enum

    ''' <summary>
    ''' These four fields stay Nothing until every check in Inicializacia passes, so a Nothing
    ''' export or import folder marks a missing or failed initialization.
    ''' </summary>
    Private MSU As IO.FileInfo
    Private AdresarRoot As IO.DirectoryInfo
    Private AdresarExport As IO.DirectoryInfo
    Private AdresarImport As IO.DirectoryInfo

    Public Sub New(ByVal pADE As AplikaciaDataEcosun)
        MyBase.New(pADE)
    End Sub

    ''' <summary>
    ''' Inicializácia. Volať len raz na začiatku použitia.
    ''' </summary>
    Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
        ' The base result is kept, but every local check can return False before it is used,
        ' overwriting whatever the base put in pChyba.
        Dim tOk As Boolean

        tOk = MyBase.Inicializacia(pChyba)

        If ADE.Nastavenia.Pocitac.BrinotiaMSU.IsEmpty Then
            pChyba = "Nie je nastavená cesta pre MSU synchronizátor!"
            Return False
        End If
        MSU = New IO.FileInfo(ADE.Nastavenia.Pocitac.BrinotiaMSU)
        If Not MSU.Exists Then
            pChyba = String.Format("Neexistuje súbor ""{0}"" (MSU synchronizátor)!", MSU.FullName)
            Return False
        End If

        If ADE.Nastavenia.Pocitac.BrinotiaAdresar.IsEmpty Then
            pChyba = "Nie je nastavený adresár pre synchronizáciu!"
            Return False
        End If
        AdresarRoot = New IO.DirectoryInfo(ADE.Nastavenia.Pocitac.BrinotiaAdresar)
        If Not AdresarRoot.Exists Then
            pChyba = String.Format("Neexistuje adresár ""{0}"" (Adresár synchronizácie)!", AdresarRoot.FullName)
            Return False
        End If
        ' The export and import subfolders are not checked for existence here; the entry points
        ' create them when needed.
        AdresarExport = New IO.DirectoryInfo(IO.Path.Combine(AdresarRoot.FullName, "export"))
        AdresarImport = New IO.DirectoryInfo(IO.Path.Combine(AdresarRoot.FullName, "import"))

        Return tOk
    End Function

    ''' <summary>
    ''' Uloží obsah do súboru. Ak je obsah prázdny, do pChyby zapíše hlášku pHlaska.
    ''' </summary>
    Private Sub LogChyby(ByRef pChyby As List(Of Fw.Win.Info.ListRiadok), ByVal pSubor As String, ByVal pObsah As String, ByVal pHlaska As String)
        ' An empty content still gets written, so the terminal receives an empty file, but the
        ' Critical entry stops the synchronizer from running in ExportKartyVsetko.
        If pObsah.IsEmpty Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = pHlaska})
        End If
        If Not Fw.Base.Subory.StrToFile(pObsah, pSubor, False) Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nie je možné uložiť súbor: ""{0}""!", pSubor)})
        End If
    End Sub

    ''' <summary>
    ''' Exportuje všetky sklady a všetky skladové karty pre konkrétny pSkladOid.
    ''' </summary>
    Public Function ExportKartyVsetko(ByVal pSkladOid As Guid, ByRef pChyby As List(Of Fw.Win.Info.ListRiadok)) As Boolean
        Dim tSklad As tSklad, tVysledokSklady As String, tVysledokKarty As String, tVysledokCennik As String, tSuborSklady As IO.FileInfo, tSuborKarty As IO.FileInfo, tSuborCennik As IO.FileInfo

        ' Clearing the caller's list means it holds only this call's messages, which the final
        ' critical-error check depends on.
        pChyby.Clear()

        If AdresarExport Is Nothing Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        'resetuj adresár
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(AdresarExport.FullName, True) Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nie je možné vytvoriť adresár: ""{0}""!", AdresarExport.FullName)})
            Return False
        End If

        'kontrola skladu
        tSklad = Uow.FindObjectByOid(Of tSklad)(pSkladOid, False)
        If tSklad Is Nothing Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Neexistuje sklad s Oid = ""{0}""!", pSkladOid)})
            Return False
        End If

        'export sklady
        tVysledokSklady = String.Empty
        ' Each of the three files is still written even if an earlier one failed, so the caller
        ' gets every problem in one pass.
        tSuborSklady = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "sklady.csv"))
        ExportSklady(tVysledokSklady)
        LogChyby(pChyby, tSuborSklady.FullName, tVysledokSklady, "Zoznam skladov je prázdy (sklady.csv)!")

        'export skl_karty a cennik
        tVysledokKarty = String.Empty
        tVysledokCennik = String.Empty
        tSuborKarty = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "skl_karty.csv"))
        tSuborCennik = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "cennik.csv"))
        ExportKarty(tSklad, tVysledokKarty, tVysledokCennik)
        LogChyby(pChyby, tSuborKarty.FullName, tVysledokKarty, "Zoznam kariet je prázdy (skl_karty.csv)!")
        LogChyby(pChyby, tSuborCennik.FullName, tVysledokCennik, "Zoznam kariet je prázdy (cennik.csv)!")

        'nebolo chyby
        If pChyby.Where(Function(x) x.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical).Count > 0 Then
            Return False
        End If

        ' The wait indicator stays shown while the synchronizer runs with the warehouse, card and
        ' price-list switches. True means the three files were written and the synchronizer was
        ' started.
        SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
        Systemove.Spust(MSU.FullName, ProcessWindowStyle.Normal, True, False, {"/CISSKL /CISSKK /CISCENIK"})
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        Return True
    End Function

    ''' <summary>
    ''' Export skladov.
    ''' </summary>
    Private Sub ExportSklady(ByRef pVysledok As String)
        Dim tSklady As List(Of tSklad)

        pVysledok = String.Empty
        ' All warehouses are exported, not only the one passed to ExportKartyVsetko.
        tSklady = (From skl As tSklad In New XPQuery(Of tSklad)(Uow) Select skl).ToList

        ' Each warehouse becomes one "Cislo;Nazov" line sorted by number, e.g. number 01 named
        ' Hlavny gives "01;Hlavny" followed by a newline.
        For Each skl As tSklad In tSklady.OrderBy(Function(x) x.Cislo)
            pVysledok = pVysledok & String.Format("{0};", skl.Cislo)
            pVysledok = pVysledok & String.Format("{0}{1}", skl.Nazov, vbNewLine)
        Next
    End Sub

    ''' <summary>
    ''' Export skladových kariet. Plní dva výstupné stringy.
    ''' </summary>
    Private Sub ExportKarty(ByVal pSklad As tSklad, ByRef pVysledokKarty As String, ByRef pVysledokCennik As String)
        Dim tOids As List(Of Guid), tKarta As tKartaSkladova, tCennyDatum As CenyNaKarte, tPoradie As Integer
        Dim tSoKartyWriter As IO.StringWriter, tSoCennikWriter As IO.StringWriter

        pVysledokKarty = String.Empty
        pVysledokCennik = String.Empty

        tSoKartyWriter = New IO.StringWriter()
        tSoCennikWriter = New IO.StringWriter()

        ' Only card Oids are loaded up front; each card is then fetched by Oid inside the loop.
        tOids = (From kar As tKartaSkladova In New XPQuery(Of tKartaSkladova)(Uow) Where kar.Sklad.Oid = pSklad.Oid Select kar.Oid).ToList
        tCennyDatum = New CenyNaKarte(False)
        tCennyDatum.ZaDatum = DateAndTime.Now.Date
        tCennyDatum.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena
        tCennyDatum.CenaVypocet = eDphVypocet.KalkulaciaSDPH
        tCennyDatum.SkladNeviazany = pSklad.Neviazany
        ' The price helper is attached to the unit of work and prepared before the loop starts, so
        ' it is in place whenever a row builder reads a card's price. Prices use today's date, the
        ' configured price level and VAT-inclusive calculation.
        Uow.PomocnyObjekt = tCennyDatum
        tCennyDatum.PripravPoliaPreCenuKarty(Uow)

        AplikaciaWin.SplashInit(tOids.Count, "Prenosný terminál, aktualizácia kariet", String.Empty, String.Empty, True, False)
        For Each tOid As Guid In tOids
            tPoradie += 1
            tKarta = Uow.FindObjectByOid(Of tKartaSkladova)(tOid, False)
            'MJ je povinná
            If tKarta?.Katalog?.MJ Is Nothing Then Continue For

            AplikaciaWin.SplashUpdate(tKarta.Katalog.Nazov, String.Empty, tPoradie, False)

            ' Both writers get a line for the same card in the same iteration, so row n of
            ' skl_karty.csv and row n of cennik.csv describe the same card.
            tSoKartyWriter.WriteLine(ExportKartyRiadok(tKarta))
            tSoCennikWriter.WriteLine(ExportCennikRiadok(tKarta))
        Next

        pVysledokKarty = tSoKartyWriter.ToString
        pVysledokCennik = tSoCennikWriter.ToString

        AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' Export jednej karty pre terminál.
    ''' </summary>
    Private Function ExportKartyRiadok(ByVal pKarta As tKartaSkladova) As String
        Dim tCisloKatalogu As String, tCisloEan As String, tNazov As String, tMJ As String, tStav As String, tCisloSkladu As String, tCena As String

        tCisloKatalogu = pKarta.Katalog.Cislo
        ' When the catalog has no EAN, the catalog number is used as the barcode. For example, EAN
        ' empty and number A100 makes the first two fields "A100;A100".
        tCisloEan = If(pKarta.Katalog.EAN.IsNotEmpty, pKarta.Katalog.EAN, tCisloKatalogu)
        tNazov = pKarta.Katalog.Nazov
        ' A unit code of Nothing falls back to "ks", and both cases are trimmed, so " ks " and
        ' Nothing both give "ks".
        tMJ = If(pKarta.Katalog.MJ.Kod, "ks").Trim
        tStav = pKarta.Stav.ToStringInvariant(3, 3)
        tCisloSkladu = pKarta.Sklad.Cislo
        tCena = pKarta.PlatnaCenaSDPH.ToStringInvariant(2, 2)

        'tCisloEan;tCisloKatalogu;1;tNazov;tMJ;1;tStav;tCisloSkladu;tCena
        Return String.Format("{0};{1};1;{2};{3};1;{4};{5};{6}", tCisloEan, tCisloKatalogu, tNazov, tMJ, tStav, tCisloSkladu, tCena)
    End Function

    ''' <summary>
    ''' Export jedného cenníka pre terminál.
    ''' </summary>
    Private Function ExportCennikRiadok(ByVal pKarta As tKartaSkladova) As String
        Dim tCisloEan As String, tJednotka As String, tCena As String, tTypCeny As String

        ' Same barcode fallback as the card row, so both files key a card by the same value.
        tCisloEan = If(pKarta.Katalog.EAN.IsNotEmpty, pKarta.Katalog.EAN, pKarta.Katalog.Cislo)
        tJednotka = If(pKarta.Katalog.MJ.Kod, "ks").Trim
        ' The price here uses ToStringInvariant(3, 3), unlike the (2, 2) used in the card row.
        tCena = pKarta.PlatnaCenaSDPH.ToStringInvariant(3, 3)
        ' The currency code comes from the global home-currency setting, with "EUR" when none is
        ' set.
        tTypCeny = If(ADE.Nastavenia.Global.DomacaMena?.KodMeny, "EUR")

        'tCisloEan;tJednotka;tCena;tTypCeny;1
        Return String.Format("{0};{1};{2};{3};1", tCisloEan, tJednotka, tCena, tTypCeny)
    End Function

    ''' <summary>
    ''' Moves an import file into a sibling subfolder chosen by pAkoPresun, renamed with a running
    ''' number so earlier archives are not overwritten. A missing source file, a folder that cannot
    ''' be created, or a failed move all leave the file where it is without reporting.
    ''' </summary>
    Private Sub SuborPreloz(ByVal pSubor As IO.FileInfo, ByVal pAkoPresun As eSuborPresun)
        Dim tNoveMeno As IO.FileInfo, tAdresar As IO.DirectoryInfo, tPart1 As String, tPart2 As Integer

        If Not pSubor.Exists Then Exit Sub
        tAdresar = New IO.DirectoryInfo(IO.Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle")))

        'ak nie je možné vytvoriť adresár
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(tAdresar.FullName, True) Then Exit Sub

        'pocet hlavnej casti + 1
        tPart1 = IO.Path.GetFileNameWithoutExtension(pSubor.Name)
        ' The number is one more than the count of matching archives. For example, with
        ' vydaj_00001.csv and vydaj_00002.csv already in the folder, vydaj.csv becomes
        ' vydaj_00003.csv.
        tPart2 = tAdresar.GetFiles(String.Format("{0}_*.csv", tPart1), IO.SearchOption.TopDirectoryOnly).Count + 1
        tNoveMeno = New IO.FileInfo(IO.Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle"), String.Format("{0}_{1:00000}.csv", tPart1, tPart2)))

        Try
            pSubor.MoveTo(tNoveMeno.FullName)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Import všetkých položiek z terminálu do dokladu.
    ''' </summary>
    Public Function ImportPolozkyVsetko(ByVal pDoklad As tDoklad, ByRef pChyby As List(Of Fw.Win.Info.ListRiadok)) As Boolean
        Dim tDataNacitane As String, tTypDoklad As eTypDoklad, tAdresar As IO.DirectoryInfo = Nothing, tSubor As IO.FileInfo = Nothing
        Dim tRiadoky As String(), tRiadokCount As Integer, tTpol As tPol, tKarta As tKarta, tMa As clsRiadokCSV, tSklad As tSklad
        Dim tOk As Boolean

        'kontrola inicializácie
        pChyby.Clear()
        If AdresarImport Is Nothing Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        'určenie typu dokladu, pre všetky adresáre
        If TypeOf pDoklad Is tDokladVE Then
            tAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "vydaj"))
            tSubor = New IO.FileInfo(IO.Path.Combine(tAdresar.FullName, "vydaj.csv"))
            tTypDoklad = eTypDoklad.Vydaj
        End If
        If TypeOf pDoklad Is tDokladPE Then
            tAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "prijem"))
            tSubor = New IO.FileInfo(IO.Path.Combine(tAdresar.FullName, "prijem.csv"))
            tTypDoklad = eTypDoklad.Prijem
        End If
        If TypeOf pDoklad Is tDokladInventura Then
            tAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "invent"))
            tSubor = New IO.FileInfo(IO.Path.Combine(tAdresar.FullName, "inventura.csv"))
            tTypDoklad = eTypDoklad.Inventura
        End If

        If tAdresar Is Nothing Or tSubor Is Nothing Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        'kontrola adresára
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(tAdresar.FullName, True) Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nie je možné vytvoriť adresár: ""{0}""!", tAdresar.FullName)})
            Return False
        End If

        'spustenie MSU updatera
        SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
        ' The "/IALL" run is expected to leave the terminal data in the subfolder file; its
        ' existence is checked only after the synchronizer returns.
        Systemove.Spust(MSU.FullName, ProcessWindowStyle.Normal, True, False, {"/IALL"})
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        'kontrola súboru
        If Not tSubor.Exists Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Z terminálu sa nenačítal súbor: ""{0}""!", tSubor.FullName)})
            Return False
        End If

        'načitanie
        Try
            tDataNacitane = Fw.Base.Subory.FileToStr(tSubor.FullName)
        Catch ex As Exception
            tDataNacitane = String.Empty
        End Try

        ' A read exception is treated the same as an empty file, and the file is archived under
        ' "zle".
        If tDataNacitane.IsEmpty Then
            pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nie je možné načítať, alebo je prázdny súbor: ""{0}""!", tSubor.FullName)})
            SuborPreloz(tSubor, eSuborPresun.Chybny)
            Return False
        End If

        ' Splitting on CR and then removing the leftover LF handles both CR and CRLF line endings.
        ' tRiadokCount also counts blank pieces, so reported row numbers match positions in the
        ' file.
        tRiadoky = tDataNacitane.Split(vbCr)

        For Each tRiadok As String In tRiadoky
            tRiadokCount += 1
            tRiadok = tRiadok.Replace(vbCr, "").Replace(vbLf, "")
            If tRiadok.IsEmpty Then Continue For
            tMa = clsRiadokCSV.VratMa(tRiadok)

            ' A bad row is reported and skipped without stopping the import, so valid rows still
            ' become document items even when the function returns False.
            If tMa Is Nothing Then
                pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Chybný {0}. riadok v CSV: ""{1}""!", tRiadokCount, tRiadok)})
                Continue For
            End If

            'kontrola skladu
            tSklad = pDoklad.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), tMa.Sklad))
            If tSklad Is Nothing Then
                pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nenájdený sklad: ""{0}""!", tMa.Sklad)})
                Continue For
            End If

            'kontrola karty
            tKarta = pDoklad.Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1}.{2} = ?)", "Sklad", "Katalog", "Cislo"), tSklad.Oid, tMa.Cislo))
            If tKarta Is Nothing Then
                pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nenájdená skladová karta, sklad: ""{0}"", číslo: ""{1}""!", tMa.Sklad, tMa.Cislo)})
                Continue For
            End If

            'definuj pomocný objekt pre cenu karty
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.ZaDatum = DateAndTime.Now.Date
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.CenaVypocet = pDoklad.DphVypocet
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.SkladNeviazany = tSklad.Neviazany
            pDoklad.Uow.PomocnyObjekt = CType(pDoklad, tDokladFenrevelShop).CenyNaKarte
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.PripravPoliaPreCenuKarty(pDoklad.Uow)

            'pridaj položku do dokladu
            Select Case tTypDoklad
                Case eTypDoklad.Prijem, eTypDoklad.Vydaj
                    tTpol = New tPolFS(pDoklad.Uow)
                Case eTypDoklad.Inventura
                    tTpol = New tPolInv(pDoklad.Uow)
                Case Else
                    tTpol = Nothing
            End Select

            If tTpol Is Nothing Then
                pChyby.Add(New Fw.Win.Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybný typ importu položiek!"})
                Continue For
            End If

            ' Item fields are filled from the stock card, not from the CSV row; the row supplies
            ' only warehouse, catalog number and quantity.
            tTpol.SetDokladFenrevelShop(CType(pDoklad, tDokladFenrevelShop))
            tTpol.SkladKarta = tKarta
            tTpol.Cislo = tKarta.Katalog.Cislo
            tTpol.Nazov = tKarta.Katalog.Nazov
            tTpol.DphSadzba = tKarta.DajDphSadzba()
            tTpol.MJ = tKarta.Katalog.MJ
            tTpol.CenovaHladina = ADE.Nastavenia.Pocitac.BrinotiaCena

            ' An inventory count is stored in the receipt fields. The quantity goes unchanged into
            ' both the base field and its _mj counterpart.
            Select Case tTypDoklad
                Case eTypDoklad.Vydaj
                    tTpol.Vydaj = tMa.Mnozstvo
                    tTpol.Vydaj_mj = tMa.Mnozstvo
                Case eTypDoklad.Prijem, eTypDoklad.Inventura
                    tTpol.Prijem = tMa.Mnozstvo
                    tTpol.Prijem_mj = tMa.Mnozstvo
            End Select
        Next

        'prepočet celého dokladu
        pDoklad.Sumcen(True)

        'presun súboru podľa výsledku, OK ak ani jeden chybový riadok
        tOk = pChyby.Where(Function(x) x.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical).Count = 0
        SuborPreloz(tSubor, If(tOk, eSuborPresun.OK, eSuborPresun.Chybny))

        Return tOk
    End Function

    ''' <summary>
    ''' Parsed form of one semicolon-separated row from the terminal file. Only columns 0 to 4 and
    ''' 12 to 16 are read; the rest are ignored.
    ''' </summary>
    Private Class clsRiadokCSV
        Public Poradie As Integer
        Public DocID As Integer
        Public TypPoh As Integer
        Public Datum As String
        Public Cas As String
        Public Ean As String
        Public Cislo As String
        Public Mnozstvo As Decimal
        Public MJ As String
        Public Sklad As String

        Public Shared Function VratMa(ByVal pRiadok As String) As clsRiadokCSV
            Dim tMa As clsRiadokCSV, tVals As String()
            tMa = Nothing

            tVals = pRiadok.Split(";")
            ' A row must have exactly 34 fields; anything else is returned as Nothing, which the
            ' caller reports with its row number.
            If tVals.Count <> 34 Then Return Nothing

            tMa = New clsRiadokCSV
            ' Any failed number conversion discards the whole row rather than returning a partly
            ' filled object.
            Try
                tMa.Poradie = Convert.ToInt32(tVals(0))
                tMa.DocID = Convert.ToInt32(tVals(1))
                tMa.TypPoh = Convert.ToInt32(tVals(2))
                tMa.Datum = tVals(3)
                tMa.Cas = tVals(4)
                tMa.Ean = tVals(12)
                tMa.Cislo = tVals(13)
                tMa.Mnozstvo = tVals(14).ToDecimal
                tMa.MJ = tVals(15)
                tMa.Sklad = tVals(16)
            Catch ex As Exception
                tMa = Nothing
            End Try

            Return tMa
        End Function

    End Class

End Class
