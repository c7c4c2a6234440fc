' Sends each document in a list to the courier's order API, then stores the returned parcel
' number, a label PDF attachment and a sent flag on each document that succeeds. Generovat checks
' the credentials with Validator and walks Zoznam. For each document it builds a Kurier123 payload
' in NaplnData and passes it to PostData, which posts through MakeRequestJSON, requests a label
' for the first returned order number and may print it. The constructor takes the sender id and
' credentials from either the Slovak or the Czech settings, and pouziCzApi also decides which sent
' flag is read and set. SumarnyPrehlad posts the parcel numbers of sent documents and opens the
' returned summary PDF.
Option Compare Text

Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering.Helpers
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json
Imports DevExpress.Pdf
Imports System.Drawing.Printing

Namespace EcoSun.Win.Fenrevel
Public Class Generovanie123kurier
    Public ReadOnly Property UrlOrder As String
        Get
            Return "https://123kurier.jpsoftware.sk/atol-api/order"
        End Get
    End Property
    Public ReadOnly Property UrlCreateTicket As String
        Get
            Return "https://123kurier.jpsoftware.sk/atol-api/order/ticket"
        End Get
    End Property
    Public ReadOnly Property UrlSummary As String
        Get
            Return "https://123kurier.jpsoftware.sk/atol-api/order/summary"
        End Get
    End Property

    ''' <summary>
    ''' The constructor replaces this default with the sender id from settings. SenderType stays 0
    ''' and is sent as sender.type on every order.
    ''' </summary>
    Private AddressSenderId As Integer = 68
    Private SenderType As Integer = 0
    ''' <summary>
    ''' Read from global settings on every access. It only affects the recipient country fallback in
    ''' NaplnData.
    ''' </summary>
    Public ReadOnly Property SlovenskeApiPreCZ As Boolean
        Get
            Return ADE.Nastavenia.GlobalOasis.Kurier123SlovenskeApiPreCZ
        End Get
    End Property
    Private ReadOnly Property ADE As AplikaciaDataEcosun
    Private ReadOnly Property Zoznam As List(Of tDokladVE)
    ''' <summary>
    ''' Created in the constructor. It resolves the own organization and the printing settings,
    ''' while each document commits through its own dok.Uow.
    ''' </summary>
    Private ReadOnly Property Uow As UnitOfWorkEcoSun
    Public Property Chyba As String
    Private Property Reference As String
    Private Property LabelUrl As String
    ''' <summary>
    ''' PostData clears this before each post and shows it as the text of the success row in the
    ''' result list.
    ''' </summary>
    Private Property Message As String
    Private Property Mpsid As String
    Private username As String = "api@123kurier.sk"
    Private password As String = "YOUR_PASSWORD"
    ''' <summary>
    ''' Chosen once at construction. It selects the Czech sender id, credentials and sent flag, and
    ''' changes how cash on delivery is rounded and whether an IBAN is sent.
    ''' </summary>
    Dim pouziCzApi As Boolean
    ''' <summary>
    ''' Loaded from Uow on first read and cached in _VlastnaOrganizacia after that.
    ''' </summary>
    Private Property VlastnaOrganizacia As tOrganizacia
        Get
            If Me._VlastnaOrganizacia Is Nothing Then
                Me._VlastnaOrganizacia = Me.ADE.Nastavenia.VlastnaOrganizaciaFromUnit(Me.Uow)
            End If
            Return Me._VlastnaOrganizacia
        End Get
        Set(ByVal value As tOrganizacia)
            Me._VlastnaOrganizacia = value
        End Set
    End Property
    Dim _VlastnaOrganizacia As tOrganizacia
    ''' <summary>
    ''' Every setting that differs between the Slovak and Czech accounts is resolved here, so later
    ''' calls never look at the country again except through pouziCzApi.
    ''' </summary>
    Public Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun, pZoznam As List(Of tDokladVE), Optional pouziCzApi As Boolean = False)
        Me.ADE = pAplikaciaDataEcoSun
        Me.Zoznam = pZoznam
        Me.Uow = New UnitOfWorkEcoSun(ADE)
        Me.pouziCzApi = pouziCzApi

        Dim s As tNastaveniaOasisGlobal = ADE.Nastavenia.GlobalOasis
        AddressSenderId = If(pouziCzApi, s.Kurier123AddressSenderIdCZ, s.Kurier123AddressSenderId)
        username = If(pouziCzApi, s.Kurier123UsernameCZ, s.Kurier123Username)
        password = If(pouziCzApi, s.Kurier123PasswordCZ, s.Kurier123Password)
    End Sub
    ''' <summary>
    ''' Stops at the first missing value, so a user with neither value set sees only the username
    ''' message. It is called at the start of Generovat.
    ''' </summary>
    Public Function Validator() As Boolean
        If username.IsEmpty Then
            Info.Zakaz("V nastaveniach 123kurier nie je zadané prihlasovacie meno")
            Return False
        End If
        If password.IsEmpty Then
            Info.Zakaz("V nastaveniach 123kurier nie je zadané heslo")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads the Czech or the Slovak sent flag to match the API in use, so a document sent through
    ''' one API is still unsent for the other.
    ''' </summary>
    Private Function JeKurier123Poslane(doklad As tDokladVE) As Boolean
        Return If(pouziCzApi, doklad.Kurier123CzPoslane, doklad.Kurier123Poslane)
    End Function
    Private Sub NastavJeKurier123Poslane(doklad As tDokladVE)
        If pouziCzApi Then
            doklad.Kurier123CzPoslane = True
        Else
            doklad.Kurier123Poslane = True
        End If
    End Sub

    ''' <summary>
    ''' Handles documents one at a time and commits each success on its own, so a failure part way
    ''' leaves earlier documents committed. The result is that of the most recent post attempt, and
    ''' skipped documents leave it unchanged.
    ''' </summary>
    Public Function Generovat() As Boolean
        Dim Vysledok As Boolean
        ' In a Boolean function, Nothing becomes False, so missing credentials return False before
        ' any document is processed.
        If Not Validator() Then Return Nothing
        Dim pocet = 0
        For Each dok As tDokladVE In Zoznam
            pocet += 1
            Info.ListProgress(pocet, 0, Zoznam.Count)
            ' The null-conditional on Organizacia keeps the error row from throwing when the
            ' organization itself is missing.
            If dok.FakturacnaAdresa Is Nothing Or dok.Organizacia Is Nothing Then
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, dok.CisloFa.ToString & ", " & dok.Organizacia?.Nazov, "Na doklade chýba organizácia, alebo fakturačná adresa")
                Info.ListRiadokPridatVysledok("Chyba")
                ' Pumps UI messages so the result list and progress bar repaint during the loop.
                Application.DoEvents()
                Continue For
            End If
            If JeKurier123Poslane(dok) Then
                ' A document already sent is posted again only for Pelvino and only after the
                ' user confirms. Otherwise it is listed as a warning and skipped.
                If ADE.SpolocneAppData.Pelvino And Info.Yn($"Doklad {dok.CisloFa}, {dok.Organizacia.Nazov} už bol odoslaný na 123kurier", "Zopakovať odoslanie?") Then
                Else
                    Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning, dok.CisloFa.ToString & ", " & dok.Organizacia.Nazov, "Doklad už bol odoslaný na 123kurier")
                    Info.ListRiadokPridatVysledok("Oznam")
                    Application.DoEvents()
                    Continue For
                End If
            End If
            ' The payload wraps a single order for this document.
            Dim Json As Kurier123 = New Kurier123()
            NaplnData(Json, dok)
            Vysledok = PostData(Json, dok)
            If Vysledok Then
                ' The sent flag, order expedition and commit happen only after a successful post.
                ' A failed document keeps its flag clear and is offered again on the next run.
                NastavJeKurier123Poslane(dok)
                DataSpolfunEcoSun.NastavExpedovaneNaObjednavky(dok)
                dok.Uow.CommitChanges()
            End If
        Next
        Return Vysledok
    End Function

    ''' <summary>
    ''' With the Miverio flag set, this marks the source order behind each linked order as shipped,
    ''' with application logic switched off, and then clones it into the order's source year.
    ''' </summary>
    Private Sub NastavExpedovaneNaObjednavky(dok As tDokladVE)
        If ADE.SpolocneAppData.Miverio Then
            For Each item As tDokladOPF2FS In dok.Objednavky
                Dim objednavkaVE = item.Objednavka
                If objednavkaVE?.ZdrojDokladOpf IsNot Nothing Then
                    objednavkaVE.ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
                    objednavkaVE.ZdrojDokladOpf.StavOBJ = tDokladOPF.eStavObjednavky.Expedovana
                    objednavkaVE.ZdrojDokladOpf.KlonujDoRoku(False, objednavkaVE.ZdrojRok)
                End If
            Next
        End If
    End Sub

#Region "NaplnData"
    ''' <summary>
    ''' Fills json with one order built from dok and returns the same object, so the caller's
    ''' instance already holds the data.
    ''' </summary>
    Private Function NaplnData(ByVal json As Kurier123, ByVal dok As tDokladVE) As Kurier123
        'Modely podla ktorych plnime data su v api v3, kde su aj opisy plnenia jednotlivych obsahov
        'https://api.123kurier.sk/order/v3/

        Dim Email As String, Phone As String
        ' The tuple carries the email in Item1 and the phone in Item2.
        Dim arg = dok.GetEmailAndPhone
        Phone = arg.Item2
        Email = arg.Item1

        Dim Order = New Order()
        json.orders.Add(Order)
        ' With the Baz flag and an external order number present, that number is the client
        ' reference. Otherwise the invoice number is used.
        Order.clientOrderNumber = If(ADE.SpolocneAppData.Baz And dok.CisloExternejOBJ.IsNotEmpty, dok.CisloExternejOBJ, dok.CisloFa.ToString)
        Dim dd = dok.DatumBalikov
        ' A pickup date in the past is moved to today before it is formatted as day.month.year.
        If dd.Date < Today Then dd = Today
        Order.dateOfCall = dd.ToString("dd.MM.yyyy")
        Order.sender = New Sender()
        Order.sender.id = AddressSenderId
        Order.sender.type = SenderType
        Order.recipient = New Recipient()
        Order.recipient.name = dok.OrganizaciaNazov

        Order.recipient.street = dok.AdresaDorucenia?.Ulica
        ' Spaces are removed from the postal code, so "123 45" is sent as "12345".
        If dok.AdresaDorucenia?.PSC.IsNotEmpty Then Order.recipient.zip = dok.AdresaDorucenia.PSC.Replace(" ", "")
        Order.recipient.city = dok.AdresaDorucenia?.Mesto
        Dim Stat = dok.AdresaDorucenia?.Stat?.Skratka2
        ' Without a two-letter country code, the recipient defaults to SK, or to CZ when the
        ' Slovak API serves CZ and Obvofen is set.
        Order.recipient.country = If(Stat.IsEmpty, If(SlovenskeApiPreCZ AndAlso ADE.SpolocneAppData.Obvofen, "CZ", "SK"), Stat)

        ' The contact person comes first from the document's person. If that is empty, it comes
        ' from the branch's main person, or from the organization's main person when there is no
        ' branch.
        Dim os = dok.Osoba
        If os IsNot Nothing Then Order.recipient.contactPerson = os.CeleMenoBezFunkcie
        Dim prev = dok.AdresaDorucenia?.Prevadzka
        If prev IsNot Nothing Then
            If Order.recipient.contactPerson.IsEmpty Then If prev.HlavnaOsoba IsNot Nothing Then Order.recipient.contactPerson = prev.HlavnaOsoba.CeleMenoBezFunkcie
            ' A named branch replaces the organization name as the recipient name.
            If prev.Nazov.IsNotEmpty Then Order.recipient.name = prev.Nazov
        Else
            If Order.recipient.contactPerson.IsEmpty Then If dok.Organizacia.HlavnaOsoba IsNot Nothing Then Order.recipient.contactPerson = dok.Organizacia.HlavnaOsoba.CeleMenoBezFunkcie
        End If
        ' Only the first of several semicolon-separated numbers is sent, so "0901;0902" becomes
        ' "0901".
        Order.recipient.phone = If(Phone IsNot Nothing, Phone.Split(";"c).FirstOrDefault, Nothing)
        Order.recipient.mail = Email
        Order.note = "Odosielané z ERP EcoSun"

        ' At least one parcel is always sent. Every item gets the same weight value, so three
        ' parcels with weight 2.5 produce three items of 2.5 each.
        Dim pocetBalikov = If(dok.PocetBalikov > 0, dok.PocetBalikov, 1)
        Dim arg2 = dok.GetInsuranceValueAndWeight()
        For i = 1 To pocetBalikov
            Order.items.Add(New Item() With {.weight = arg2.Item2})
        Next

        Order.services = New Services()
        Order.services.sAdvice = True
        Order.services.tAdvice = False
        Order.services.gdd = False
        Order.services.d12 = False
        ' The variable symbol falls back to the external order number when VS is empty or "0".
        Dim varSymbol = If(dok.VS.IsNotEmpty AndAlso dok.VS <> "0", dok.VS, dok.CisloExternejOBJ)
        ' Cash on delivery is filled only for the DOB payment form. Foreign-currency amounts are
        ' rounded to whole units for the Czech cases and sent unrounded otherwise.
        If dok.FormaUhrady = eFormaUhrady.DOB Then
            If dok.CudziaMena Then
                If (pouziCzApi AndAlso ADE.SpolocneAppData.Obvofen) Or Stat = "CZ" Then
                    Order.cashOnDelivery = dok.CmCelkom.Round(0)
                Else
                    Order.cashOnDelivery = dok.CmCelkom
                End If
            Else
                Order.cashOnDelivery = dok.Celkom
                ' For Pelvino, a nonzero transport amount replaces the document total.
                If ADE.SpolocneAppData.Pelvino AndAlso dok.SumaDobierkyPrePrepravu <> 0 Then
                    Order.cashOnDelivery = dok.SumaDobierkyPrePrepravu
                End If
                ' The IBAN is sent only when the setting is on and neither Czech condition
                ' applies, which is the same test that picks rounding above.
                If ADE.Nastavenia.GlobalOasis.Kurier123PosielatIban And Not ((pouziCzApi AndAlso ADE.SpolocneAppData.Obvofen) Or Stat = "CZ") Then
                    Order.cashOnDeliveryIban = dok.VlastnyBU.IBAN
                End If
            End If
            Order.cashOnDeliveryVarSymbol = varSymbol
        End If

        ' With the Baz flag, the variable symbol is sent even without cash on delivery.
        If ADE.SpolocneAppData.Baz Then
            Order.cashOnDeliveryVarSymbol = varSymbol
        End If

        ' Insurance is always disabled and sent with a zero order value.
        Order.insurance = New Insurance() With {.enabled = 0, .orderValue = 0}

        Return json
    End Function

#End Region

    ''' <summary>
    ''' Returns True only when the API returns both an id and an order number. The label and print
    ''' steps run after that, and an exception in them turns the result back to False.
    ''' </summary>
    Public Function PostData(ByVal JsonData As Kurier123, dok As tDokladVE) As Boolean
        PostData = False
        Message = ""
        Try
            Dim Result As String = MakeRequestJSON(JsonData, UrlOrder)
            ' The anonymous instance is a template that gives DeserializeAnonymousType the
            ' expected shape: string arrays named ids and ordernumbers.
            Dim Data = New With {.ids = New String() {}, .ordernumbers = New String() {}}
            Data = JsonConvert.DeserializeAnonymousType(Result, Data)
            Dim path As String = Nothing
            Dim processor As PdfDocumentProcessor = Nothing
            Dim pSettings As PrinterSettings = Nothing
            Dim pdfSettings As PdfPrinterSettings = Nothing
            ' No ids means the API rejected the order. The raw response becomes the error text,
            ' except that an authentication failure is shortened to a message naming the order
            ' URL.
            If Data.ids.Count = 0 Then
                Dim sprava = Result
                If Result.ToLower.Contains("authentication failed") Then sprava = $"Authentication failed (Url: {UrlOrder})"
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, dok.CisloFa.ToString & ", " & dok.Organizacia.Nazov, sprava)
                Info.ListRiadokPridatVysledok("API chyba")
                Return False
            End If
            ' When ids come back but ordernumbers is empty, no row is added and the method returns
            ' False.
            If Data.ordernumbers.Count > 0 Then
                dok.CisloBalika = Data.ordernumbers(0)
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, dok.CisloFa.ToString & ", " & dok.Organizacia.Nazov, Message)
                Info.ListRiadokPridatVysledok("OK")
                PostData = True
            End If

            ' The label is requested for the first order number in ZEBRA format at position 1.
            If PostData Then
                Dim ticketData As New CreateTicketPDF()
                ticketData.orders.Add(dok.CisloBalika)
                ticketData.type = "ZEBRA"
                ticketData.position = 1
                Dim Result2 As String = MakeRequestJSON(ticketData, UrlCreateTicket)
                Dim PDF = New With {.pdf = String.Empty}
                Dim Itemy = JsonConvert.DeserializeAnonymousType(Result2, PDF)
                If Itemy IsNot Nothing AndAlso Itemy.pdf.IsNotEmpty Then
                    ' The label arrives as base64. It is written to the temp folder under the
                    ' parcel number and then attached to the document.
                    Dim pdfByte() As Byte = System.Convert.FromBase64String(Itemy?.pdf)
                    Dim fi As New IO.FileInfo(ADE.Cesty.Temp & dok.CisloBalika & ".pdf")
                    Dim fs As New FileStream(fi.FullName, FileMode.Create)
                    Dim bw As New BinaryWriter(fs)
                    bw.Write(pdfByte, 0, pdfByte.Length)
                    bw.Close()
                    Dim priloha123 = New tPrilohaRocna(dok.Uow)
                    PridajPrilohu.NaplnPrilohuZoSuboru(fi.FullName, "PDF štítok 123 kuriér", fi.CreationTime, False, priloha123, fi, ADE, False, False)
                    If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Kurier123AutomatickyTlacitStitky Then
                        path = Uow.AplikaciaDataEcoSun.Nastavenia.Pocitac.Tlaciaren123
                        If path.IsNotEmpty AndAlso fi IsNot Nothing Then
                            processor = New PdfDocumentProcessor()
                            pSettings = New PrinterSettings() With {
                                            .PrinterName = path,
                                            .Duplex = Duplex.Default,
                                            .PrintFileName = fi.Name
                                        }
                            ' Printing happens only if the configured printer name resolves to a
                            ' valid installed printer. Otherwise the label is only attached.
                            If pSettings.IsValid Then
                                pdfSettings = New PdfPrinterSettings(pSettings)
                                processor.LoadDocument(fi.FullName)
                                processor.Print(pdfSettings)
                            End If
                        End If
                    End If
                    ' The attachment is added whether or not automatic printing ran.
                    dok.Prilohy.Add(priloha123)
                End If
            End If
        Catch ex As Exception
            PostData = False
            GlobalDataError.WriteErrorLog(ex, ADE)
            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, dok.CisloFa.ToString & ", " & dok.Organizacia.Nazov, ex.Message)
            Info.ListRiadokPridatVysledok("Chyba")
        End Try
        Application.DoEvents()
        Return PostData
    End Function

    ''' <summary>
    ''' Posts the object as indented JSON with Basic authentication and returns the response body as
    ''' text. The request and response are written to fixed files in the log folder.
    ''' </summary>
    Private Function MakeRequestJSON(ByVal JsonData As Object, ByVal url As String) As String
        MakeRequestJSON = ""
        Dim ResponseData As Byte()
        Using wc As New WebClient()
            wc.Headers("content-type") = "application/json"
            wc.Headers("Authorization") = "Basic " & Convert.ToBase64String(Text.Encoding.Default.GetBytes(username & ":" & password))
            Dim JSON As String = Newtonsoft.Json.JsonConvert.SerializeObject(JsonData, Formatting.Indented)
            ' Diacritics are stripped before encoding, so names with accents are sent in plain
            ' letters.
            JSON = Retazce.OdstranDiakritiku(JSON)
            Dim RequestData As Byte() = Text.Encoding.Default.GetBytes(JSON)
            Subory.StrToFile(RequestData, IO.Path.Combine(ADE.Cesty.LogDir, "123kurier_API_request.txt"), False)
            Dim Result As String = ""
            Try
                ResponseData = wc.UploadData(url, "post", RequestData)
            Catch ex As WebException
                Dim Result2 = ""
                Using reader As New StreamReader(ex.Response.GetResponseStream)
                    Result = reader.ReadToEnd
                    Dim polia = Result.Replace("exception", "×").Split("×"c)
                    If polia.Count > 1 Then
                        Result2 = polia(1).Replace("{", "").Replace("}", "").Replace("[", "").Replace("]", "").Replace("""", "").TrimStart(":"c)
                    Else
                        Result2 = Result
                    End If
                End Using
                ' A non-empty error text is rethrown, so callers see the API message instead of
                ' the HTTP status.
                If Result2.IsNotEmpty Then
                    Throw New Exception(Result2)
                End If
            End Try
            Subory.StrToFile(ResponseData, IO.Path.Combine(ADE.Cesty.LogDir, "123kurier_API_response.txt"), False)
            MakeRequestJSON = Text.Encoding.Default.GetString(ResponseData)
        End Using
    End Function

    ''' <summary>
    ''' The nested classes are serialized by Json.NET with their property names as the JSON keys, so
    ''' renaming a property changes the request sent to the API.
    ''' </summary>
    Public Class Etiket
        Public Property name As String
        Public Property street As String
        Public Property zip As String
        Public Property city As String
        Public Property country As String
    End Class
    Public Class Sender
        Public Property id As Integer
        Public Property [type] As Integer
        Public Property etiket As Etiket
    End Class
    Public Class Recipient
        Public Property name As String
        Public Property street As String
        Public Property zip As String
        Public Property city As String
        Public Property country As String
        Public Property phone As String
        Public Property contactPerson As String
        Public Property mail As String
    End Class
    ''' <summary>
    ''' Each item stands for one parcel of the order.
    ''' </summary>
    Public Class Item
        Public Property weight As Double
    End Class
    Public Class Insurance
        Public Property enabled As Integer
        Public Property orderValue As Double
    End Class
    Public Class Services
        Public Property gdd As Boolean
        Public Property d12 As Boolean
        Public Property sAdvice As Boolean
        Public Property tAdvice As Boolean
    End Class
    Public Class Order
        Public Property clientOrderNumber As String
        Public Property dateOfCall As String
        Public Property cashOnDelivery As Double
        Public Property cashOnDeliveryVarSymbol As String
        Public Property cashOnDeliveryIban As String
        Public Property note As String
        Public Property sender As Sender
        Public Property recipient As Recipient
        Public Property items As Item()
        Public Property insurance As Insurance
        Public Property services As Services
    End Class

    ''' <summary>
    ''' Root of the order request.
    ''' </summary>
    Public Class Kurier123
        Public Property orders As Order()
    End Class
    ''' <summary>
    ''' Label request: the order numbers, the label format and the start position on the sheet.
    ''' </summary>
    Public Class CreateTicketPDF
        Public Property orders As String()
        Public Property type As String
        Public Property position As Integer
    End Class
    Public Class Summary
        Public Property orders As String()
    End Class

    ''' <summary>
    ''' Collects parcel numbers in invoice-number order, and only from documents with the
    ''' Kurier123Poslane flag and a parcel number. It writes the returned PDF to the temp folder and
    ''' opens it. It returns True once the request completes, whether or not a PDF came back.
    ''' </summary>
    Public Function SumarnyPrehlad() As Boolean
        Dim ret As Boolean
        Dim Sumar As New Summary()
        For Each dok As tDokladVE In Zoznam.OrderBy(Function(x) x.CisloFa)
            If dok.Kurier123Poslane And dok.CisloBalika.IsNotEmpty Then
                Sumar.orders.Add(dok.CisloBalika)
            End If
        Next
        Dim Result As String = MakeRequestJSON(Sumar, UrlSummary)
        Dim PDF = New With {.pdf = String.Empty}
        Dim Itemy = JsonConvert.DeserializeAnonymousType(Result, PDF)
        If Itemy IsNot Nothing AndAlso Itemy.pdf.IsNotEmpty Then
            Dim pdfByte() As Byte = System.Convert.FromBase64String(Itemy?.pdf)
            Dim fi As New IO.FileInfo(ADE.Cesty.Temp & "Sumar123kurier.pdf")
            Dim fs As New FileStream(fi.FullName, FileMode.Create)
            Dim bw As New BinaryWriter(fs)
            bw.Write(pdfByte, 0, pdfByte.Length)
            bw.Close()
            Systemove.Spust(fi.FullName, ProcessWindowStyle.Normal, False, False)
        End If
        ret = True
        Return ret
    End Function

End Class
End Namespace
