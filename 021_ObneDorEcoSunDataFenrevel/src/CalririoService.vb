' Wraps a Calririo shipping API client for shipping documents: it posts shipment orders built from
' a document's address, package sizes, price and cash-on-delivery data. It also downloads label
' PDFs, removes orders and refreshes tracking state. After a successful post, CreatePackage fills
' the document's Calririo fields and may call CreateLabel straight away; CreateLabel hands the PDF
' to SaveLabels, which writes it to the temp folder, may print it and attaches it to the document.
' The batch methods select documents by those same fields (package number, "courier;profile" key,
' sent flag), so labels, tracking and removal only act on documents CreatePackage has already
' marked. Each document's outcome is reported as a row through Info.
#Region " Imports "

Imports DevExpress.Pdf
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.Fenrevel.Calririo.API
Imports ObneDor.EcoSun.Data.Fenrevel.Calririo.API.Models
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Drawing.Printing
Imports System.IO

#End Region

Public Class CalririoService
#Region "Fields"
    Private ReadOnly ade As AplikaciaDataEcosun
    ''' <summary>
    ''' Unit of work created once per service instance; CheckCouriers creates its records in it, and
    ''' UnitOfWorkSun exposes it to callers.
    ''' </summary>
    Private ReadOnly uow As UnitOfWorkEcoSun
    Private ReadOnly apiClient As CalririoAPIClient
    ''' <summary>
    ''' Read once at construction from the global settings and sent unchanged with every label
    ''' request.
    ''' </summary>
    Private ReadOnly labelFormat As String

#End Region

    ''' <summary>
    ''' Backing field for the lazily loaded global settings; it is filled on first access and then
    ''' reused for the life of the service.
    ''' </summary>
    Private _nastaveniaFenrevelGlobal As tNastaveniaOasisGlobal
    Private ReadOnly Property NastaveniaFenrevelGlobal As tNastaveniaOasisGlobal
        Get
            If _nastaveniaFenrevelGlobal Is Nothing Then
                _nastaveniaFenrevelGlobal = ade.Nastavenia.GlobalOasis
            End If
            Return _nastaveniaFenrevelGlobal
        End Get
    End Property

#Region "Ctors"
    ''' <summary>
    ''' If(key, ...) falls back to the API key from the settings only when key is Nothing, so an
    ''' empty string passed by the caller is used as is.
    ''' </summary>
    Public Sub New(aplikaciaDataEcoSun As AplikaciaDataEcosun, Optional key As String = Nothing)
        ade = aplikaciaDataEcoSun
        uow = New UnitOfWorkEcoSun(ade)
        labelFormat = ade.Nastavenia.GlobalOasis.CalririoLabelFormat.ToString()
        Dim userOfApi As String = If(key, ade.Nastavenia.GlobalOasis.CalririoAPIKey)
        apiClient = New CalririoAPIClient(userOfApi, ade)
    End Sub
    ''' <summary>
    ''' Always uses the given key and passes useDemo through to the client, without looking at the
    ''' API key setting.
    ''' </summary>
    Public Sub New(aplikaciaDataEcoSun As AplikaciaDataEcosun, key As String, useDemo As Boolean)
        ade = aplikaciaDataEcoSun
        uow = New UnitOfWorkEcoSun(ade)
        labelFormat = ade.Nastavenia.GlobalOasis.CalririoLabelFormat.ToString()
        apiClient = New CalririoAPIClient(key, ade, useDemo)
    End Sub
#End Region

    Public ReadOnly Property UnitOfWorkSun As UnitOfWorkEcoSun
        Get
            Return uow
        End Get
    End Property

#Region "Public methods"

    ''' <summary>
    ''' When the client reports it cannot run, shows a prohibition message through Info and returns
    ''' False, so callers can stop before making any API call.
    ''' </summary>
    Public Function CanExecute() As Boolean
        If Not apiClient.CanExecute Then
            Info.Zakaz("V nastaveniach Calririo nie je zadané API užívateľ alebo API heslo.")
            Return False
        End If
        Return True
    End Function

    Public Function CanExecuteDemo() As Boolean
        Return apiClient.CanExecuteDemo
    End Function

    ''' <summary>
    ''' Parses by enum member name, case-sensitively; Nothing, empty or unmatched strings give
    ''' unknown. Enum.TryParse also accepts a numeric string such as "3" as the underlying value.
    ''' </summary>
    Public Function GetShippingStatusFromString(statusString As String) As ShippingStatus
        Dim status As ShippingStatus
        If [Enum].TryParse(statusString, status) Then
            Return status
        Else
            Return ShippingStatus.unknown
        End If
    End Function
#End Region

#Region "Helpers"

    ''' <summary>
    ''' Writes the label bytes to "&lt;temp&gt;\&lt;transactionNum&gt;.pdf", replacing any earlier
    ''' file of that name, optionally prints it, and then attaches it to the document. Disposing the
    ''' BinaryWriter flushes the bytes before the printer loads the file by name.
    ''' </summary>
    Private Sub SaveLabels(document As tDokladVE, transactionNum As String, courier_id As String, pdfData As Byte())
        Dim labelPath As String = IO.Path.Combine(ade.Cesty.Temp, $"{transactionNum}.pdf")
        Dim nazovTlaciarne As String = Nothing
        Dim pdfDocumentProcessor As PdfDocumentProcessor = Nothing
        Dim printerSettings As PrinterSettings = Nothing
        Dim printerSettingsPdf As PdfPrinterSettings = Nothing
        Using fileStream As New FileStream(labelPath, IO.FileMode.Create)
            Using writer As New BinaryWriter(fileStream)
                writer.Write(pdfData)
            End Using
            ' Printing needs both the auto-print setting and a printer name configured for this
            ' computer. Invalid printer settings skip printing, and print errors are caught and
            ' dropped, so a failed print never blocks the attachment step below.
            If uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CalririoAutomatickyTlacitStitky Then
                nazovTlaciarne = uow.AplikaciaDataEcoSun.Nastavenia.Pocitac.TlaciarenCalririo
                If nazovTlaciarne.IsNotEmpty AndAlso fileStream IsNot Nothing Then
                    pdfDocumentProcessor = New PdfDocumentProcessor
                    printerSettings = New PrinterSettings()
                    With printerSettings
                        .PrinterName = nazovTlaciarne
                        .Duplex = Duplex.Default
                        .PrintFileName = fileStream.Name
                    End With
                    If printerSettings.IsValid Then
                        printerSettingsPdf = New PdfPrinterSettings(printerSettings)
                        Try
                            pdfDocumentProcessor.LoadDocument(fileStream.Name)
                            pdfDocumentProcessor.Print(printerSettingsPdf)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        End Using
        ' Runs after the file is closed, whether or not printing happened.
        PridajDokladuPrilohu(ade, document, transactionNum, courier_id, labelPath)
    End Sub
    ''' <summary>
    ''' Holds the transaction number, courier id and file path of an attachment that could not be
    ''' added because an object was disposed; it is reset to three empty strings after a normal run,
    ''' so a caller can tell whether a retry is pending.
    ''' </summary>
    Public Shared Property PrilohaPreDoklad As (String, String, String)

    ''' <summary>
    ''' Adds the PDF only when the document has no attachment named "&lt;transactionNum&gt;.pdf", so
    ''' downloading the same label twice does not duplicate it. Only ObjectDisposedException is
    ''' caught here; any other exception reaches the caller.
    ''' </summary>
    Public Shared Sub PridajDokladuPrilohu(ADE As AplikaciaDataEcosun, doklad As tDokladVE, transactionNum As String, courier_id As String, pdfFilePath As String)
        Try
            If Not DirectCast(doklad, tDokladFS).Prilohy.Cast(Of tPrilohaRocna).Any(Function(x) x.NazovSuboru = $"{transactionNum}.pdf") Then
                Dim prilohaNovaNp As New tPrilohaRocna(doklad.Uow)
                Call PridajPrilohu.NaplnPrilohuZoSuboru(pdfFilePath, $"PDF štítok {courier_id} kuriér", DateTime.Now, False, prilohaNovaNp, New IO.FileInfo(pdfFilePath), ADE, False, False)
                DirectCast(doklad, tDokladFS).Prilohy.Add(prilohaNovaNp)
            End If
            PrilohaPreDoklad = (String.Empty, String.Empty, String.Empty)
        Catch objectDisposedException As ObjectDisposedException
            PrilohaPreDoklad = (transactionNum, courier_id, pdfFilePath)

        End Try
    End Sub

    ''' <summary>
    ''' Splits the message on CRLF, drops empty lines and joins the rest with ", ". When there is
    ''' more than one line and the first starts with "One", that first line is dropped, e.g. "One or
    ''' more errors\r\nBad zip\r\n" gives "Bad zip".
    ''' </summary>
    Private Shared Function GetErrorMessage(Of T)(result As DataResult(Of T)) As String
        Dim lines = result.ErrorMessage.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Return String.Join(", ", If((lines.Length > 1) AndAlso lines(0).StartsWith("One"), lines.Skip(1), lines))
    End Function

    ''' <summary>
    ''' Adds one row with the document's VS and organization name as caption, then a result row. On
    ''' success the detail is the Calririo ID; on failure the caption gets a log-file hint naming
    ''' the courier and the detail is the joined error message. The CType casts throw
    ''' InvalidCastException for a document that is not a tDokladFenrevelShop.
    ''' </summary>
    Private Shared Sub ReportResultCreatePackage(Of T)(result As DataResult(Of T), transactionNum As String, document As tDokladVE, Optional pouzityKurier As String = "")
        If String.IsNullOrEmpty(pouzityKurier) Then
            pouzityKurier = "použitý kuriér"
        End If
        Dim danyDoklad As String = $"VS: {document.VS}, Org.: {CType(document, tDokladFenrevelShop).Organizacia.Nazov}"
        Dim zadariloSa = result.HaveData
        Dim type = If(zadariloSa, ErrorType.Information, ErrorType.Critical)
        ' The log file name carries today's date formatted as ddMMyyyy.
        Dim strErrCalririo = If(zadariloSa, $"", $" - Calririo alebo {pouzityKurier} vrátil error. Logy: Ecosun/LogFiles/Calririo_API_DATA_FROM__{Today.ToString("ddMMyyyy")}.txt")
        Dim error_ = If(zadariloSa, $"Calririo ID: {transactionNum}", GetErrorMessage(result))
        Info.ListRiadokPridat(type, $"{danyDoklad}{strErrCalririo}", error_)
        Info.ListRiadokPridatVysledok(If(zadariloSa, "OK", "Chyba"))
    End Sub

#End Region

#Region "Packages"

    ''' <summary>
    ''' Posts orders one document at a time, awaiting each in turn; a failure does not stop the loop
    ''' but makes the overall result False. An empty collection returns True.
    ''' </summary>
    Public Async Function CreatePackages(documents As IReadOnlyCollection(Of tDokladVE), courier_id As String, profile As String) As Task(Of Boolean)
        Dim result As Boolean = True
        For Each doc As tDokladVE In documents
            Dim pkgResult = Await CreatePackage(doc, courier_id, profile)
            If Not pkgResult Then
                result = False
            End If
        Next
        Return result
    End Function

#End Region

#Region "Labels"
    ''' <summary>
    ''' Takes only documents that have a package number, the same "courier;profile" key and the sent
    ''' flag; each gets its own label request plus a report row. The value returned is the outcome
    ''' of the last request, or False when no document matches.
    ''' </summary>
    Public Async Function CreateLabels(documents As IReadOnlyCollection(Of tDokladVE), courier_id As String, profile As String) As Task(Of Boolean)

        Dim checkLabelsDownload As Boolean = False
        For Each doc As tDokladVE In documents.Where(Function(x)
                                                          Return Not String.IsNullOrEmpty(x.CisloBalika) AndAlso
                                                              x.CalririoKurier = $"{courier_id};{profile}" AndAlso
                                                              x.CalririoPoslane
                                                      End Function)
            checkLabelsDownload = Await CreateLabel(doc, doc.CisloBalika, courier_id, profile, True)

        Next
        Return checkLabelsDownload
    End Function

    ''' <summary>
    ''' Handles matching documents in blocks of four: each request sends all package numbers of the
    ''' block, so one PDF holds up to four labels, and it is repeated for every document in the
    ''' block so each saves its own copy. With six documents, docs 0–3 each request four numbers and
    ''' docs 4–5 each request two.
    ''' </summary>
    Public Async Function CreateLabelsTogether(documents As IReadOnlyCollection(Of tDokladVE), courier_id As String, profile As String) As Task(Of Boolean)
        Dim checkLabelsDownload As Boolean = False
        Dim docsWithBalik As List(Of tDokladVE) = documents.Where(Function(x)
                                                                      Return Not String.IsNullOrEmpty(x.CisloBalika) AndAlso
                                                                     x.CalririoKurier = $"{courier_id};{profile}" AndAlso
                                                                     x.CalririoPoslane
                                                                  End Function).ToList()

        Dim count = docsWithBalik.Count
        Dim taskCount As Integer = 0
        Do While taskCount <= count
            ' Four fixed slots; slots past the end of the list stay Nothing and are removed by the
            ' filter below.
            Dim cisla As String() = New String(3) {}
            For i As Integer = 0 To 3 Step 1
                If taskCount + i < docsWithBalik.Count Then
                    cisla(i) = docsWithBalik(taskCount + i).CisloBalika
                End If
            Next

            Dim cislaFiltrated = cisla.Where(Function(s) Not String.IsNullOrEmpty(s)).ToArray()

            For i As Integer = 0 To 3 Step 1
                If taskCount + i < docsWithBalik.Count Then
                    checkLabelsDownload = Await CreateLabel(docsWithBalik(taskCount + i), docsWithBalik(taskCount + i).CisloBalika, courier_id, profile, True, cislaFiltrated)

                End If
            Next
            ' The loop runs while taskCount <= count, so when count is a multiple of four (zero
            ' included) the last pass finds an empty block and sends nothing; with count 4 the
            ' passes start at 0 and 4.
            taskCount += 4
        Loop
        Return checkLabelsDownload
    End Function
#End Region

#Region "Api functions"
    ''' <summary>
    ''' Flattens each configuration's profiles into one CalririoCourier per (configuration id,
    ''' profile id, profile title), with the configuration id as Typ. Two configurations with two
    ''' and one profiles give three records. On API failure it returns False with an empty
    ''' collection.
    ''' </summary>
    Public Async Function CheckCouriers() As Task(Of (Boolean, XPCollectionSun))
        Dim couriers As New XPCollectionSun(uow, GetType(CalririoCourier), False)
        Dim check As Boolean = False
        Dim result As DataResult(Of List(Of CalririoConfiguration)) = Await apiClient.GetListOfConfigurations()
        If result.HaveData Then
            For Each profid As (String, String, String) In result.Data.SelectMany(Function(x)
                                                                                      Return x.profiles.Select(Function(p) (x.id, p.id, p.title))
                                                                                  End Function).ToList()
                Dim courRecord As New CalririoCourier(uow)
                With courRecord
                    .Typ = profid.Item1
                    .Profil = profid.Item2
                    .Nazov = profid.Item3
                End With
                couriers.Add(courRecord)
            Next
            check = True
        End If
        Return (check, couriers)

    End Function

    ''' <summary>
    ''' Only sent documents with an order id whose state is still created qualify, and all their
    ''' order ids go out in one API call; when nothing qualifies an empty array is still sent. On
    ''' success their Calririo fields are cleared, with AplikacnaLogikaVypnuta set before the other
    ''' assignments.
    ''' </summary>
    Public Async Function RemoveOrders(documents As IReadOnlyCollection(Of tDokladVE)) As Task(Of Boolean)
        Dim docsWithBalik As IEnumerable(Of tDokladVE) = documents.Where(Function(d)
                                                                             Return d.CalririoPoslane AndAlso
                                                                      Not String.IsNullOrEmpty(d.CalririoOrderId) AndAlso
                                                                      d.CalririoStavDoruceniaBalika = ShippingStatus.created
                                                                         End Function)

        Dim result As DataResult(Of Boolean) = Await apiClient.RemoveOrders(docsWithBalik.Select(Function(x) x.CalririoOrderId).ToArray())
        If result.HaveData Then
            ' The Where is lazy and is evaluated again here; the documents still match because
            ' nothing on them changed since the API call.
            For Each doc In docsWithBalik
                With doc
                    .AplikacnaLogikaVypnuta = True
                    .CalririoOrderId = Nothing
                    .CalririoPoslane = False
                    .CisloBalika = Nothing
                    .CalririoKurier = Nothing
                    .CalririoStavDoruceniaBalika = Nothing
                End With
            Next
            Info.ListRiadokPridat(ErrorType.Information, "Objednávky prepravy boli odstránené", "")
        Else
            Info.ListRiadokPridat(ErrorType.Critical, "Objednávky prepravy neboli odstánené", GetErrorMessage(result))
        End If
        Return result.HaveData
    End Function

    ''' <summary>
    ''' For each sent document with a package number and order id, fetches tracking and stores the
    ''' state through a new unit of work that reloads the document by Oid and commits on its own,
    ''' apart from the shared one. Returns True if at least one lookup succeeded; every document
    ''' gets a report row.
    ''' </summary>
    Public Async Function CheckPackagesStatus(documents As IReadOnlyCollection(Of tDokladVE)) As Task(Of Boolean)
        Dim zadarilo As Boolean = False
        For Each doc In documents.Where(Function(d)
                                            Return Not String.IsNullOrEmpty(d.CisloBalika) AndAlso
                                                d.CalririoPoslane AndAlso
                                                Not String.IsNullOrEmpty(d.CalririoOrderId)
                                        End Function)
            Dim result As DataResult(Of CalririoTrackingData) = Await apiClient.GetTracking(doc.CalririoOrderId)
            If result.HaveData Then
                Using uow = New UnitOfWorkEcoSun(ade)
                    Dim tDokladVE As tDokladVE = uow.GetObjectByKey(Of tDokladVE)(doc.Oid)
                    ' A state string that matches no enum member is stored as unknown.
                    tDokladVE.CalririoStavDoruceniaBalika = GetShippingStatusFromString(result.Data.shipmentTracking.state)
                    uow.CommitChanges()

                    ' For a flagged document, calls option 50 of the Preddavok bridge with the
                    ' reloaded document as ParentObject. Without a window application or that
                    ' bridge it throws, which ends the whole loop after this document's state has
                    ' already been committed.
                    If tDokladVE.VysporiadajPreddavok Then
                        ' vysporiadaj preddavok
                        Dim a_win As AplikaciaWin = TryCast(ade.odkazAplikaciaWin, AplikaciaWin)
                        Dim mostik As MostikWin = Nothing
                        If a_win IsNot Nothing AndAlso MostikyWin.Instance IsNot Nothing AndAlso MostikyWin.Instance.Mostiky.TryGetValue(eAplikaciaTyp.Preddavok, mostik) AndAlso mostik IsNot Nothing Then
                            mostik.VolajVolbu(a_win, 50, New MostikParams() With {.ParentObject = tDokladVE})
                        Else
                            Throw New InvalidOperationException("Nie je dostupný mostík na vysporiadanie preddavku.")
                        End If
                        tDokladVE.VysporiadajPreddavok = False
                    End If
                End Using

                zadarilo = True
            End If
            ReportResultCreatePackage(result, doc.CisloBalika, doc)
        Next
        Return zadarilo

    End Function

    ''' <summary>
    ''' Returns False at once for a document already sent. Otherwise it builds the address,
    ''' packages, price, cash-on-delivery and reference data, posts the order and on success marks
    ''' the document and may download its label.
    ''' </summary>
    Public Async Function CreatePackage(document As tDokladVE, courier_id As String, profile As String) As Task(Of Boolean)
        Dim zadarilo As Boolean = True
        If document.CalririoPoslane Then
            Info.ListRiadokPridat(ErrorType.Critical, $"{document.Cislo} {CType(document, tDokladFenrevelShop).Organizacia.Nazov} už má vytvorenú objednávku", $"Calririo ID: {document.CisloBalika}")
            Return False
        End If
        Dim roundTo2 = Function(cislo As Decimal) Math.Round(cislo, 2)

        Dim meno As String = document.GetFullName
        Dim adr = document.GetDeliveryAddress
        Dim comp = document.GetNameAndOrSurname
        Dim kontakty = document.GetEmailAndPhone
        Dim datumVypravenia = document.GetShippingDate(document.DatumBalikov)
        ' A zero or negative package count is treated as one package.
        Dim pocetBalikov As Integer = If(document.PocetBalikov > 0, document.PocetBalikov, 1)
        Dim zostupne = document.GetInsuranceValueAndWeight ' Item1 = Value ; Item2 = Weight of ALL packages

        ' Turns a ";"-separated text into one decimal per package. An empty weight list repeats
        ' the total weight for every package, and any other empty list gives zeros. With three
        ' packages, empty weights and a total of 12, the result is [12, 12, 12]. CDec follows the
        ' current culture, and a count mismatch throws with the marker prefix before the message.
        Dim convertListToJSON = Function(param As String, mnozne As String, coho As String) As List(Of Decimal)
                                    Dim zoznam As List(Of Decimal)
                                    If param.IsEmpty() AndAlso coho = "hmotností" Then
                                        zoznam = Enumerable.Repeat(zostupne.Item2, pocetBalikov).ToList()
                                    ElseIf param.IsNotEmpty() Then
                                        Dim converted As String() = param.Split(";"c)
                                        zoznam = converted.Select(Function(f) CDec(f.Trim)).ToList()
                                    Else
                                        zoznam = Enumerable.Repeat(0D, pocetBalikov).ToList()
                                    End If
                                    If zoznam.Count <> pocetBalikov Then
                                        Dim sprava As String = $"Počet balíkov nesedí so zadaným počtom {coho} - pre každý balík je potrebné nastaviť hmotnosť. Pre Pri viac balíkoch oddeľte {mnozne} bodkočiarkou."
                                        sprava &= "V prípade prednastavených parametrov v Calririoe, upravte nastavenia v OASIS -> Calririo -> Prednastavené hodnoty"
                                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & sprava)
                                    End If
                                    Return zoznam
                                End Function

        Dim hmotnostiBalikov As List(Of Decimal) = convertListToJSON.Invoke(document.HmotnostiBalikov, "hmotnosti", "hmotností")
        Dim sirkyBalikov As List(Of Decimal) = convertListToJSON.Invoke(document.SirkyBalikov, "šírky", "šírok")
        Dim vyskyBalikov As List(Of Decimal) = convertListToJSON.Invoke(document.VyskyBalikov, "výšky", "výšok")
        Dim dlzkyBalikov As List(Of Decimal) = convertListToJSON.Invoke(document.DlzkyBalikov, "dĺžky", "dĺžok")

        Dim packages() As Package = Nothing

        ' Parcel shop id from the document, replaced by the first linked order's ParcelID when
        ' that is not empty.
        Dim VydajneMiesto As String = document.PacketaVydajneMiesto
        If DirectCast(document, tDokladFS).Objednavky.Count > 0 Then
            Dim dokOBJ As OrderDocument = DirectCast(DirectCast(document, tDokladFS).Objednavky(0), tDokladOPF2FS).Objednavka
            If dokOBJ.ParcelID.IsNotEmpty Then VydajneMiesto = dokOBJ.ParcelID
        End If
        Dim PrednastavenieObalu As String = NastaveniaFenrevelGlobal.CalririoPrednastavenyObal

        ' For Daldavan the futar courier always gets "carton", whatever the setting says.
        If document.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Daldavan AndAlso String.Equals(courier_id, "futar", StringComparison.OrdinalIgnoreCase) Then
            PrednastavenieObalu = "carton"

        ElseIf String.IsNullOrEmpty(PrednastavenieObalu) OrElse document.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz AndAlso courier_id = "toptrans" Then
            PrednastavenieObalu = Nothing
        End If

        For i = 0 To pocetBalikov - 1 Step 1
            ' Zero values become Nothing so the field is left out of the package; only the weight
            ' is rounded to two decimals.
            Dim Vaha As Double? = If(hmotnostiBalikov(i) = 0, Nothing, CType(roundTo2(hmotnostiBalikov(i)), Double?))
            Dim Sirka As Double? = If(sirkyBalikov(i) = 0, Nothing, CType(sirkyBalikov(i), Double?))
            Dim Vyska As Double? = If(vyskyBalikov(i) = 0, Nothing, CType(vyskyBalikov(i), Double?))
            Dim Dlzka As Double? = If(dlzkyBalikov(i) = 0, Nothing, CType(dlzkyBalikov(i), Double?))

            Dim balik As New Package With {
                .Weight = Vaha,
                .Cover = PrednastavenieObalu,
                .Width = Sirka,
                .Height = Vyska,
                .Length = Dlzka
            }
            packages.Add(balik)
            pocetBalikov -= 1
        Next

        Dim companyName As String = adr.Item1
        ' For these DPD codes (exact, case-sensitive match), a company name longer than 35
        ' characters is replaced by the organization's short name cut to 35, or else cut to 35
        ' itself.
        Dim releventCourierSHRT = New String() {"dpd", "dpdat", "dpdcz", "dpdpl"}

        If releventCourierSHRT.Contains(courier_id) Then
            If companyName.Length > 35 Then
                If CType(document, tDokladFenrevelShop).Organizacia.SkratenyNazov.IsNotEmpty Then
                    companyName = Left(CType(document, tDokladFenrevelShop).Organizacia.SkratenyNazov, 35)
                Else
                    companyName = Left(companyName, 35)
                End If
            End If
        End If

        Dim Adresa As New RecipientAddress With {
            .RecipientName = meno,
            .CompanyName = companyName,
            .Street = $"{adr.Item2}" + $" {adr.Item3}",
            .ZipCode = adr.Item5,
            .City = adr.Item4,
            .CountryCode = adr.Item6,
            .Email = kontakty.Item1,
            .Phone = kontakty.Item2,
            .ParcelShopId = VydajneMiesto
        }

        ' Price and currency follow CudziaMena: the foreign total and currency code when set,
        ' otherwise the base total and "EUR"; "EUR" is also used when no currency object exists.
        ' The shipping date is formatted without a time-zone offset.
        Dim zasielka As New Shipment With {
            .TotalPrice = CType(roundTo2(If(CType(document, tDokladFenrevelShop).CudziaMena, document.CmCelkom, document.Celkom)), Double?),
            .Currency = If(CType(document, tDokladFenrevelShop).Mena IsNot Nothing AndAlso CType(document, tDokladFenrevelShop).CudziaMena, CType(document, tDokladFenrevelShop).Mena.KodMeny, "EUR"),
            .ShippingDate = datumVypravenia.ToString("yyyy-MM-ddTHH:mm:ss")
        }

        Dim notifikacie As New Notifications With {
            .Email = NastaveniaFenrevelGlobal.CalririoNotifikaciaEmail,
            .Phone = NastaveniaFenrevelGlobal.CalririoNotifikaciaTelefon,
            .Sms = NastaveniaFenrevelGlobal.CalririoNotifikaciaSMS
        }
        ' Value stays 0 for every payment form other than DOB.
        Dim dobierka As New CodPrice With {
            .Value = 0.0,
            .Currency = If(CType(document, tDokladFenrevelShop).Mena IsNot Nothing AndAlso CType(document, tDokladFenrevelShop).CudziaMena, CType(document, tDokladFenrevelShop).Mena.KodMeny, "EUR"),
            .VariableSymbol = document.VS
        }
        ' For DOB, cash on delivery is the total minus deposits paid on linked orders flagged PF,
        ' in the matching currency. A total of 120 with one PF order paid 20 gives 100.
        If document.FormaUhrady = eFormaUhrady.DOB Then
            dobierka.Value = CType(roundTo2(If(CType(document, tDokladFenrevelShop).CudziaMena, document.CmCelkom, document.Celkom)), Double?)
            If DirectCast(document, tDokladFS).Objednavky.Count > 0 Then
                Dim uhradaZaloh, cmUhradaZaloh As Decimal
                For Each objDoklFS As tDokladOPF2FS In DirectCast(document, tDokladFS).Objednavky
                    If objDoklFS.Objednavka.PF Then
                        uhradaZaloh += objDoklFS.Objednavka.Saldo.Uhrada
                        cmUhradaZaloh += objDoklFS.Objednavka.Saldo.CmUhrada
                    End If
                Next
                dobierka.Value = CType(roundTo2(If(CType(document, tDokladFenrevelShop).CudziaMena, document.CmCelkom - cmUhradaZaloh, document.Celkom - uhradaZaloh)), Double?)
            End If
        End If

        Dim externalReference As String

        ' External reference priority for Kaktus: the external order number, then the invoice
        ' number, then the order id. Pelvino always uses the document number.
        If document.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then
            If Not String.IsNullOrEmpty(document.CisloExternejOBJ) Then
                externalReference = document.CisloExternejOBJ
            ElseIf DirectCast(document, tDokladFS).CisloFa <> Nothing Then
                externalReference = DirectCast(document, tDokladFS).CisloFa.ToString()
            Else
                externalReference = document.GetOrderId
            End If
        ElseIf document.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelvino Then
            externalReference = DirectCast(document, tDokladFS).Cislo.ToString()
        Else
            externalReference = If(document.CisloExternejOBJ.IsNotEmpty, document.CisloExternejOBJ, document.GetOrderId)
        End If


        ' ReferenceNumber takes the reference chosen above, while ExternalReference defaults to
        ' the order id.
        Dim shipmentData As New CalririoShipmentData With {
            .ReferenceNumber = externalReference,
            .ExternalReference = document.GetOrderId(),
            .RecipientAddress = Adresa,
            .Shipment = zasielka,
            .Packages = packages,
            .Notifications = notifikacie,
            .CodPrice = dobierka
        }

        ' For Daldavan the first linked order's number replaces the order id as
        ' ExternalReference.
        If document.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Daldavan Then
            If DirectCast(document, tDokladFS).Objednavky.Count > 0 Then
                shipmentData.ExternalReference = DirectCast(DirectCast(document, tDokladFS).Objednavky(0), tDokladOPF2FS).Objednavka.CisloOBJ.ToString
            End If
        End If

        Dim postOrderResult As DataResult(Of CalririoOrdersApiResponse) = Await apiClient.PostOrder(courier_id, profile, shipmentData)

        Dim transactionNum As String = String.Empty
        Dim listBalikov As New List(Of String)

        If postOrderResult.HaveData Then
            ' The first shipping number of the first uploaded item becomes the package number, and
            ' all non-blank numbers across uploaded items are stored ";"-joined in CislaBalikov.
            transactionNum = postOrderResult.Data.uploaded?.Select(Function(x) x.shippingNumbers.FirstOrDefault()).FirstOrDefault()
            document.CisloBalika = transactionNum
            listBalikov.AddRange(postOrderResult.Data.uploaded?.SelectMany(Function(x) x.shippingNumbers)?.Where(Function(s) Not String.IsNullOrWhiteSpace(s))?.ToList())
            document.CislaBalikov = String.Join(";", listBalikov)
            ' This "courier;profile" key is what CreateLabels and CreateLabelsTogether compare
            ' against.
            document.CalririoKurier = $"{courier_id};{profile}"
            document.CalririoPoslane = True
            document.CalririoStavDoruceniaBalika = ShippingStatus.created
            document.CalririoOrderId = postOrderResult.Data.uploaded?.Select(Function(x) x.Id).FirstOrDefault()

            Dim appDataEcoSun As AplikaciaDataEcosun = uow.AplikaciaDataEcoSun
            ' Labels are downloaded here unless Prineren and the one-page label setting are
            ' both on.
            Dim downloadLabelsAutomatically = Not appDataEcoSun.SpolocneAppData.Prineren OrElse Not appDataEcoSun.Nastavenia.GlobalOasis.CalririoTlacitStitkyNaJednuStranu
            If transactionNum.IsNotEmpty() AndAlso downloadLabelsAutomatically Then
                ' The label request here adds no report row of its own; the row added below covers
                ' the document.
                Await CreateLabel(document, transactionNum, courier_id, profile, Nothing)
            End If

        Else
            zadarilo = False
        End If
        ' Passing the courier id lets a failure message name the courier instead of the generic
        ' wording.
        ReportResultCreatePackage(postOrderResult, transactionNum, document, pouzityKurier:=courier_id)
        Return zadarilo
    End Function

    ''' <summary>
    ''' Requests labels for the given numbers, or only transactionNum when none are given, at
    ''' position 1. On success the PDF is saved and attached under transactionNum, so in the block
    ''' mode each document keeps the whole multi-label file under its own number.
    ''' </summary>
    Private Async Function CreateLabel(document As tDokladVE, transactionNum As String, courier_id As String, profile As String,
                                       Optional CreateDescription As Boolean = False, Optional cisla As String() = Nothing) As Task(Of Boolean)

        Dim cislaBalikov As String() =
            If(cisla Is Nothing, New String() {transactionNum}, cisla)

        Dim labelData As New CalririoLabelsData With {
            .Format = labelFormat,
            .Position = 1,
            .ShippingNumbers = cislaBalikov
        }

        Dim dataResult As DataResult(Of Byte()) = Await apiClient.PostLabels(courier_id, profile, labelData)

        Dim zadarilo As Boolean
        If dataResult.HaveData Then
            SaveLabels(document, transactionNum, courier_id, dataResult.Data)
            zadarilo = True
        Else
            zadarilo = False
        End If

        If CreateDescription Then ReportResultCreatePackage(dataResult, transactionNum, document)

        Return zadarilo
    End Function

#End Region

End Class
