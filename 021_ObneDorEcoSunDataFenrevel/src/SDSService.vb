' Creates SDS courier shipments for outgoing documents, fetches and stores their label PDFs, and
' polls their delivery state. The constructor reads the API credentials and sender ID from the
' global settings and builds one unit of work that every query and document change here shares.
' CanExecute is meant to be checked before CreatePackages, which runs CreatePackage for each
' document in turn. Each run posts an order, writes the transaction number and state back onto the
' document, attaches the label and adds a row to the result list. CheckPackagesStatus later
' updates the state of unfinished shipments from tracking data.
Imports DevExpress.Xpo
Imports DevExpress.Pdf
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.CompilerServices
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel.Sds.API
Imports ObneDor.EcoSun.Data.Fenrevel.Sds.API.Models
Imports System.Runtime.InteropServices

Public Class SdsService

    Private ReadOnly ade As AplikaciaDataEcosun
    ''' <summary>
    ''' Shared by the document queries, the holiday lookup and the sender organization; the public
    ''' property below exposes it so callers can reach the changes made to documents.
    ''' </summary>
    Private ReadOnly uow As UnitOfWorkEcoSun
    Private ReadOnly senderId As String
    Private ReadOnly apiClient As SdsApiClient
    Private _nastaveniaFenrevelGlobal As tNastaveniaOasisGlobal

    ''' <summary>
    ''' Read from the settings on first access only, then cached for the lifetime of this service.
    ''' </summary>
    Private ReadOnly Property NastaveniaFenrevelGlobal As tNastaveniaOasisGlobal
        Get
            If _nastaveniaFenrevelGlobal Is Nothing Then _nastaveniaFenrevelGlobal = ade.Nastavenia.GlobalOasis
            Return _nastaveniaFenrevelGlobal
        End Get
    End Property

    Public Sub New(aplikaciaDataEcoSun As AplikaciaDataEcosun)
        ade = aplikaciaDataEcoSun
        uow = New UnitOfWorkEcoSun(ade)
        ' Credentials and sender ID are read once here, so later settings changes do not reach an
        ' existing instance.
        With ade.Nastavenia.GlobalOasis
            senderId = .SdsApiSenderID
            apiClient = New SdsApiClient(.SdsApiUzivatel, .SdsApiHeslo, ade)
        End With

    End Sub

    Public ReadOnly Property UnitOfWorkEcoSun As UnitOfWorkEcoSun
        Get
            Return uow
        End Get
    End Property

    ''' <summary>
    ''' Checks the own organization's billing address and main person, which CreatePackage
    ''' dereferences for sender data, and then the API credentials. The first failing check shows a
    ''' prohibition message and returns False.
    ''' </summary>
    Public Function CanExecute() As Boolean
        Dim vlastnaOrganizacia = uow.VlastnaOrganizacia
        If vlastnaOrganizacia Is Nothing OrElse (vlastnaOrganizacia.FakturacnaAdresa Is Nothing Or vlastnaOrganizacia.HlavnaOsoba Is Nothing) Then
            Info.Zakaz("Musí byť nastavená vlastná organizácia, jej kompletná fakturačná adresa (vrátane štátu) a hlavná osoba s kontaktnými údajmi")
            Return False
        End If

        If Not apiClient.CanExecute Then
            Info.Zakaz("V nastaveniach SDS nie je zadané API užívateľ alebo API heslo.")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes the label bytes to a temp file named after the transaction number, for example
    ''' 123456.pdf. FileMode.Create overwrites an older file with that name. The label is optionally
    ''' printed and then attached to the document.
    ''' </summary>
    Private Sub SaveLabels(document As tDokladVE, transactionNum As ULong, pdfData As Byte())
        Dim pdfPath = IO.Path.Combine(ade.Cesty.Temp, $"{transactionNum}.pdf")
        Dim printerName As String = Nothing
        Dim processor As PdfDocumentProcessor = Nothing
        Dim ps As PrinterSettings = Nothing
        Dim pdfpsetting As PdfPrinterSettings = Nothing

        ' The BinaryWriter is disposed before printing so the bytes are flushed to disk; printing
        ' then loads the file by name rather than reading the stream.
        Using fs As New FileStream(pdfPath, FileMode.Create)
            Using writer As New BinaryWriter(fs)
                writer.Write(pdfData)
            End Using

            ' Printing needs both the global auto-print setting and an SDS printer set for this
            ' computer. Invalid printer settings skip printing, and an exception while printing
            ' does not stop the attachment from being created.
            If uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SDSAutomatickyTlacitStitky Then
                printerName = uow.AplikaciaDataEcoSun.Nastavenia.Pocitac.TlaciarenSDS
                If ExtensionsString.IsNotEmpty(printerName) AndAlso fs IsNot Nothing Then
                    processor = New PdfDocumentProcessor
                    ps = New PrinterSettings With {.PrinterName = printerName, .Duplex = Duplex.Default, .PrintFileName = fs.Name}
                    If ps.IsValid Then
                        pdfpsetting = New PdfPrinterSettings(ps)
                        Try
                            processor.LoadDocument(fs.Name)
                            processor.Print(pdfpsetting)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If

        End Using

        ' The attachment is created in the document's own unit of work; the cast requires the
        ' document to be a tDokladFS.
        Dim priloha As New tPrilohaRocna(document.Uow)
        PridajPrilohu.NaplnPrilohuZoSuboru(pdfPath, "PDF štítok SDS kuriér", DateTime.Now(), False, priloha, New IO.FileInfo(pdfPath), ade, False, False)
        DirectCast(document, tDokladFS).Prilohy.Add(priloha)

    End Sub

    ''' <summary>
    ''' Splits the API error text on CRLF and joins the non-empty lines with commas. A leading
    ''' summary line starting with "One" is dropped when more lines follow, so "One or more
    ''' errors\r\nA\r\nB" becomes "A, B".
    ''' </summary>
    Private Shared Function GetErrorMessage(result As DataResult(Of IOrderData)) As String
        Dim errors As String() = result.ErrorMessage.Split(New String() {Chr(13) & Chr(10)}, StringSplitOptions.RemoveEmptyEntries)
        Return String.Join(", ", If(errors.Length > 1 AndAlso errors(0).StartsWith("One"), errors.Skip(1), errors))
    End Function

    ''' <summary>
    ''' Adds one row per document, keyed by variable symbol and customer name, holding either the
    ''' SDS transaction number or the error text, plus an OK or Chyba result.
    ''' </summary>
    Private Shared Sub ReportResultCreatePackage(result As DataResult(Of IOrderData), document As tDokladVE)
        Dim Description = String.Format("{0} {1}", DirectCast(document, tDokladPEVE).VS, document.Organizacia.Nazov)
        Dim success = result.HaveData
        Info.ListRiadokPridat(If(success, ErrorType.Information, ErrorType.Critical), Description, If(success, String.Format("SDS ID: {0}", result.Data.TransactionNum), GetErrorMessage(result)))
        Info.ListRiadokPridatVysledok(If(success, "OK", "Chyba"))
    End Sub

    ''' <summary>
    ''' Awaits each document in sequence, so only one order is in flight at a time, and tries every
    ''' document even after a failure. An empty collection returns True.
    ''' </summary>
    Public Async Function CreatePackages(documents As IReadOnlyCollection(Of tDokladVE)) As Task(Of Boolean)
        Dim allSuccess = True
        For Each document In documents
            Dim isSuccess = Await CreatePackage(document)
            If Not isSuccess Then allSuccess = False
        Next

        Return allSuccess
    End Function

    Public Async Function CheckPackagesStatus(Of T As tDoklad)() As Task(Of (Boolean, IReadOnlyCollection(Of T)))
        Dim success = False
        Dim packages = New List(Of T)
        ' Picks documents that have a transaction number and whose state lies outside the range
        ' Dorucenie to Storno inclusive, a range treated as final.
        For Each pck In (From d In New XPQuery(Of T)(uow)
                         Where d.SdsTransactionNum <> Decimal.Zero And Not (d.SdsStavDoruceniaBalika >= eSdsStavDoruceniaBalika.Dorucenie And d.SdsStavDoruceniaBalika <= eSdsStavDoruceniaBalika.Storno)
                         Select d).ToList()
            ' Success becomes True once any single tracking call returns data; documents whose
            ' call fails keep their old state.
            Dim result = Await apiClient.GetTracking(pck.SdsTransactionNum)
            If result.HaveData Then
                ' The tracking code of the last shipment item becomes the document's state.
                pck.SdsStavDoruceniaBalika = result.Data.ShipmentItems.Last().TrackingCode
                success = True
                ' The returned list holds only documents that have just reached Dorucenie and
                ' still have SdsPoslane False.
                If pck.SdsStavDoruceniaBalika = eSdsStavDoruceniaBalika.Dorucenie AndAlso Not pck.SdsPoslane Then packages.Add(pck)
            End If
        Next

        Return (success, packages)
    End Function

    Private Async Function CreatePackage(document As tDokladVE) As Task(Of Boolean)

        Dim success = True
        ' In Baz mode a non-empty external order number is used; otherwise GetOrderId. Item
        ' numbers and the COD variable symbol follow the same rule.
        Dim customerOrderNumber = If(document.AplikaciaDataEcoSun.SpolocneAppData.Baz AndAlso document.CisloExternejOBJ.IsNotEmpty, document.CisloExternejOBJ, document.GetOrderId)
        Dim customerName = document.GetFullName
        Dim deliveryAddress = document.GetDeliveryAddress
        Dim senderNames = document.GetNameAndOrSurname
        Dim senderContacts = document.GetEmailAndPhone
        ' Item1 is the insurance value and Item2 the weight, as the items below use them.
        Dim packageValue = document.GetInsuranceValueAndWeight
        Dim Items As ShipmentItemData()
        Dim item As ShipmentItemData
        Dim rank = 0

        ' Zero or a negative count means one package. A count of 3 gives items ranked 1, 2 and 3,
        ' each with the same number, weight and value.
        Dim pocetBalikov = If(document.PocetBalikov > 0, document.PocetBalikov, 1)

        While pocetBalikov > 0
            rank += 1
            item = New ShipmentItemData
            item.ItemNum = If(document.AplikaciaDataEcoSun.SpolocneAppData.Baz AndAlso document.CisloExternejOBJ.IsNotEmpty, document.CisloExternejOBJ, document.GetOrderId)
            item.ItemType = "1" 'Balika
            item.Rank = rank
            item.Weight = packageValue.Item2
            item.PackageCode = "BL"
            item.Value = packageValue.Item1
            Items.Add(item)
            pocetBalikov -= 1
        End While

        Dim vlastnaOrganizacia = uow.VlastnaOrganizacia
        ' The sender is the postal address in Baz mode when one exists, otherwise the billing
        ' address.
        Dim sender As tAdresa = If(document.AplikaciaDataEcoSun.SpolocneAppData.Baz AndAlso vlastnaOrganizacia.PostovaAdresa IsNot Nothing, vlastnaOrganizacia.PostovaAdresa, vlastnaOrganizacia.FakturacnaAdresa)
        ' Pickup address fallback: the document's own address, then the global SDS pickup address,
        ' then the sender address.
        Dim shippingAddress = document.VlastnaAdresa
        If shippingAddress Is Nothing Then shippingAddress = NastaveniaFenrevelGlobal?.SdsApiZvozovaAdresa
        If shippingAddress Is Nothing Then shippingAddress = sender
        Dim senderPerson = vlastnaOrganizacia.HlavnaOsoba


        ' Loads the holidays for the date's year, filling them through DoplnSviatky and querying
        ' again if none are stored. It then moves forward a day at a time past holidays, Sundays
        ' (0) and Saturdays (6), so a normal Saturday becomes Monday.
        Dim AddWorkDays = Function(datum As Date) As Date
                              Dim sviatky = (From s In New XPQuery(Of tSviatok)(uow)
                                             Where s.ObdobieRok = datum.Year
                                             Select s.DatumSviatku)?.ToArray()
                              If sviatky?.Count() = 0 Then
                                  DatoveFunkcieEcosun.DoplnSviatky(datum.Year, uow.AplikaciaData)
                                  sviatky = (From s In New XPQuery(Of tSviatok)(uow)
                                             Where s.ObdobieRok = datum.Year
                                             Select s.DatumSviatku)?.ToArray()
                              End If
                              While sviatky?.Any(Function(x) x = datum.Date) OrElse New Integer() {0, 6}.Contains(datum.DayOfWeek)
                                  datum = datum.AddDays(1)
                              End While
                              Return datum
                          End Function
        ' Today stays if it is a working day; the time of day is kept, since only the date part is
        ' compared.
        Dim shippingDate = AddWorkDays(Date.Now())
        ' Sender data comes from the pickup address and the organization's main person; both
        ' address blocks share the same item array.
        Dim shipmentSender = New ShipmentAddressData() With
            {
            .Type = 2,
            .Name = vlastnaOrganizacia.Nazov,
            .Country = shippingAddress.Stat?.Skratka2,
            .City = shippingAddress.Mesto,
            .Street = shippingAddress.UlicaPlusCislo,
            .PostCode = shippingAddress.PSC,
            .HandlingFrom = shippingDate,
            .HandlingTo = shippingDate,
            .ContactFirstname = senderPerson.Meno,
            .ContactSurname = senderPerson.Priezvisko,
            .ContactTel = senderPerson.Telefon?.Cislo,
            .ContactEmail = senderPerson.Mail?.Cislo,
            .ShipmentItems = Items
            }

        ' The delivery window ends on the first working day at least three days after shipping:
        ' Monday gives Thursday, Wednesday gives Saturday and then Monday.
        Dim shipmentReceiver = New ShipmentAddressData() With
            {
            .Type = 4,
            .Name = customerName,
            .Country = deliveryAddress.Item6,
            .City = deliveryAddress.Item4,
            .Street = deliveryAddress.Item2,
            .PostCode = deliveryAddress.Item5,
            .HandlingFrom = shippingDate,
            .HandlingTo = AddWorkDays(shippingDate.AddDays(3)),
            .ContactFirstname = senderNames.Item1,
            .ContactSurname = senderNames.Item2,
            .ContactTel = senderContacts.Item2,
            .ContactEmail = senderContacts.Item1,
            .ShipmentItems = Items
            }

        ' In Baz mode the weight is divided by 1000, so 2500 becomes 2.5. Price and currency use
        ' the foreign-currency total when the document has a currency and CudziaMena is set;
        ' otherwise Celkom in EUR.
        Dim masterOrder = New ShipmentOrderData() With
            {
            .Shipment = New ShipmentData() With
                {
                .SndID = senderId,
                .ShipmentType = 0,
                .CustOrderNum = customerOrderNumber,
                .ShipmentSummary = New ShipmentSummaryData() With
                {
                    .TotalWeight = If(document.AplikaciaDataEcoSun.SpolocneAppData.Baz, document.Hmotnost / 1000, document.Hmotnost),
                    .CurrencyCode = If(document.Mena IsNot Nothing AndAlso document.CudziaMena, document.Mena.KodMeny, "EUR"),
                    .ListPrice = If(document.Mena IsNot Nothing AndAlso document.CudziaMena, document.CmCelkom, document.Celkom)
                    },
                .ShipmentAddresses = {shipmentSender, shipmentReceiver}
                }
            }
        ' Cash on delivery is added only for the DOB payment form, with the same amount and
        ' currency as the summary.
        If document.FormaUhrady = eFormaUhrady.DOB Then
            masterOrder.Services =
                New ServicesData() With {
                    .Cod = New CodData() With {
                    .Value = If(document.Mena IsNot Nothing AndAlso document.CudziaMena, document.CmCelkom, document.Celkom),
                    .Currency = If(document.Mena IsNot Nothing AndAlso document.CudziaMena, document.Mena.KodMeny, "EUR"),
                    .VariableSymbol = If(document.AplikaciaDataEcoSun.SpolocneAppData.Baz AndAlso document.CisloExternejOBJ.IsNotEmpty, document.CisloExternejOBJ, DirectCast(document, tDokladPEVE).VS)
                    }
                    }
        End If

        ' On success the document is marked as sent before the labels are fetched, so a label
        ' failure leaves success True and no attachment. Every outcome is reported through
        ' ReportResultCreatePackage.
        Dim orderResult = Await apiClient.PostOrder(masterOrder)
        If orderResult.HaveData Then
            Dim transactionId = orderResult.Data.TransactionNum
            document.SdsTransactionNum = transactionId
            document.SdsStavDoruceniaBalika = eSdsStavDoruceniaBalika.OdoslaneDoSystemu
            document.SdsPoslane = True
            document.CisloBalika = orderResult.Data.ShipmentNum.ToString()
            Dim labelResult As DataResult(Of Byte()) = Await apiClient.GetLabels(transactionId)
            If labelResult.HaveData Then SaveLabels(document, transactionId, labelResult.Data)
        Else
            success = False
        End If
        ReportResultCreatePackage(orderResult, document)

        Return success
    End Function

End Class
