' Helpers and public entry points of the FM fiscal-module class, which drives a TaxisDrvAPI
' client. The constructor stores the paths, port, timeout and REST settings. Inicializacia builds
' the client configuration from them, connects, and loads the device state. The drawer, display,
' date and training methods act only while the OK flag set by Inicializacia is true, and Destroy
' clears that flag. Receipts and closures are saved as HTML under CestaHDD\Printer in a
' year\month\day layout, and VratParagonUID reads that same layout back to extract a receipt's
' UID. Receipt numbers follow the device's last document number and date, while the daily-closure
' number is derived from the current month and day unless DU.txt overrides it.
Imports System.IO
Imports System.Management
Imports System.Text.RegularExpressions
Imports TaxisDrvAPI

Namespace KasoTaxIS
Partial Public Class FM

#Region "Lokálne pomocné"
    ''' <summary>
    ''' Vymaže csv súbory
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CSVVymaz()
        ' Both journal CSV paths sit under CestaHDD\Journal. Writing an empty string to each one
        ' through Ostatne.StrToFile leaves the two files empty without deleting them.
        Dim fCSV_DennaUzavierka As New IO.FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Dim fCSV_Doklady As New IO.FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
        Call Ostatne.StrToFile("", fCSV_DennaUzavierka.FullName, False)
        Call Ostatne.StrToFile("", fCSV_Doklady.FullName, False)
    End Sub

    ''' <summary>
    ''' Uloží doklad na disk
    ''' </summary>
    ''' <param name="pObsah">Obsah html na uloženie</param>
    ''' <param name="Rok">Rok vystavenia</param>
    ''' <param name="Mesiac">Mesiac vystavenia</param>
    ''' <param name="Den">Deň vystavenia</param>
    ''' <param name="CisloParagon">Číslo pokladničného dokladu</param>
    ''' <param name="CisloDU">Číslo dennej uzávierky</param>
    ''' <param name="TypDokladu">Typ dokladu</param>
    ''' <returns>True/False</returns>
    Private Function UlozDokladNaDisk(ByVal pObsah As String, ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal CisloParagon As Integer, ByVal CisloDU As Integer, ByVal TypDokladu As eDokladTyp) As Boolean
        Dim fi As IO.FileInfo
        Dim CreatingDirException As Boolean

        ' An empty or Nothing body is rejected before any path is built, so no empty receipt file
        ' is ever created.
        If String.IsNullOrEmpty(pObsah) Then Return False
        ' The document type selects the file name. Receipts, deposits, withdrawals and invoice
        ' payments go into a per-day folder with suffixes _PD, _VK, _VY and _UF, so receipt 7
        ' becomes Printer\<year>\<month>\<day>\0007_PD.html. Daily closures go into the year
        ' folder only, as DU_NNNN.html. The constructor passes CestaHDD through Ostatne.AddBs,
        ' which is why the format string appends to it directly.
        Select Case TypDokladu
            Case eDokladTyp.Paragon
                fi = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}_PD.html", Me.CestaHDD, Rok, Mesiac, Den, CisloParagon))
                ' Only receipts and invoice payments have the center-tag QR block stripped before
                ' saving. The other document types are written as received.
                pObsah = UlozDokladNaDiskOdstranQR(pObsah)

            Case eDokladTyp.DennaUzavierka
                fi = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.html", Me.CestaHDD, Rok, CisloDU))

            Case eDokladTyp.Vklad
                fi = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}_VK.html", Me.CestaHDD, Rok, Mesiac, Den, CisloParagon))

            Case eDokladTyp.Vyber
                fi = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}_VY.html", Me.CestaHDD, Rok, Mesiac, Den, CisloParagon))

            Case eDokladTyp.UhradaFa
                fi = New IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}_UF.html", Me.CestaHDD, Rok, Mesiac, Den, CisloParagon))
                pObsah = UlozDokladNaDiskOdstranQR(pObsah)

            Case Else
                ' Any other document type leaves fi empty, and the function then returns False
                ' without touching the disk.
                fi = Nothing
        End Select

        If fi Is Nothing Then Return False
        ' The day folder is created on the first document of that day. If creation throws, the
        ' exception is absorbed and False is returned instead of attempting the write.
        If My.Computer.FileSystem.DirectoryExists(fi.DirectoryName) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(fi.DirectoryName)
            Catch ex As Exception
                CreatingDirException = True
            End Try
            If CreatingDirException Then Return False
        End If

        ' The file is written as UTF-8. VratParagonUID reads these files back with the same
        ' encoding.
        Return Ostatne.StrToFileUTF8(pObsah, fi.FullName, False)
    End Function

    ''' <summary>
    ''' Metóda dostane HTML paragón, ktorý obsahuje QR kód (blok ohraničený značkami center), a tento blok odstráni.
    ''' </summary>
    ''' <param name="pObsah"></param>
    Private Function UlozDokladNaDiskOdstranQR(ByVal pObsah As String) As String
        ' Only the first opening tag and the first closing tag are located, so a document with
        ' several center blocks loses only the first one.
        Dim PoziciaLS As Integer = pObsah.IndexOf("<center>")
        Dim PoziciaRS As Integer = pObsah.IndexOf("</center>")

        ' When either tag sits at index 0 the product is zero, and the text is returned unchanged.
        If PoziciaLS * PoziciaRS = 0 Then Return pObsah
        ' A closing tag found at or before the opening tag also leaves the text unchanged.
        If PoziciaRS <= PoziciaLS Then Return pObsah

        ' The removal covers the opening tag through the end of the closing tag. For example, with
        ' the opening tag at 10 and the closing tag at 50, it removes 50 - 10 + 9 = 49 characters,
        ' starting at 10.
        Return pObsah.Remove(PoziciaLS, PoziciaRS - PoziciaLS + "</center>".Length)
    End Function

    ''' <summary>
    ''' Dá viac riadkov.
    ''' </summary>
    ''' <param name="Typ">Typ spracovania</param>
    ''' <param name="OdRiadku">Kladné číslo značiace od ktorého riadku</param>
    ''' <param name="PocetRiadkov">Kladné číslo značiace koľko riadkov sa požaduje vrátiť</param>
    ''' <param name="Navrat">Refernčná premenná na vrátenie výsledkov <see cref="GetJournalLine10">Definícia formátu</see></param>
    ''' <returns>True/False</returns>
    ''' <remarks><br/><see cref="GetJournalLine10">Definícia formátu</see></remarks>
    Private Function GetJournalLines(ByVal Typ As eZurnalTyp, ByVal OdRiadku As Integer, ByVal PocetRiadkov As Integer, ByRef Navrat As String) As Boolean
        Dim Riadky As String
        Dim Od As Integer = OdRiadku
        ' The end row is inclusive. It is combined with the loop's step of 10 below, so that each
        ' GetJournalLine10 call covers one block of ten rows.
        Dim _Do As Integer = OdRiadku + PocetRiadkov - 1 ' OdRiadku = 1, PocetRiadko = 20 => _Do = 20

        Navrat = "" 'inicializácia
        ' With OdRiadku 1 and PocetRiadkov 20, the loop fetches the blocks starting at rows 1 and
        ' 11. Blocks whose fetch reports False are skipped rather than ending the loop, and the
        ' function still returns True.
        For index As Integer = Od To _Do Step 10
            Riadky = ""
            If GetJournalLine10(Typ, index, Riadky) Then Navrat &= Riadky
        Next
        Return True
    End Function

    ''' <summary>
    ''' Dá 10 riadkov podľa zadaného parametru Typ
    ''' </summary>
    ''' <param name="Typ">Typ spracovania</param>
    ''' <param name="Riadok">Číslo riadku</param>
    ''' <param name="Navrat">Referenčá premenná na vrátenie výsledkov</param>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Private Function GetJournalLine10(ByVal Typ As eZurnalTyp, ByVal Riadok As Integer, ByRef Navrat As String) As Boolean
        Navrat = ""
        Return True
    End Function

    Private Function ExportJournal(ByVal Typ As eZurnalTyp) As Boolean
        Return True
    End Function

    Private Function ClearJournal(ByVal Typ As eZurnalTyp) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Pomocná funkcia na vrátenie rozmedzia riadkov
    ''' </summary>
    ''' <param name="Rok">Rok</param>
    ''' <param name="Mesiac">Mesiac</param>
    ''' <param name="Den">Deň</param>
    ''' <param name="Cislo">Číslo</param>
    ''' <param name="OdRiadku">Referenčná premenná sem vracia rozmedzie riadkov</param>
    ''' <param name="PoRiadok">Referenčná premenná sem vracia rozmedzie riadkov</param>
    ''' <returns>Vždy TRUE</returns>
    ''' <remarks></remarks>
    Private Function RetrieveRecBoundary(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer, ByRef OdRiadku As String, ByRef PoRiadok As String) As Boolean
        Dim Od As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", Rok, Mesiac, Den)
        Dim Do_ As String = String.Format("{0:0000}-{1:00}-{2:00}T23:59:59", Rok, Mesiac, Den)

        ' The range handed back is fixed at rows 1 to 20 whatever date and number are passed in.
        ' This matches the 1 to 20 example in GetJournalLines.
        OdRiadku = "1"
        PoRiadok = "20"
        Return True
    End Function

    Private Function GetJournalStorageInfoLineCount(ByVal Zurnal As eZurnalTyp, ByRef Navrat As String) As Boolean
        Navrat = String.Empty
        Return True
    End Function

    ''' <summary>
    ''' Načíta číslo budúceho paragónu a číslo dennej uzávierky.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        Dim status As TaxisInfoStatus
        Dim posledneCislo As Integer
        Dim posledneDatum As Date

        ' If the device query throws, the last number becomes 0 and the date becomes
        ' Date.MinValue. The core routine then starts numbering from 1.
        Try
            status = Client.TaxisInfo()
            posledneCislo = status.PosledneCisloDokladu
            posledneDatum = status.DatumPoslednehoDokladu
        Catch ex As Exception
            posledneCislo = 0
            posledneDatum = Date.MinValue
        End Try

        Call NacitajBuduce_ParagonCislo_CisloDU_Core(posledneCislo, posledneDatum)
    End Sub

    ''' <summary>
    ''' Načíta číslo budúceho paragónu a číslo dennej uzávierky zo zadaného stavu.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU(ByVal pStatus As TaxisInfoStatus)
        Dim posledneCislo As Integer
        Dim posledneDatum As Date = Date.MinValue

        ' A missing status is treated like a failed query: number 0 and Date.MinValue, giving a
        ' next receipt number of 1.
        If pStatus IsNot Nothing Then
            posledneCislo = pStatus.PosledneCisloDokladu
            posledneDatum = pStatus.DatumPoslednehoDokladu
        End If

        Call NacitajBuduce_ParagonCislo_CisloDU_Core(posledneCislo, posledneDatum)
    End Sub

    Private Sub NacitajBuduce_ParagonCislo_CisloDU_Core(ByVal pPosledneCislo As Integer, ByVal pPoslednyDokladDatum As Date)
        'ak posledny doklad je z minuleho mesiaca tj sa zresetovala cisla, tak je potrebne nacitat cislo od 0 (resp. 1)
        If pPoslednyDokladDatum.Year <> Now.Year Or pPoslednyDokladDatum.Month <> Now.Month Then pPosledneCislo = 0

        Me._Paragon_Cislo = pPosledneCislo + 1
        ' The closure number is computed independently of the receipt number. The block text is
        ' cleared for the new state.
        Me._Paragon_CisloDU = VratBuduce_CisloDU()
        Me._Paragon_BlokCHDU = String.Empty
    End Sub

    Private Function VratBuduce_CisloDU() As Integer
        ' The default closure number is the current month and day read as one integer, so month 3
        ' day 7 formats to "0307" and becomes 307.
        Dim Navrat As Integer = Convert.ToInt32(String.Format("{0:00}{1:00}", Now.Month, Now.Day))
        Dim fiXFrom As New IO.FileInfo(Path.Combine(Me.CestaHDD, "DU.txt"))
        Dim XFrom_str As String
        Dim CisloXFrom_Suggested As Integer

        If fiXFrom.Exists Then
            XFrom_str = Ostatne.FileToStr(fiXFrom.FullName)
            ' Only the characters kept by Ostatne.IbaCisla are parsed from DU.txt. A parsed value
            ' greater than zero replaces the month-day default, while zero, a negative value or
            ' unparsable text keeps the default.
            XFrom_str = Ostatne.IbaCisla(XFrom_str)
            If Integer.TryParse(XFrom_str, CisloXFrom_Suggested) Then If CisloXFrom_Suggested > 0 Then Navrat = CisloXFrom_Suggested
        End If

        Return Navrat
    End Function

    Private Sub ZapisBuduce_CisloDU()
        ' The file stores the closure number plus one. VratBuduce_CisloDU later reads that value
        ' back as the next closure number.
        Dim BuduceCislo As Integer = Me.Paragon_CisloDU + 1
        Dim fiXFrom As New IO.FileInfo(Path.Combine(Me.CestaHDD, "DU.txt"))

        Call Ostatne.StrToFile(BuduceCislo.ToString, fiXFrom.FullName, False)
    End Sub

    ''' <summary>
    ''' Vráti 16 znakový unikátny kód
    ''' </summary>
    ''' <returns>Reťazec 16 znakov</returns>
    ''' <remarks></remarks>
    Private Function VratUnikatneID16() As String
        ' The GUID text is tripled before Ostatne.IbaPismena filters it, giving more characters
        ' from which the first six are kept in upper case. The random file name is handled the
        ' same way.
        Dim s As String = Left(Ostatne.IbaPismena(String.Format("{0}{0}{0}", System.Guid.NewGuid)).ToUpper, 6)
        Dim pismenaNahodneFn As String = Left(Ostatne.IbaPismena(String.Format("{0}{0}{0}", Path.GetRandomFileName)).ToUpper, 6)
        Dim NahodnePismena As String = ""
        Dim index As Integer

        ' Four single letters complete the code, following the six GUID characters and six
        ' file-name characters, for a total of 16.
        For index = 1 To 4
            NahodnePismena &= VratNahodnePismeno()
        Next

        Return String.Format("{0}{1}{2}", s, pismenaNahodneFn, NahodnePismena)
    End Function

    ''' <summary>
    ''' Vráti náhodne pismeno od A po Z
    ''' </summary>
    ''' <returns>Náhodne pismeno od A po Z</returns>
    ''' <remarks></remarks>
    Private Function VratNahodnePismeno() As String
        Dim OdkialOdratatHodnotu As Integer
        Dim Navrat As Integer

        ' Randomize reseeds the generator from the system timer on every call.
        Randomize()
        ' Rnd returns a value from 0 up to just under 1. CInt rounds the scaled value to the
        ' nearest whole number, so the offset ranges from 0 to 25 and the code lands between 65
        ' and 90.
        OdkialOdratatHodnotu = CInt(Rnd() * 25)
        Navrat = 65 + OdkialOdratatHodnotu '65 je A v decimal kóde, 90 je Z v decimal kode 

        Return Chr(Navrat)
    End Function

    Private Function VratUzavierkaPriebezna() As DennaUzavierka
        Dim predbeznaStatus As PredbeznaUzavierkaStatus = Nothing
        Dim dennaUzavierkaPars As New PredbeznaUzavierkaPars
        ' TlacVystup set to 0 is passed with the interim closure request. If the device call
        ' throws, the result is Nothing, and the ?. operator passes that Nothing on to the caller.
        dennaUzavierkaPars.TlacVystup = 0

        Try
            predbeznaStatus = Client.PredbeznaUzavierka(dennaUzavierkaPars)
        Catch ex As Exception
        End Try

        Return predbeznaStatus?.DennaUzavierka
    End Function

    Private Function VratUzavierkaZmenovaPosledna() As IntervalovaUzavierka

        Dim md As New TaxisKopiaZmenovejUzavierkyParams
        md.TlacVystup = 0
        ' The copy is requested up to the current moment, with TlacVystup 0 and the recapitulation
        ' flag off. Any exception makes the function return Nothing.
        md.RekapitulaciaND = False
        md.DatumPo = Now

        Dim response As TaxisZmenovaUzavierkaStatus
        Try
            response = Me.Client.KopiaZmenovejUzavierky(md)
        Catch ex As Exception
            response = Nothing
        End Try

        Return response?.Uzavierka
    End Function

    Private Sub NastavParagonTextCore(ByVal pSubor As String, ByVal pNadpis As String)
        ' The dialog receives the text file CestaHDD\<pSubor>.txt and a title. It is shown
        ' modally, so the caller waits until the dialog closes.
        Dim fi As New IO.FileInfo(IO.Path.Combine(CestaHDD, $"{pSubor}.txt"))
        Dim textyForm As New TextyNaBlocku(fi, pNadpis)
        textyForm.ShowDialog()
    End Sub

    Private Function VratParagonTextHeader() As String
        Return VratParagonTextCore(SuborParagonHeader)
    End Function

    Private Function VratParagonTextFooter() As String
        Return VratParagonTextCore(SuborParagonFooter)
    End Function

    Private Function VratZasuvkaSaBudeOtvaratPriPlatbeKartou() As Boolean
        ' Card payments open the drawer unless the marker file zasuvka_neotvarat_karta.cfg exists
        ' in CestaHDD. Inicializacia stores the inverse of this result.
        Return (Not My.Computer.FileSystem.FileExists(System.IO.Path.Combine(Me.CestaHDD, "zasuvka_neotvarat_karta.cfg")))
    End Function

    Private Function VratParagonTextCore(pSubor As String) As String
        Dim Navrat As String = String.Empty
        Dim fParagonText As New IO.FileInfo(Path.Combine(CestaHDD, $"{pSubor}.txt"))

        ' A missing text file yields an empty header or footer. An existing file is cut to its
        ' first 1024 characters.
        If fParagonText.Exists Then
            Navrat = Ostatne.FileToStr(fParagonText.FullName)
            Navrat = Microsoft.VisualBasic.Left(Navrat, 1024)
        End If

        Return Navrat
    End Function

    Public Function TEST() As String
        Return "ok"
    End Function
#End Region

#Region "FM"
    ''' <summary>
    ''' Vráti unikátne ID dokladu
    ''' </summary>
    ''' <returns></returns>
    Public Function VratParagonUID() As String
        ' Passing Date.MinValue and 0 makes the full overload fall back to the current receipt's
        ' date and number.
        Return VratParagonUID(Date.MinValue, 0, False)
    End Function

    Public Function VratParagonUID(ByVal loguj As Boolean) As String
        Return VratParagonUID(Date.MinValue, 0, loguj)
    End Function

    ''' <summary>
    ''' Získanie UID dokladu - hľadá sa v uloženom súbore dokladu (NNNN_PD.html alebo NNNN_UF.html).
    ''' </summary>
    ''' <param name="datum">Dátum dokladu</param>
    ''' <param name="cislo">Číslo dokladu</param>
    ''' <returns>Reťazec požadovanej hodnoty.</returns>
    Public Function VratParagonUID(ByVal datum As Date, ByVal cislo As Integer) As String
        Return VratParagonUID(datum, cislo, False)
    End Function

    ''' <summary>
    ''' The date and number resolve in stages. A Date.MinValue date falls back to
    ''' Paragon.ParagonDatum, and a zero number falls back to Paragon.ParagonCislo. If both are
    ''' still empty, today's date and Paragon_Cislo are used. The debugPrint lambda writes to the
    ''' debug output only when pLoguj is true.
    ''' </summary>
    Public Function VratParagonUID(ByVal pDatum As Date, ByVal pCislo As Integer, ByVal pLoguj As Boolean) As String
        Dim debugPrint = Sub(pText As String)
                             If pLoguj Then Debug.Print(pText)
                         End Sub

        Dim rootDir As String = Me.CestaHDD
        Dim datum As Date
        Dim cislo As Integer

        debugPrint("VratParagonUID()")
        datum = If(pDatum <> Date.MinValue, pDatum, Me.Paragon.ParagonDatum)
        cislo = If(pCislo <> 0, pCislo, Me.Paragon.ParagonCislo)

        debugPrint($"CestaHDD={Me.CestaHDD}")
        debugPrint($"Paragon.ParagonDatum={Me.Paragon?.ParagonDatum}")
        debugPrint($"Paragon.ParagonCislo={Me.Paragon?.ParagonCislo}")
        If datum = Date.MinValue AndAlso cislo = 0 Then
            debugPrint($"datum = Date.MinValue AndAlso cisloDokladu = 0={datum = Date.MinValue AndAlso cislo = 0}")
            datum = Today
            cislo = Me.Paragon_Cislo
        End If
        debugPrint($"datum={datum}")
        debugPrint($"cisloDokladu={cislo}")
        ' Whatever number was chosen above, the file name is built from Me.Paragon_Cislo. Only the
        ' resolved date therefore selects which day folder is searched.
        If cislo <> Me.Paragon_Cislo Then cislo = Me.Paragon_Cislo
        debugPrint($"Paragon_Cislo={Me.Paragon_Cislo}")

        ' The folder is built as year\MM\dd and the name as a four-digit number. This mirrors the
        ' receipt and invoice-payment paths used by UlozDokladNaDisk.
        Dim dir As String = Path.Combine(rootDir, "Printer", datum.Year.ToString, datum.Month.ToString("D2"), datum.Day.ToString("D2"))
        Dim nazov1 As String = $"{cislo.ToString("D4")}_PD.html"
        Dim nazov2 As String = $"{cislo.ToString("D4")}_UF.html"
        Dim cesta1 As String = Path.Combine(dir, nazov1)
        Dim cesta2 As String = Path.Combine(dir, nazov2)
        debugPrint($"dir={dir}")
        debugPrint($"nazov1={nazov1}")
        debugPrint($"nazov2={nazov2}")
        debugPrint($"cesta1={cesta1}")
        debugPrint($"cesta2={cesta2}")
        ' A receipt file (_PD) is preferred. The invoice-payment file (_UF) is used only when no
        ' receipt file exists, and if neither exists the function returns an empty string.
        Dim cesta = If(File.Exists(cesta1), cesta1, cesta2)
        debugPrint($"cesta={cesta}")

        If File.Exists(cesta) Then
            debugPrint("File.Exists(cesta)=true")
            Try

                Dim htmlText As String = File.ReadAllText(cesta)

                ' This second read opens the file with FileShare.ReadWrite and decodes it as
                ' UTF-8, matching how the receipts are written. Its result replaces the text read
                ' above.
                Using fs = New FileStream(cesta, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Using sr = New StreamReader(fs, System.Text.Encoding.UTF8)
                        htmlText = sr.ReadToEnd()
                    End Using
                End Using

                debugPrint($"htmlText={htmlText}")

                ' Only the first "UID:" occurrence is used. The captured value stops at the first
                ' character that is not an upper-case letter, digit or hyphen, so
                ' "UID:AB12-CD34<br>" yields "AB12-CD34".
                Dim regex = New Regex("UID:([A-Z0-9\-]+)")
                Dim match = regex.Match(htmlText)
                debugPrint($"match.Success={match.Success}")
                If match.Success Then
                    Dim uid As String = match.Groups(1).Value
                    debugPrint($"uid={uid}")
                    Return uid
                End If

            Catch ex As Exception
                debugPrint($"error={ex.Message}{ex.StackTrace}")
                Return String.Empty
            End Try
        Else
            debugPrint("File.Exists(cesta)=false")
        End If

        debugPrint("Return String.Empty")
        Return String.Empty
    End Function

    Public Sub New(ByVal pCestaHDD As String, ByVal pCestaPrintDefinitions As String, ByVal pPort As Integer, ByVal pLCDPort As Integer, ByVal pDKP As String, ByVal pHeslo As String, ByVal pTimeOut As Integer, ByVal pVypnutVarovanieInternet As Boolean, ByVal pRestServer As String, ByVal pRestPort As Integer)
        ' This overload leaves QR-code payments disabled and turns off detailed logging.
        Me.New(pCestaHDD, pCestaPrintDefinitions, pPort, pLCDPort, pDKP, pHeslo, pTimeOut, pVypnutVarovanieInternet, pRestServer, pRestPort, Nothing, False)
    End Sub

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="pCestaHDD">Lokálny adresár na disku.</param>
    ''' <param name="pCestaPrintDefinitions">Cesta k definíciám tlačových šablón (TaxisDrvAPI)</param>
    ''' <param name="pPort">Sériový port CHDÚ (hodnota začínajúca 99 znamená port cez RDP)</param>
    ''' <param name="pLCDPort">Sériový port zákazníckeho displeja</param>
    ''' <param name="pDKP">Kód pokladnice (DKP)</param>
    ''' <param name="pHeslo">Heslo</param>
    ''' <param name="pTimeOut">Timeout v milisekundách, menšia hodnota ako 2000 sa nahradí hodnotou 2000.</param>
    ''' <param name="pVypnutVarovanieInternet">Príznak, či sa má vypnúť varovanie týkajúce sa internetu</param>
    ''' <param name="pRestServer">Server REST API</param>
    ''' <param name="pRestPort">Port REST API</param>
    ''' <param name="pKverkom">Nastavenia platieb QR kódom</param>
    ''' <param name="pDetailneLogovanie">Logovať okrem chýb aj informácie</param>
    ''' <exception cref="System.Exception">
    ''' <c>pCestaHDD</c> je <c>Nothing</c>
    ''' <c>pDKP</c> je <c>Nothing</c>
    ''' </exception>
    ''' <remarks></remarks>
    Public Sub New(ByVal pCestaHDD As String, ByVal pCestaPrintDefinitions As String, ByVal pPort As Integer, ByVal pLCDPort As Integer, ByVal pDKP As String, ByVal pHeslo As String, ByVal pTimeOut As Integer, ByVal pVypnutVarovanieInternet As Boolean, ByVal pRestServer As String, ByVal pRestPort As Integer, pKverkom As Kverkom, ByVal pDetailneLogovanie As Boolean)
        ' The defaults here are set before the argument checks, so they are already assigned if
        ' one of the exceptions below is thrown.
        Me.Uspora = New UspornyRezim
        Me.DPH_ZHora = True
        Me._ProtokolVyzadovanyVersion = New Version(constProtokolVyzadovany)
        Me._paragon_Design = 3
        Me._LCDPocetZnakov = 20

        If String.IsNullOrEmpty(pCestaHDD) Then Throw New Exception("Cesta HDD nie je zadaná!")
        If String.IsNullOrEmpty(pDKP) Then Throw New Exception("DKP nie je zadané!")

        Me._CestaHDD = Ostatne.AddBs(pCestaHDD)
        Me._CestaPrintDefinitions = pCestaPrintDefinitions
        ' A port number of at least three digits that starts with 99 marks an RDP connection. For
        ' example, 993 becomes COM3 with RDP set, while 99 alone stays COM99. Port 0 becomes
        ' "COM0", which Inicializacia treats as automatic port detection.
        If pPort.ToString.Length >= 3 AndAlso pPort.ToString.StartsWith("99") Then
            pPort = Convert.ToInt32(pPort.ToString.Substring(2))
            Me._RDP = True
        End If
        Me._ComPort = String.Format("COM{0}", pPort)
        Me._LCDComPort = String.Format("COM{0}", pLCDPort)
        Me._DKP = pDKP
        Me._Heslo = pHeslo
        ' Any timeout below 2000 ms is raised to 2000, so 1500 becomes 2000.
        Me.TimeOut = If(pTimeOut >= 2000, pTimeOut, 2000)
        Me._VypnutVarovanieInternet = pVypnutVarovanieInternet
        Me.LogovatOkremErrorovAjInformacie = pDetailneLogovanie

        ' A REST URL is built only when both a server name and a positive port are given. An empty
        ' URL means serial communication.
        If (Not String.IsNullOrEmpty(pRestServer)) AndAlso pRestPort > 0 Then
            Me._RestUrl = $"http://{pRestServer}:{pRestPort}/taxisapi/v1/"
        Else
            Me._RestUrl = String.Empty
        End If

        If pKverkom IsNot Nothing Then
            Me.Kverkom = pKverkom
        Else
            ' Without QR settings, a disabled Kverkom object is stored, so Inicializacia can read
            ' Me.Kverkom.Zapnut without a null check.
            Me.Kverkom = New Kverkom() With {.Zapnut = False}
        End If
    End Sub

    ''' <summary>
    ''' Inicializácia funkčného modulu. Nesmie sa volať viackrát!
    ''' </summary>
    ''' <returns>True / False</returns>
    ''' <remarks></remarks>
    Public Function Inicializacia() As Boolean
        Dim ResultInit As TaxisDrvAPIInitResult = Nothing
        Dim ResultInitChduMode As String
        Dim ExceptionInit As String = String.Empty

        Call LogZapis(String.Format("Inicializácia, verzia: {0} ({1})", Me.VerziaFM, Me.VerziaFMDatum), -1)
        ' OK stays False throughout setup. Every public drawer, display and date method refuses to
        ' act until it is set again.
        Me._OK = False
        Call Splash.Text($"Štart {Me.Nazov}", 0)

        Try
            Call Uspora.Vypnut()
            Call Splash.Text("Vypnutie úsporného režimu počítača", 0)
        Catch ex As Exception
            Debug.Print($"Uspora.Vypnut() - {ex.Message}")
        End Try

        ' Failing to construct either the client or its settings shows a message and ends
        ' initialization with False.
        Try
            Me.Client = New TaxisDrvAPI.TaxisDrvAPI
            Me.Config = New TaxisDrvAPI.TaxisDrvAPISettings
        Catch ex As Exception
            Call Splash.Schovat()
            Call MBx("Inicializácia neúspešná!", ex.Message, "")
            Me.Client = Nothing
            Me.Config = Nothing
        End Try
        If Me.Client Is Nothing Or Me.Config Is Nothing Then Return False

        Me.Config.DKP = DKP
        Me.Config.FsServiceTimeout = TimeOut
        Me.Config.WatchDogEvent = 0
        Me.Config.KontrolovatHodnotyPlatidiel = False
        ' Automatic connection is enabled for normal use. The port probe in VratComPortPodlaDKP
        ' disables it.
        Me.Config.ChduSettings.AutoConnect = 1

        If Me.RestAPI = False Then
            Me.Config.Heslo = Me.Heslo
            If (String.IsNullOrEmpty(Me.CestaPrintDefinitions) = False) Then Me.Config.PrintTemplatesPath = Me.CestaPrintDefinitions
            ' With no explicit port ("COM0") the driver is left to detect the port itself. An RDP
            ' port gets a "$" prefix in front of the COM name.
            If Me.ComPort <> "COM0" Then
                Me.Config.ChduSettings.PortName = If(RDP, "$", String.Empty) & Me.ComPort
                ResultInitChduMode = $"port {Me.ComPort}" & If(RDP, " (RDP)", String.Empty)
            Else
                ResultInitChduMode = "automatická detekcia portu"
            End If
        Else
            Me.Config.ServiceSettings = New TaxisDrvAPI.TaxisDrvAPIRestSvcSettings With {.Url = Me.RestUrl}
            ResultInitChduMode = "REST API"
        End If

        If Me.Kverkom.Zapnut = True Then
            Dim kverkomValidacia = Me.Kverkom.Validuj()
            ' Incomplete QR payment settings raise an exception rather than returning False.
            ' Callers therefore have to handle both kinds of failure.
            If Not kverkomValidacia.Item1 Then
                Throw New Exception($"Nepodarilo sa inicializovať fiškálnu pokladňu - platby QR kódom sú zapnuté ale nie sú nastavené kompletne: {kverkomValidacia.Item2}")
            End If
            Me.Config.KverkomSettings = New TaxisKverkomSettings()
            Me.Config.KverkomSettings.Timeout = Me.Kverkom.TimeoutMiliSekundy
            Me.Config.KverkomSettings.TypOverenia = Me.Kverkom.TypOverenia
            Me.Config.KverkomSettings.Log = Me.Kverkom.LogFullPath
        End If

        Me.Config.TraceFile = IO.Path.Combine(Me.CestaHDD, "trace.log")
        ' Detailed logging raises the driver trace level from 2 to 3 in CestaHDD\trace.log.
        If Me.LogovatOkremErrorovAjInformacie = True Then
            Me.Config.TraceLevel = 3
        Else
            Me.Config.TraceLevel = 2
        End If

        Call Splash.Text($"Pripájanie k CHDÚ, {ResultInitChduMode}", 0)
        Try
            ResultInit = Me.Client.Init(Me.Config)
        Catch ex As Exception
            ExceptionInit = ex.Message
        End Try

        If Not String.IsNullOrEmpty(ExceptionInit) Then
            Call Splash.Schovat()
            Call MBx("Inicializácia neúspešná! (Exception)", ExceptionInit, "")
            Return False
        End If

        ' A non-zero error code aborts initialization. A non-zero warning code only shows a
        ' message, and initialization continues.
        If ResultInit.ErrorCode <> 0 Then
            Call Splash.Schovat()
            Call MBx("Inicializácia s chybou!", $"ErrorCode: {ResultInit.ErrorCode}, Message: {ResultInit.Message}", "")
            Return False
        ElseIf ResultInit.WarningCode <> 0 Then
            Call Splash.Schovat()
            Call MBv("Inicializácia s varovaním!", $"WarningCode: {ResultInit.WarningCode}, Message: {ResultInit.Message}", "")
        End If

        ' OK is set before the printer test, and cleared again if that test fails.
        Me._OK = True
        If Me.TestTlaciarnePredTlacou() = False Then
            Call Splash.Schovat()
            Me._OK = False
            Return False
        End If

        Call Splash.Text("Načítanie informácií z CHDÚ", 0)
        ' Device data is loaded in this order: print width, identification, device info, then
        ' header and footer texts, the drawer setting, the last document and the interim closure.
        Me._SirkaTlace = PocetZnakovNaRiadok()
        Call NacitajIdentifikacneUdaje()
        Call NacitajTaxisInfo()
        Me._ParagonTextHeader = VratParagonTextHeader()
        Me._ParagonTextFooter = VratParagonTextFooter()
        Me._ZasuvkaNeotvaratPriPlatbeKartou = Not VratZasuvkaSaBudeOtvaratPriPlatbeKartou()
        Me._JeMoznyPredaj = True
        Me._UzavierkaPriebeznaPoslednyDoklad = PoslednyDoklad()
        Me._UzavierkaPriebezna = VratUzavierkaPriebezna()
        ' A device protocol older than the required version ends initialization with False. The
        ' message shown differs between the serial and REST connection modes.
        If Me.ProtokolVersion < Me.ProtokolVyzadovanyVersion Then
            Call Splash.Schovat()
            If Me.RestAPI = False Then
                Call MBx($"Vyžaduje sa vyššia verzia komunikačného protokolu (aktuálna: ""{Me.ProtokolVersion}"", vyžadovaná: ""{Me.ProtokolVyzadovanyVersion}"")!{Environment.NewLine}{Environment.NewLine}Pre správne fungovanie je potrebné aktualizovať Kaso TaxIS knižnice. Dostupné na www.dodavatel.example -> Download -> Aktualizácie -> Kaso TaxIS driver", "", "")
            Else
                Call MBx($"Vyžaduje sa vyššia verzia komunikačného protokolu (aktuálna: ""{Me.ProtokolVersion}"", vyžadovaná: ""{Me.ProtokolVyzadovanyVersion}"")!{Environment.NewLine}{Environment.NewLine}Pre správne fungovanie je potrebné aktualizovať Kaso TaxIS REST API server (minimálna verzia: ""{constRasVyzadovany}"") na počítači kde je pripojené CHDÚ! Dostupné na www.dodavatel.example -> Download -> Aktualizácie -> Kaso TaxIS REST API server", "", "")
            End If
            Return False
        End If

        Call DisplayInicializacia()
        Call Splash.Schovat()
        Return True
    End Function

    ''' <summary>
    ''' Vráti číslo COM portu, na ktorom sa podarilo inicializovať pokladnicu so zadaným DKP, inak 0.
    ''' </summary>
    ''' <param name="pDKP">Kód pokladnice</param>
    ''' <param name="pHeslo">Heslo</param>
    ''' <returns>Index portu ako číslo, 0 ked sa nenašiel</returns>
    Public Shared Function VratComPortPodlaDKP(ByVal pDKP As String, ByVal pHeslo As String) As Integer
        Dim Navrat As Integer
        Dim TempClient As TaxisDrvAPI.TaxisDrvAPI
        Dim TempConfig As TaxisDrvAPI.TaxisDrvAPISettings
        Dim ResultInit As TaxisDrvAPIInitResult = Nothing
        Dim ChybaInit As Boolean
        ' Only serial ports found by VratComPorty are probed. With no matching ports the result is
        ' 0.
        Dim Comporty As List(Of String) = VratComPorty()
        Dim ExceptionClientInit As Exception

        Try
            TempClient = New TaxisDrvAPI.TaxisDrvAPI
            TempConfig = New TaxisDrvAPI.TaxisDrvAPISettings
        Catch ex As Exception
            ExceptionClientInit = ex
            TempClient = Nothing
            TempConfig = Nothing
        End Try
        If TempClient Is Nothing Or TempConfig Is Nothing Then Return 0

        TempConfig.DKP = pDKP
        TempConfig.WatchDogEvent = 0
        ' Auto-connect is off so that each Init attempt uses exactly the port placed in PortName.
        TempConfig.ChduSettings.AutoConnect = 0
        TempConfig.Heslo = pHeslo

        ' Each port is initialized and closed again in turn. The first one that answers with error
        ' code 0 wins, and its number is taken from the "COMn" name, so "COM4" gives 4.
        For Each polozka In Comporty
            ChybaInit = False
            TempConfig.ChduSettings.PortName = polozka
            Try
                ResultInit = TempClient.Init(TempConfig)
                TempClient.Close()
            Catch ex As Exception
                ChybaInit = True
            End Try

            If (ResultInit IsNot Nothing AndAlso ResultInit.ErrorCode = 0) Then

                Try
                    Navrat = Convert.ToInt32(TempConfig.ChduSettings.PortName.Replace("COM", String.Empty))
                Catch ex As Exception
                    Navrat = 0
                End Try

                Exit For
            End If
        Next

        Return Navrat
    End Function

    ''' <summary>
    ''' Vráti List COM portov dostupných na systéme
    ''' </summary>
    Private Shared Function VratComPorty() As List(Of String)
        Dim Navrat = New List(Of String)
        Dim qry As ManagementObjectSearcher
        Dim ErrorReading As Boolean

        Try
            ' Serial ports are listed through WMI, keeping only those whose Name contains a fixed
            ' adapter name, compared case-insensitively. The DeviceID, such as "COM4", is what
            ' gets returned.
            qry = New ManagementObjectSearcher("root\cimv2", "SELECT * FROM Win32_SerialPort")
            For Each obj As ManagementObject In qry.Get
                If obj("Name").ToString.ToLower.Contains("Silicon Labs CP210x".ToLower) Then Navrat.Add(obj("DeviceID").ToString)
            Next
        Catch ex As Exception
            ' A WMI failure is absorbed, and the ports collected up to that point are returned.
            ErrorReading = True
        End Try

        Return Navrat
    End Function

    Public Function Destroy() As Boolean
        ' Errors from closing the client are ignored, so OK is always cleared and the display is
        ' always released.
        If Me.Client IsNot Nothing Then
            Try
                Me.Client.Close()
            Catch ex As Exception
            End Try
        End If
        Me._OK = False
        Call DisplayDestroy()
        Return True
    End Function

    Public Function Ping() As Integer
        Return 0
    End Function

    Public Function Reset() As Boolean
        Return True
    End Function
#End Region

#Region "Zásuvka a LCD"
    Public Function ZasuvkaOtvorit(ByVal Zasuvka As Integer) As Boolean
        ' Drawer, display and beep calls are refused with False until Inicializacia has set OK.
        If Not OK Then Return False
        Return Me.OpenDrawer(Zasuvka)
    End Function

    ''' <summary>
    ''' Nastaví text na zákaznícky displej
    ''' </summary>
    ''' <param name="Riadok1">Text 1. riadku</param>
    ''' <param name="Riadok2">Text 2. riadku</param>
    ''' <returns>True / False</returns>
    Public Function LCDText(ByVal Riadok1 As String, ByVal Riadok2 As String) As Boolean
        If OK = False Then Return False
        Return Me.DisplayText(Riadok1, Riadok2)
    End Function

    Public Function LCDTextVymazat() As Boolean
        If Not OK Then Return False
        Return Me.DisplayClear()
    End Function

    ''' <summary>
    ''' Zobrazí na displeji dátum a čas
    ''' </summary>
    ''' <returns>True / False</returns>
    Public Function LCDDatumCas() As Boolean
        If Not OK Then Return False
        ' The date and time are prefixed by two spaces, giving 18 characters, which fits the
        ' 20-character display width set in the constructor. The hh specifier gives a 12-hour
        ' clock.
        Return LCDText(String.Format("  {0:dd.MM.yyyy hh:mm}", Now), "")
    End Function

    ''' <summary>
    ''' Vráti stav systému.
    ''' </summary>
    ''' <returns>Systémový stav.</returns>
    Public Function Stav() As String
        Dim Navrat As String = "DEVELOPER"

        ' When OK is set, the status text is the fixed value "DEVELOPER".
        If Not OK Then Return "Chyba - !OK"
        Return Navrat
    End Function

    Public Function Beep() As Boolean
        If Not OK Then Return False
        Dim Navrat = Me.ImmediatelySound()
        Return Navrat
    End Function
#End Region

#Region "Pre kompatibilitu"
    Public Function DatumCasVrat() As Date
        ' Returning Nothing from a Date function yields the default Date value when the module is
        ' not ready.
        If Not OK Then Return Nothing
        Return Now
    End Function

    ''' <summary>
    ''' Nastaví sa dátum aj čas.
    ''' </summary>
    Public Function DatumCasNastav(ByVal YYYYMMDDHHMMSS As String) As Boolean
        Dim Navrat As Date
        Dim NapatnaRadka As String
        Dim ChybaKonverzie As Boolean = False

        If Me.OK = False Then Return False
        ' Exactly fourteen characters are required. They are split 4, 2, 2, 2, 2, 2 into year,
        ' month, day, hour, minute and second and joined into an ISO-style text, which
        ' Convert.ToDateTime then parses.
        If YYYYMMDDHHMMSS.Length <> 14 Then Return False

        NapatnaRadka = $"{YYYYMMDDHHMMSS.Substring(0, 4)}-{YYYYMMDDHHMMSS.Substring(4, 2)}-{YYYYMMDDHHMMSS.Substring(6, 2)}T{YYYYMMDDHHMMSS.Substring(8, 2)}:{YYYYMMDDHHMMSS.Substring(10, 2)}:{YYYYMMDDHHMMSS.Substring(12, 2)}"
        Try
            Navrat = Convert.ToDateTime(NapatnaRadka)
        Catch ex As Exception
            ChybaKonverzie = True
        End Try

        ' Text that does not parse as a valid date and time ends the call with False, without
        ' changing the device clock.
        If ChybaKonverzie Then Return False

        Return Me.SetDate(Navrat)
    End Function

    Public Function TreningovyRezim(ByVal Zapnut As Boolean) As Boolean
        If Me.OK = False Then Return False
        ' The training flag is stored before the device call and is kept even when BeginTraining
        ' or EndTraining returns False.
        Me.TreningovyRezimZapnuty = Zapnut

        Return If(Zapnut, Me.BeginTraining(), Me.EndTraining()) 'ak neprejde, vráti false
    End Function
#End Region
End Class
End Namespace
