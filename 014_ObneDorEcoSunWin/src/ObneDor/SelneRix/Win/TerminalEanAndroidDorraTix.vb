' Exchanges data with an Android terminal through a shared synchronization folder, using
' semicolon-separated CSV text. Inicializacia reads the root folder from the computer settings and
' derives three subfolders from it. "ciselniky" receives the exported code lists, "zoznamy"
' receives the document list, and "doklady" is watched for incoming csv files when running as an
' automat. Both export entry points clear the caller's pChyby list, build the text in memory and
' write it through UlozVysledok. Any Critical entry makes them return False; otherwise they add
' Information lines and return True. Inicializacia must succeed first, because the exports test
' the folder fields for Nothing.
Imports ObneDor.EcoSun.Win
Imports System.IO
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class TerminalEanAndroidDorraTix
Inherits TerminalEanAutomat

#Region " Premenne "
    ''' <summary>
    ''' Root of the synchronization folder; this and the three subfolder fields stay Nothing until
    ''' Inicializacia gets past its checks, which is what the exports test for.
    ''' </summary>
    Private AdresarRoot As DirectoryInfo
    Private AdresarCiselniky As DirectoryInfo
    Private AdresarDoklady As DirectoryInfo
    Private AdresarZoznamy As DirectoryInfo
    ''' <summary>
    ''' Watches the "doklady" subfolder for csv files; it is created and started only in
    ''' InicializaciaAutomat, so plain Inicializacia leaves it Nothing.
    ''' </summary>
    Private WithEvents Monitor As FileMonitor

#End Region

#Region " Inicializacia "

    Public Sub New(ByVal pAWE As AplikaciaWinSelneRix)
        MyBase.New(pAWE)
    End Sub

    ''' <summary>
    ''' Runs the base initialization first and stops on its failure. It then fails with a Slovak
    ''' message in pChyba when the folder setting is empty or the root does not exist. Only the root
    ''' is checked here; the subfolders are created later by the exports that need them, and the log
    ''' file is redirected to TerminalDorratix.log in the application log directory.
    ''' </summary>
    Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
        If Not MyBase.Inicializacia(pChyba) Then Return False

        If ADE.Nastavenia.Pocitac.AndroidDorraTixAdresar.IsEmpty Then
            pChyba = "Nie je nastavený adresár pre synchronizáciu!"
            Return False
        End If

        AdresarRoot = New DirectoryInfo(ADE.Nastavenia.Pocitac.AndroidDorraTixAdresar)
        If Not AdresarRoot.Exists Then
            pChyba = $"Neexistuje adresár ""{AdresarRoot.FullName}"" (Adresár synchronizácie)!"
            Return False
        End If

        AdresarCiselniky = New DirectoryInfo(Path.Combine(AdresarRoot.FullName, "ciselniky"))

        AdresarDoklady = New DirectoryInfo(Path.Combine(AdresarRoot.FullName, "doklady"))

        AdresarZoznamy = New DirectoryInfo(Path.Combine(AdresarRoot.FullName, "zoznamy"))

        LogSubor = New FileInfo(Path.Combine(ADE.Cesty.LogDir, "TerminalDorratix.log"))
        Return True
    End Function

    ''' <summary>
    ''' Order matters: Inicializacia must fill AdresarDoklady before the monitor is built on its
    ''' path. Inicializacia calls MyBase.Inicializacia again, so the base part runs after the base
    ''' automat initialization.
    ''' </summary>
    Public Overrides Function InicializaciaAutomat(ByRef pChyba As String) As Boolean
        If Not MyBase.InicializaciaAutomat(pChyba) Then Return False
        If Not Inicializacia(pChyba) Then Return False

        ' The monitor is tied to the main form and filtered to the "csv" extension.
        Monitor = New FileMonitor(AplikaciaWin.MainForm, AdresarDoklady.FullName, "csv")
        Monitor.Start()

        Return True
    End Function

#End Region

#Region " Pomocne sluzby "

    ''' <summary>
    ''' Semicolon is the column separator of every exported line, so it is the one character that is
    ''' replaced with a space before trimming. Null or empty input yields an empty string rather
    ''' than Nothing, so String.Format never receives a null value from here.
    ''' </summary>
    Private Function IbaPovoleneZnaky(ByVal pText As String) As String
        Dim zakazaneZnaky As String = ";"
        If String.IsNullOrEmpty(pText) Then Return String.Empty
        Return Retazce.ChrTran(pText, zakazaneZnaky, " ").Trim
    End Function

    ''' <summary>
    ''' Overwrites each element of the caller's array with its filtered value before joining, so the
    ''' array passed in is changed as a side effect.
    ''' </summary>
    Private Function IbaPovoleneZnakyRiadok(ByVal pRiadok As String()) As String
        For ii As Integer = 0 To pRiadok.Length - 1
            pRiadok(ii) = IbaPovoleneZnaky(pRiadok(ii))
        Next
        Return String.Join(";", pRiadok)
    End Function

    ''' <summary>
    ''' Two independent checks. Empty content that is mandatory adds a Critical entry, but the file
    ''' is still written, so an empty file can exist next to that error. A failed write adds a
    ''' second Critical entry. pPridatNaKoniecSuboru is passed straight to Subory.StrToFile as its
    ''' append flag.
    ''' </summary>
    Private Sub UlozVysledok(ByRef pChyby As List(Of ListRiadok), ByVal pSubor As String, ByVal pObsah As String, ByVal pPovinnyObsah As Boolean, ByVal pHlaska As String, ByVal pPridatNaKoniecSuboru As Boolean)
        If pObsah.IsEmpty AndAlso pPovinnyObsah Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = pHlaska
                       })
        End If

        If Not Subory.StrToFile(pObsah, pSubor, pPridatNaKoniecSuboru, "") Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = $"Nie je možné uložiť súbor: ""{pSubor}""!"
                       })
        End If
    End Sub

    ''' <summary>
    ''' Splits the comma-separated warehouse setting and keeps only entries that parse as a GUID and
    ''' resolve to a tSklad in the given unit of work. Bad or unknown entries are dropped silently.
    ''' For example, "x, {valid id}, {deleted id}" yields one warehouse, and a GUID listed twice is
    ''' added twice.
    ''' </summary>
    Private Function VratSklady(ByVal pUow As UnitOfWorkSelneRix) As List(Of tSklad)
        Dim sklady As New List(Of tSklad)
        Dim sklad As tSklad
        Dim idSkladu As Guid
        For Each zoz As String In ADE.Nastavenia.Pocitac.AndroidDorraTixSklady.Split(","c)
            If Guid.TryParse(zoz.Trim, idSkladu) Then
                sklad = pUow.FindObjectByOid(Of tSklad)(idSkladu, False)
                If sklad IsNot Nothing Then sklady.Add(sklad)
            End If
        Next
        Return sklady
    End Function

    ''' <summary>
    ''' Returns one optional card column from a view record. The five price choices are formatted
    ''' with ToStringInvariant(2, 2). The two unit-conversion choices replace 0 with 1, so a
    ''' PrijmovaMJ of 0 is exported as "1" and 12 as "12". The text choices turn a null value into
    ''' an empty string, and unknown enum values give an empty string.
    ''' </summary>
    Private Function VratPoleKartaVR(ByVal pKartaVR As DevExpress.Xpo.ViewRecord, ByVal pPole As tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty) As String
        Dim retVal As String = String.Empty
        Dim i As Decimal

        Select Case pPole
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.CenaPredajnaBez
                retVal = Convert.ToDecimal(pKartaVR("CenaBezPredaj")).ToStringInvariant(2, 2)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.CenaPredajna
                retVal = Convert.ToDecimal(pKartaVR("CenaDphPredaj")).ToStringInvariant(2, 2)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.CenaNakupnaBez
                retVal = Convert.ToDecimal(pKartaVR("CenaBezNakup")).ToStringInvariant(2, 2)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.CenaNakupna
                retVal = Convert.ToDecimal(pKartaVR("CenaDphNakup")).ToStringInvariant(2, 2)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.CenaSkladova
                retVal = Convert.ToDecimal(pKartaVR("CenaSkladova")).ToStringInvariant(2, 2)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.JKPOV
                retVal = If(pKartaVR("Katalog.JKPOV"), String.Empty).ToString()
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.MjPrijmova
                i = Convert.ToDecimal(pKartaVR("Katalog.PrijmovaMJ"))
                i = If(i <> 0, i, 1)
                retVal = i.ToStringInvariant(-1, -1)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.MjVydajova
                i = Convert.ToDecimal(pKartaVR("Katalog.VydajovaMJ"))
                i = If(i <> 0, i, 1)
                retVal = i.ToStringInvariant(-1, -1)
            Case tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty.SkladovaPozicia
                retVal = If(pKartaVR("SkladovaPozicia.Nazov"), String.Empty).ToString()
            Case Else
                retVal = String.Empty
        End Select

        Return retVal
    End Function

#End Region

#Region " Export dokladov "

    ''' <summary>
    ''' Needs AdresarZoznamy from Inicializacia and creates the folder if missing. It appends every
    ''' item line of the given documents to zoznamy/doklady.csv; the True in the last argument means
    ''' existing content is extended, not replaced. An empty result counts as Critical, so a list
    ''' whose items are all skipped fails.
    ''' </summary>
    Public Overrides Function ExportDokladyVsetko(ByVal pDoklady As List(Of tDoklad), ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby.Clear()

        If AdresarZoznamy Is Nothing Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = "Chybná inicializácia!"
                       })
            Return False
        End If

        Dim vysledok As String
        Dim subor As FileInfo

        If Not Subory.AdresarKontrolaVytvor(AdresarZoznamy.FullName, True) Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = $"Nie je možné vytvoriť adresár ""{AdresarZoznamy.FullName}""!"
                       })
            Return False
        End If

        vysledok = String.Empty
        subor = New FileInfo(Path.Combine(AdresarZoznamy.FullName, "doklady.csv"))
        ExportDoklady(pDoklady, vysledok)
        UlozVysledok(pChyby, subor.FullName, vysledok, True, "Zoznam dokladov je prázdy (doklady.csv)!", True)

        ' Success is judged only by Critical entries. Three Information lines are added, and the
        ' count reported is the number of documents passed in, not the number of lines written.
        If pChyby.Where(Function(x) x.Typ = ErrorType.Critical).Count = 0 Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Information,
                           .Text = "Export dokladov prebehol v poriadku."
                       })
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Information,
                           .Text = $"Počet dokladov: {pDoklady.Count}."
                       })
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Information,
                           .Text = "Pre dokončenie je potrebné spustiť synchronizáciu v termináli."
                       })
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Resets the output and concatenates the lines of each document in list order.
    ''' </summary>
    Private Sub ExportDoklady(ByVal pDoklady As List(Of tDoklad), ByRef pVysledok As String)
        pVysledok = String.Empty
        For Each doklad As tDoklad In pDoklady
            ExportDoklad(doklad, pVysledok)
        Next
    End Sub

    ''' <summary>
    ''' pocitadlo counts every item, including ones whose line comes back empty, so the position
    ''' column can have gaps. For example, if the first of three items is skipped, the exported
    ''' lines carry positions 2 and 3.
    ''' </summary>
    Private Sub ExportDoklad(ByVal pDoklad As tDoklad, ByRef pVysledok As String)
        Dim sw As New StringWriter
        Dim pocitadlo As Integer
        Dim riadok As String

        For Each polozka As tPol In pDoklad.PolozkyBase
            pocitadlo += 1
            riadok = ExportDokladPolozkaRiadok(pDoklad, polozka, pocitadlo)
            If riadok.IsNotEmpty Then sw.WriteLine(riadok)
        Next

        pVysledok = pVysledok & sw.ToString
    End Sub

    ''' <summary>
    ''' Builds one CSV line for an item, or an empty string when the item is skipped. The document
    ''' type is found by a series of independent TypeOf checks rather than Else branches, so when a
    ''' document matches more than one listed type, the last matching block sets the values. Type
    ''' codes: 1 for PE, PI and OVPFD, 2 for VE, VI and ODPFV, 3 for inventory. A document matching
    ''' none keeps typ 0 and quantity 0, so its items are dropped at the zero-quantity check.
    ''' </summary>
    Private Function ExportDokladPolozkaRiadok(ByVal pDoklad As tDoklad, ByVal pPolozka As tPol, ByVal pPocitadlo As Integer) As String
        Dim retVal As String = String.Empty
        Dim typ As Integer
        Dim cislo As String = String.Empty
        Dim cisloDokladu As String = String.Empty
        Dim mnozstvo As Decimal
        Dim partnerNazov As String = String.Empty
        Dim partnerId As String = String.Empty
        Dim klucovePole As String = String.Empty
        Dim ean As String
        Dim jeInventura As Boolean

        ' Organization name and an "OR|" + oid identifier are the default partner. The VI, PI and
        ' inventory blocks below overwrite them with the document description and a "--|"
        ' identifier.
        If pDoklad.Organizacia IsNot Nothing Then
            partnerNazov = pDoklad.Organizacia.Nazov
            partnerId = String.Format("OR|{0}", pDoklad.Organizacia.Oid)
        End If

        If TypeOf pDoklad Is tDokladVE Then
            typ = 2
            cislo = DirectCast(pDoklad, tDokladVE).Cislo.ToString
            cisloDokladu = String.Format("VE-{0}", cislo)
            mnozstvo = pPolozka.Vydaj_mj
        End If

        If TypeOf pDoklad Is tDokladPE Then
            typ = 1
            cislo = DirectCast(pDoklad, tDokladPE).Cislo.ToString
            cisloDokladu = String.Format("PE-{0}", cislo)
            mnozstvo = pPolozka.Prijem_mj
        End If

        If TypeOf pDoklad Is tDokladVI Then
            typ = 2
            cislo = DirectCast(pDoklad, tDokladVI).Cislo.ToString
            cisloDokladu = String.Format("VI-{0}", cislo)
            mnozstvo = pPolozka.Vydaj_mj
            partnerNazov = DirectCast(pDoklad, tDokladVI).Popis
            partnerId = String.Format("--|{0}", Guid.Empty)
        End If

        If TypeOf pDoklad Is tDokladPI Then
            typ = 1
            cislo = DirectCast(pDoklad, tDokladPI).Cislo.ToString
            cisloDokladu = String.Format("PI-{0}", cislo)
            mnozstvo = pPolozka.Prijem_mj
            partnerNazov = DirectCast(pDoklad, tDokladPI).Popis
            partnerId = String.Format("--|{0}", Guid.Empty)
        End If

        If TypeOf pDoklad Is tDokladODPFV Then
            typ = 2
            cislo = DirectCast(pDoklad, tDokladODPFV).CisloOBJ.ToString
            cisloDokladu = String.Format("OD-{0}", cislo)
            ' Outgoing orders export the quantity still to be delivered, which requires the item
            ' to be a tPolOPF; DirectCast throws otherwise.
            mnozstvo = DirectCast(pPolozka, tPolOPF).PotrebneDodat_mj
        End If

        If TypeOf pDoklad Is tDokladOVPFD Then
            typ = 1
            cislo = DirectCast(pDoklad, tDokladOVPFD).CisloOBJ.ToString
            cisloDokladu = String.Format("OV-{0}", cislo)
            mnozstvo = pPolozka.Prijem_mj
        End If

        If TypeOf pDoklad Is tDokladInventura Then
            typ = 3
            cislo = DirectCast(pDoklad, tDokladInventura).Cislo.ToString
            cisloDokladu = String.Format("INV-{0}", cislo)
            mnozstvo = pPolozka.Prijem_mj
            partnerNazov = DirectCast(pDoklad, tDokladInventura).Popis
            partnerId = String.Format("--|{0}", Guid.Empty)
            jeInventura = True
        End If

        ' Items without a warehouse card, warehouse or catalog record are skipped, because the
        ' columns below dereference all three.
        If pPolozka.SkladKarta?.Sklad Is Nothing OrElse pPolozka.Katalog Is Nothing Then Return String.Empty

        ' Non-stock cards are left out of PEVE, PIVI and inventory documents unless the computer
        ' setting allows exporting them; other document types keep them.
        If (TypeOf pDoklad Is tDokladPEVE Or TypeOf pDoklad Is tDokladPIVI Or TypeOf pDoklad Is tDokladInventura) AndAlso TypeOf pPolozka.SkladKarta Is tKartaNeskladova AndAlso Not ADE.Nastavenia.Pocitac.AndroidDorraTixDokladyExportNeskladove Then Return String.Empty

        ' Zero-quantity lines are dropped except in inventory, where every item is kept.
        If mnozstvo = 0 AndAlso Not jeInventura Then Return String.Empty

        ' Combines the main EAN with all additional EANs, separated by spaces. For example, main
        ' "111" with extra "222" and "333" gives "111 222 333"; an empty main EAN with extra "222"
        ' gives "222".
        ean = pPolozka.Katalog.EAN
        If pPolozka.Katalog.EANy.Count > 0 Then
            Dim dalsieEany As String = String.Join(" ", pPolozka.Katalog.EANy.Cast(Of tEANKarty).Select(Function(e) e.Ean).ToList)
            If ean.IsEmpty Then
                ean = dalsieEany
            Else
                ean = ean & " " & dalsieEany
            End If
        End If
        ean.IfEmpty(pPolozka.Katalog.Cislo)

        ' The key column follows the configured key field. A setting outside the three cases
        ' leaves the column empty.
        Select Case ADE.Nastavenia.Pocitac.AndroidDorraTixKlucovePole
            Case tNastaveniaSelneRixPocitac.eKlucovePole.Ean
                klucovePole = ean
            Case tNastaveniaSelneRixPocitac.eKlucovePole.Cislo
                klucovePole = pPolozka.Katalog.Cislo
            Case tNastaveniaSelneRixPocitac.eKlucovePole.Gtin
                klucovePole = pPolozka.Katalog.GTIN
        End Select

        ' Column layout, each value terminated by ";": number, type, prefixed document number,
        ' date, partner id, partner name, position, key, catalog number, constant 1, name, unit
        ' code, constant 1, quantity, warehouse number, storage position, three empty columns, two
        ' optional card fields, one empty column. That makes 22 columns. Free text goes through
        ' IbaPovoleneZnaky so it cannot shift the columns.
        retVal &= String.Format("{0};", IbaPovoleneZnaky(cislo))
        retVal &= String.Format("{0};", typ)
        retVal &= String.Format("{0};", IbaPovoleneZnaky(cisloDokladu))
        ' Date is written as day.month.year without leading zeros on day and month.
        retVal &= String.Format("{0:d.M.yyyy};", pDoklad.Datum)
        retVal &= String.Format("{0};", partnerId)
        retVal &= String.Format("{0};", IbaPovoleneZnaky(partnerNazov))
        retVal &= String.Format("{0};", pPocitadlo)
        retVal &= String.Format("{0};", IbaPovoleneZnaky(klucovePole))
        retVal &= String.Format("{0};", IbaPovoleneZnaky(pPolozka.Katalog.Cislo))
        retVal &= String.Format("{0};", 1)
        retVal &= String.Format("{0};", IbaPovoleneZnaky(pPolozka.Katalog.Nazov))
        retVal &= String.Format("{0};", IbaPovoleneZnaky(If(pPolozka.Katalog.MJ IsNot Nothing, pPolozka.Katalog.MJ.Kod, String.Empty)))
        retVal &= String.Format("{0};", 1)
        retVal &= String.Format("{0};", mnozstvo.ToStringInvariant(3, -1))
        retVal &= String.Format("{0};", IbaPovoleneZnaky(pPolozka.SkladKarta.Sklad.Cislo))
        retVal &= String.Format("{0};", IbaPovoleneZnaky(If(pPolozka.SkladKarta.SkladovaPozicia?.Nazov, String.Empty)))
        retVal &= ";"
        retVal &= ";"
        retVal &= ";"
        ' Each optional column triggers its own card lookup, so every exported line queries the
        ' card view twice.
        retVal &= String.Format("{0};", IbaPovoleneZnaky(ExportDokladPolozkaRiadokVolitelnePole(pPolozka, ADE.Nastavenia.Pocitac.AndroidDorraTixVP1Karty)))
        retVal &= String.Format("{0};", IbaPovoleneZnaky(ExportDokladPolozkaRiadokVolitelnePole(pPolozka, ADE.Nastavenia.Pocitac.AndroidDorraTixVP2Karty)))
        retVal &= ";"

        Return retVal
    End Function

    Private Function ExportDokladPolozkaRiadokVolitelnePole(ByVal pPolozka As tPol, ByVal pPole As tNastaveniaSelneRixPocitac.eAndroidDorratixVolitelnePoleKarty) As String
        ' The view record is fetched through VratKartaViewRecord for the item's warehouse card,
        ' using the configured price setting. When no record is found the column is empty rather
        ' than an error.
        Dim kartaVR As DevExpress.Xpo.ViewRecord = VratKartaViewRecord(pPolozka.SkladKarta, ADE.Nastavenia.Pocitac.AndroidDorraTixCena)
        If kartaVR Is Nothing Then Return String.Empty
        Return VratPoleKartaVR(kartaVR, pPole)
    End Function

#End Region

#Region " Export kariet "

    ''' <summary>
    ''' Writes the code lists into the ciselniky folder, in order: warehouses, cards with batches,
    ''' organizations, then users when enabled. Each file is written with the append flag off. All
    ''' builders share one unit of work, created before the checks. The content flags decide which
    ''' empty results are Critical: only sarzesn.csv may be empty without an error.
    ''' </summary>
    Public Overrides Function ExportKartyVsetko(ByVal pSkladOid As Guid, ByRef pChyby As List(Of ListRiadok)) As Boolean
        pChyby.Clear()

        Dim vysledok, vysledokSarze As String
        Dim subor, suborSarze As FileInfo
        Dim sklady As List(Of tSklad)
        Dim uow As New UnitOfWorkSelneRix(ADE)

        If AdresarCiselniky Is Nothing Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = "Chybná inicializácia!"
                       })
            Return False
        End If

        If Not Subory.AdresarKontrolaVytvor(AdresarCiselniky.FullName, True) Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = $"Nie je možné vytvoriť adresár ""{AdresarCiselniky.FullName}""!"
                       })
            Return False
        End If

        ' An empty setting and a setting with no resolvable warehouse are reported separately.
        ' Both stop the export before any file is written.
        If ADE.Nastavenia.Pocitac.AndroidDorraTixSklady.IsEmpty Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = "V nastaveniach nie sú zvolené sklady!"
                       })
            Return False
        End If

        sklady = VratSklady(uow)
        If sklady.Count = 0 Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Critical,
                           .Text = "Chybne nastavený zoznam skladov!"
                       })
            Return False
        End If

        vysledok = String.Empty
        subor = New FileInfo(Path.Combine(AdresarCiselniky.FullName, "sklady.csv"))
        ExportSklady(vysledok, uow)
        UlozVysledok(pChyby, subor.FullName, vysledok, True, "Zoznam skladov je prázdy (sklady.csv)!", False)

        vysledok = String.Empty
        vysledokSarze = String.Empty
        subor = New FileInfo(Path.Combine(AdresarCiselniky.FullName, "karty.csv"))
        suborSarze = New FileInfo(Path.Combine(AdresarCiselniky.FullName, "sarzesn.csv"))
        ' One pass fills two buffers: card lines for karty.csv and batch lines for sarzesn.csv,
        ' written as separate files.
        ExportKarty(sklady, vysledok, vysledokSarze, uow)
        UlozVysledok(pChyby, subor.FullName, vysledok, True, "Zoznam kariet je prázdy (karty.csv)!", False)
        UlozVysledok(pChyby, suborSarze.FullName, vysledokSarze, False, "Zoznam šarží je prázdy (sarzesn.csv)!", False)

        vysledok = String.Empty
        subor = New FileInfo(Path.Combine(AdresarCiselniky.FullName, "firmy.csv"))
        ' firmy.csv is a single buffer that collects organizations, then customer cards and cases
        ' when enabled. Cases are added when any one of the six case-type settings is on.
        ExportOrganizacie(vysledok, uow)
        If ADE.Nastavenia.Pocitac.AndroidDorraTixZakaznickeKarty Then ExportZakaznickeKarty(vysledok, uow)
        If ADE.Nastavenia.Pocitac.AndroidDorraTixObchodnePripady OrElse ADE.Nastavenia.Pocitac.AndroidDorraTixProjekty OrElse ADE.Nastavenia.Pocitac.AndroidDorraTixServisnePripady OrElse ADE.Nastavenia.Pocitac.AndroidDorraTixZakazky OrElse ADE.Nastavenia.Pocitac.AndroidDorraTixReklamacie OrElse ADE.Nastavenia.Pocitac.AndroidDorraTixSchvalovaciePripady Then ExportPripady(vysledok, uow)
        UlozVysledok(pChyby, subor.FullName, vysledok, True, "Zoznam organizácií a zákazníckych kariet je prázdy (firmy.csv)!", False)

        If ADE.Nastavenia.Pocitac.AndroidDorraTixUzivatelia Then
            vysledok = String.Empty
            subor = New FileInfo(Path.Combine(AdresarCiselniky.FullName, "uzivatelia.csv"))
            ExportUzivatelia(vysledok, uow)
            UlozVysledok(pChyby, subor.FullName, vysledok, True, "Zoznam používateľov je prázdy (uzivatelia.csv)!", False)
        End If

        ' Critical entries from any earlier file make the export return False. Files that were
        ' already written stay on disk, so a failed run can leave a partial set.
        If pChyby.Where(Function(x) x.Typ = ErrorType.Critical).Count = 0 Then
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Information,
                           .Text = "Export prebehol v poriadku."
                       })
            pChyby.Add(New ListRiadok() With {
                           .Typ = ErrorType.Information,
                           .Text = "Pre dokončenie je potrebné spustiť synchronizáciu v termináli."
                       })
        Else
            Return False
        End If

        Return True
    End Function

#End Region

End Class
End Namespace
