' Helpers for the delivery tracking of sent electronic invoices: checking gateway identifiers and
' URLs, rebuilding the sending context from logged calls, validating gateway status replies and
' UBL message-level-status (MLS) receipts, and deriving the stored delivery state. ZiskajKontext
' recovers a context from the last accepted send, and DajUrlKontroly and DajUrlPotvrdeni build
' check URLs from it. OverOdpoved, OverMlsOdpoved, NacitajMlsXml and OverObsahMls return an error
' text (or throw XmlException) instead of trusting a reply. DajStavPoKontrole and DajStavDorucenia
' map verified codes to states. DajPrehlad replays the logged events in order to report the latest
' verified status and the latest check.
Imports System.Runtime.Caching
Imports ObneDor.Fw.Base
Imports System.Xml

''' <summary>Pomocné funkcie pre text stavov zo spracovania elektronických faktúr.</summary>
Public NotInheritable Class EfakturaStavSpracovania
    ''' <summary>Identifikátor typu dokumentu pre UBL odpoveď, ktorou prijímateľ potvrdí doručenie.</summary>
    Private Const MlsDocumentType As String = "urn:oasis:names:specification:ubl:schema:xsd:ApplicationResponse-2::ApplicationResponse##urn:peppol:edec:mls:1.0::2.1"
    ''' <summary>
    ''' Last sequence value issued. It is shared by every caller in the process and changed only
    ''' through Interlocked, so concurrent callers never get the same value.
    ''' </summary>
    Private Shared poslednePoradieKontroly As Long

    ''' <summary>Vráti strojovo porovnateľné monotónne poradie kontroly.</summary>
    Public Shared Function DajPoradieKontroly() As Long
        ' Lock-free loop: retries until no other thread has replaced the stored value between the
        ' read and the compare-exchange.
        Do
            Dim posledne = Threading.Interlocked.Read(poslednePoradieKontroly)
            ' Uses the current UTC ticks unless the clock has not moved past the last value. For
            ' example, last=1000 and now=990 gives 1001, so the result is strictly increasing even
            ' if the clock stalls or goes back.
            Dim aktualne = Math.Max(DateTime.UtcNow.Ticks, posledne + 1)
            If Threading.Interlocked.CompareExchange(poslednePoradieKontroly, aktualne, posledne) = posledne Then Return aktualne
        Loop
    End Function

    ''' <summary>Vráti zrozumiteľný názov poštárskeho stavu.</summary>
    Public Shared Function NazovStavu(stav As String) As String
        ' In VB a Nothing string compares equal to "", so both land in the first case.
        Select Case stav
            Case Nothing, ""
                Return "Stav u poštára zatiaľ neoverený"
            Case "RECEIVED_BY_GATEWAY" : Return "Prijatá bránou poštára"
            Case "VALIDATING" : Return "Prebieha validácia u poštára"
            Case "VALIDATION_FAILED" : Return "Neúspešná validácia u poštára"
            Case "QUEUED" : Return "Vo fronte poštára"
            Case "SENDING_TO_ACCESS_POINT" : Return "Odovzdáva sa do prístupového bodu (AP)"
            Case "SENT_TO_ACCESS_POINT" : Return "Odovzdaná prístupovému bodu (AP)"
            Case "DELIVERY_FAILED" : Return "Poštár oznámil zlyhanie doručovania"
            ' Codes that are not listed are shown verbatim after the prefix.
            Case Else : Return "Neznámy stav poštára: " & stav
        End Select
    End Function

    ''' <summary>Určí, či poštársky stav nemá pokračovať v opakovanej kontrole.</summary>
    Public Shared Function JeKonecnyStav(stav As String) As Boolean
        ' Equivalent to stav being SENT_TO_ACCESS_POINT, VALIDATION_FAILED or DELIVERY_FAILED.
        ' Nothing, and every other code including QUEUED or VALIDATING, returns False.
        Return Not (stav <> "SENT_TO_ACCESS_POINT" AndAlso stav <> "VALIDATION_FAILED") OrElse stav = "DELIVERY_FAILED"
    End Function

    ''' <summary>Overí, že hodnota je bezpečný identifikátor pre použitie v URL.</summary>
    Public Shared Function JeBezpecnyIdentifikator(value As String) As Boolean
        ' Rejects blank values, values over 500 characters, the path segments "." and "..", any
        ' control, whitespace or surrogate character, and the characters / \ % ? # that could
        ' change the path or query of a URL built from the value.
        Return Not String.IsNullOrWhiteSpace(value) AndAlso
            value.Length <= 500 AndAlso value <> "." AndAlso value <> ".." AndAlso
            Not value.Any(Function(c) Char.IsControl(c) OrElse Char.IsWhiteSpace(c) OrElse Char.IsSurrogate(c)) AndAlso
            value.IndexOfAny("/\%?#".ToCharArray()) < 0
    End Function

    Private Shared Function BezSchemy(value As String, prefix As String) As String
        ' Strips the prefix only on an exact, case-sensitive match. Nothing comes back as Nothing,
        ' and a value without the prefix is returned unchanged.
        Return If(value?.StartsWith(prefix, StringComparison.Ordinal) = True, value.Substring(prefix.Length), value)
    End Function

    ''' <summary>Vráti identifikátor účastníka bez schémy iso6523-actorid-upis.</summary>
    Public Shared Function ParticipantPreSapi(value As String) As String
        ' After stripping, "iso6523-actorid-upis::0242:X" and "0242:X" both become "0242:X", which
        ' is the form that XmlParticipant produces.
        Return BezSchemy(value, "iso6523-actorid-upis::")
    End Function

    ''' <summary>Porovná účastníkov bez ohľadu na schému alebo bez nej.</summary>
    Public Shared Function RovnakyParticipant(a As String, b As String) As Boolean
        ' Blank input on either side is never equal. Otherwise the two sides are compared
        ' ordinally after the scheme is removed from both.
        Return Not String.IsNullOrWhiteSpace(a) AndAlso Not String.IsNullOrWhiteSpace(b) AndAlso
            String.Equals(ParticipantPreSapi(a), ParticipantPreSapi(b), StringComparison.Ordinal)
    End Function

    ''' <summary>Postaví URL overovania stavu z uloženého kontextu odoslania.</summary>
    Public Shared Function DajUrlKontroly(kontext As KontextOdoslania) As String
        ' Returns Nothing rather than throwing for any unusable context, and callers treat Nothing
        ' as "cannot check".
        If kontext Is Nothing OrElse Not JeBezpecnyIdentifikator(kontext.ProviderDocumentId) Then Return Nothing
        Dim sendUri As Uri = Nothing
        ' The stored send URL must be absolute HTTPS, have no query or fragment, and end with
        ' /sapi/document/send. Only then is it trusted as the base for further calls.
        If Not Uri.TryCreate(kontext.SendUrl, UriKind.Absolute, sendUri) OrElse sendUri.Scheme <> Uri.UriSchemeHttps OrElse
                Not String.IsNullOrEmpty(sendUri.Query) OrElse Not String.IsNullOrEmpty(sendUri.Fragment) OrElse
                Not sendUri.AbsolutePath.EndsWith("/sapi/document/send", StringComparison.Ordinal) Then Return Nothing
        ' Resolving "../" against ".../sapi/document/send" drops the last two segments and gives
        ' ".../sapi/". The escaped provider document id is then appended to the SentDocumentUrl
        ' derived from that base.
        Return New LHostingEndpointsConfig(New Uri(sendUri, "../").AbsoluteUri).SentDocumentUrl &
            Uri.EscapeDataString(kontext.ProviderDocumentId)
    End Function

    ''' <summary>Postaví URL čítania MLS potvrdení pre prijatú faktúru.</summary>
    Public Shared Function DajUrlPotvrdeni(kontext As KontextOdoslania) As String
        Dim sentUrl = DajUrlKontroly(kontext)
        If sentUrl Is Nothing OrElse Not JeBezpecnyIdentifikator(kontext.GatewayIdentifier) Then Return Nothing
        ' The check URL ends with the escaped provider id, which cannot contain "/". Cutting after
        ' the last "/" therefore replaces that id with the gateway identifier and the
        ' /message-level-statuses suffix.
        Return sentUrl.Substring(0, sentUrl.LastIndexOf("/"c) + 1) & Uri.EscapeDataString(kontext.GatewayIdentifier) & "/message-level-statuses"
    End Function

    ''' <summary>Obnoví identifikátor a metadáta dokumentu z posledného akceptovaného odoslania.</summary>
    Public Shared Function ZiskajKontext(efa As tEfakturaOdoslana) As KontextOdoslania
        ' Works only for an invoice the gateway has accepted, with a URL-safe provider document id
        ' and a stored idempotency key.
        If efa Is Nothing OrElse Not EfakturaOdoslaniePravidla.JePrijataPostarom(efa.Stav) OrElse Not JeBezpecnyIdentifikator(efa.ProviderDocumentId) OrElse
                String.IsNullOrEmpty(efa.IdempotencyKey) Then Return Nothing
        ' Scans successful calls newest first, so the first event that passes every check below
        ' wins.
        For Each udalost In efa.Udalosti.Cast(Of tEfakturaUdalost)().Where(Function(x) x.Success).OrderByDescending(Function(x) x.DatumVolania)
            Try
                ' Events with a missing or over-1,048,576-character request or response are
                ' skipped without being parsed.
                If String.IsNullOrWhiteSpace(udalost.RequestValue) OrElse udalost.RequestValue.Length > 1048576 OrElse String.IsNullOrWhiteSpace(udalost.ResponseValue) OrElse udalost.ResponseValue.Length > 1048576 Then Continue For
                Dim response = Newtonsoft.Json.JsonConvert.DeserializeObject(Of DocSendResponse)(udalost.ResponseValue)
                ' The response must echo the same provider document id and report exactly
                ' "ACCEPTED", case-sensitive.
                If response Is Nothing OrElse response.ProviderDocumentId <> efa.ProviderDocumentId OrElse
                        Not String.Equals(response.Status, "ACCEPTED", StringComparison.Ordinal) Then Continue For
                Dim request = Newtonsoft.Json.Linq.JObject.Parse(udalost.RequestValue)
                Dim token = request.GetValue("IdempotencyKey", StringComparison.OrdinalIgnoreCase)
                ' Property names are matched case-insensitively, but the key must be a JSON
                ' string. A number or object is skipped rather than converted.
                If token Is Nothing OrElse token.Type <> Newtonsoft.Json.Linq.JTokenType.String Then Continue For
                Dim idemKey = Newtonsoft.Json.Linq.Extensions.Value(Of String)(token)
                Dim metadataToken = request.GetValue("Metadata", StringComparison.OrdinalIgnoreCase)
                If idemKey <> efa.IdempotencyKey OrElse metadataToken Is Nothing OrElse metadataToken.Type <> Newtonsoft.Json.Linq.JTokenType.Object Then Continue For
                Dim requestMetadata = CType(metadataToken, Newtonsoft.Json.Linq.JObject)
                ' All five metadata fields must exist as JSON strings before ToObject runs, so
                ' values of other types are not coerced into text.
                If {"documentId", "documentTypeId", "processId", "senderParticipantId", "receiverParticipantId"}.Any(
                    Function(n) requestMetadata.GetValue(n, StringComparison.OrdinalIgnoreCase) Is Nothing OrElse
                        requestMetadata.GetValue(n, StringComparison.OrdinalIgnoreCase).Type <> Newtonsoft.Json.Linq.JTokenType.String) Then Continue For
                Dim metadata = metadataToken.ToObject(Of DocMetadata)()
                If metadata Is Nothing OrElse String.IsNullOrWhiteSpace(metadata.DocumentId) OrElse
                        String.IsNullOrWhiteSpace(metadata.DocumentTypeId) OrElse String.IsNullOrWhiteSpace(metadata.ProcessId) OrElse
                        String.IsNullOrWhiteSpace(metadata.SenderParticipantId) OrElse String.IsNullOrWhiteSpace(metadata.ReceiverParticipantId) Then Continue For
                Dim kontext As New KontextOdoslania With {
                    .ProviderDocumentId = efa.ProviderDocumentId, .IdempotencyKey = idemKey, .DemoRezim = efa.DemoRezim,
                    .SendUrl = udalost.FullURL, .Metadata = metadata}
                ' The event's own URL must also yield a valid check URL. Otherwise older events
                ' are still tried.
                If DajUrlKontroly(kontext) IsNot Nothing Then Return kontext
            Catch ex As Newtonsoft.Json.JsonException
            End Try
        Next
        ' Nothing when no event qualifies. Malformed JSON (JsonException) only skips that event,
        ' and other exceptions propagate.
        Return Nothing
    End Function

    ''' <summary>Overí, že oba kontexty pochádzajú z toho istého odoslania.</summary>
    Public Shared Function RovnakyKontext(a As KontextOdoslania, b As KontextOdoslania) As Boolean
        ' Compares the send identity and metadata exactly. KontrolaUtcTicks, GatewayIdentifier and
        ' StatusIdentifier are ignored, so every check of one send matches its base context.
        Return a IsNot Nothing AndAlso b IsNot Nothing AndAlso a.Metadata IsNot Nothing AndAlso b.Metadata IsNot Nothing AndAlso
            a.ProviderDocumentId = b.ProviderDocumentId AndAlso a.IdempotencyKey = b.IdempotencyKey AndAlso a.DemoRezim = b.DemoRezim AndAlso
            String.Equals(a.SendUrl, b.SendUrl, StringComparison.Ordinal) AndAlso
            a.Metadata.DocumentId = b.Metadata.DocumentId AndAlso a.Metadata.DocumentTypeId = b.Metadata.DocumentTypeId AndAlso
            a.Metadata.ProcessId = b.Metadata.ProcessId AndAlso a.Metadata.SenderParticipantId = b.Metadata.SenderParticipantId AndAlso
            a.Metadata.ReceiverParticipantId = b.Metadata.ReceiverParticipantId
    End Function

    ''' <summary>Overí, že poštárska odpoveď nezamieňa identitu dokumentu ani účastníkov.</summary>
    Public Shared Function OverOdpoved(response As DocSentStatusResponse, kontext As KontextOdoslania) As String
        ' Nothing means the reply is acceptable, and any other result is the error text to show.
        If response Is Nothing OrElse kontext?.Metadata Is Nothing Then Return "Chýba odpoveď alebo kontext odoslanej faktúry."
        ' AndAlso binds tighter than OrElse. The identifier must be URL-safe, and either it or
        ' Provider.DocumentId must equal the stored provider id.
        If Not JeBezpecnyIdentifikator(response.Identifier) OrElse response.Identifier <> kontext.ProviderDocumentId AndAlso
                response.Provider?.DocumentId <> kontext.ProviderDocumentId Then Return "Poštár vrátil identifikátor iného dokumentu."
        ' Participants are compared without the iso6523 scheme. Document type and process are
        ' compared after stripping their own prefixes from both sides, and DocumentId must match
        ' exactly.
        If Not RovnakyParticipant(response.SenderParticipantId, kontext.Metadata.SenderParticipantId) OrElse
                Not RovnakyParticipant(response.ReceiverParticipantId, kontext.Metadata.ReceiverParticipantId) OrElse
                response.DocumentId <> kontext.Metadata.DocumentId OrElse
                Not String.Equals(BezSchemy(response.DocumentTypeId, "busdox-docid-qns::"),
                    BezSchemy(kontext.Metadata.DocumentTypeId, "busdox-docid-qns::"), StringComparison.Ordinal) OrElse
                Not String.Equals(BezSchemy(response.ProcessId, "cenbii-procid-ubl::"),
                    BezSchemy(kontext.Metadata.ProcessId, "cenbii-procid-ubl::"), StringComparison.Ordinal) Then Return "Metadata odpovede nezodpovedajú pôvodnému odoslaniu faktúry."
        If String.IsNullOrWhiteSpace(response.Status) OrElse response.Status.Length > 100 OrElse
                response.Status.Any(AddressOf Char.IsControl) Then Return "Poštár nevrátil platný stav spracovania."
        ' Besides validating, this shortens an over-long error message in place to 2000
        ' characters, so callers see the shortened text.
        If response.Error?.Message IsNot Nothing AndAlso response.Error.Message.Length > 2000 Then response.Error.Message = response.Error.Message.Substring(0, 2000)
        Return Nothing
    End Function

    ''' <summary>Overí, že zoznam potvrdení doručenia má platný rozsah a povolené kódy.</summary>
    Public Shared Function OverMlsOdpoved(response As DocMessageLevelStatusListResponse) As String
        ' An empty list is valid. A missing list or more than 100 items is rejected.
        If response?.Items Is Nothing OrElse response.Items.Count > 100 Then Return "Poštár nevrátil platný zoznam potvrdení doručenia MLS."
        For Each item In response.Items
            If item Is Nothing Then Return "Poštár vrátil prázdne potvrdenie doručenia MLS."
            ' Only AP, AB and RE are accepted. A single unknown or null item rejects the whole
            ' list.
            If item.ResponseCode <> "AP" AndAlso item.ResponseCode <> "AB" AndAlso item.ResponseCode <> "RE" Then _
                Return "Poštár vrátil neznámy kód potvrdenia doručenia MLS."
        Next
        Return Nothing
    End Function

    ''' <summary>Načíta podstatný obsah UBL MLS bez XXE, DTD a príliš veľkého vstupu.</summary>
    Public Shared Function NacitajMlsXml(xmlObsah As String) As DocMessageLevelStatusContentResponse
        ' Unlike the Over* methods, a failure here throws XmlException, including for blank or
        ' over-long input.
        If String.IsNullOrWhiteSpace(xmlObsah) OrElse xmlObsah.Length > 1048576 Then Throw New XmlException("Chýba platný obsah potvrdenia MLS.")
        ' DTDs are prohibited and both resolvers are Nothing, so no external entity or schema is
        ' fetched. The reader also caps the document at 1,048,576 characters.
        Dim xml As New XmlDocument With {.XmlResolver = Nothing}
        Using reader = XmlReader.Create(New IO.StringReader(xmlObsah), New XmlReaderSettings With {
            .DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing, .MaxCharactersInDocument = 1048576})
            xml.Load(reader)
        End Using
        Dim ns As New XmlNamespaceManager(xml.NameTable)
        ns.AddNamespace("ubl", "urn:oasis:names:specification:ubl:schema:xsd:ApplicationResponse-2")
        ns.AddNamespace("cac", "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")
        ns.AddNamespace("cbc", "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")
        ' The root must be ApplicationResponse in the UBL namespace. A different root or namespace
        ' leaves root as Nothing.
        Dim root = xml.SelectSingleNode("/ubl:ApplicationResponse", ns)
        ' Customization and profile must match exactly, and there must be exactly one
        ' DocumentResponse with one reference and one response, so the receipt cannot be read two
        ' ways.
        If root Is Nothing OrElse XmlHodnota(root, "cbc:CustomizationID", ns) <> "urn:peppol:edec:mls:1.0" OrElse
                XmlHodnota(root, "cbc:ProfileID", ns) <> "urn:peppol:edec:mls" OrElse
                root.SelectNodes("cac:DocumentResponse", ns).Count <> 1 OrElse
                root.SelectNodes("cac:DocumentResponse/cac:DocumentReference", ns).Count <> 1 OrElse
                root.SelectNodes("cac:DocumentResponse/cac:Response", ns).Count <> 1 Then _
                Throw New XmlException("XML nie je jednoznačné potvrdenie MLS.")
        Dim obsah As New DocMessageLevelStatusContentResponse With {
            .MessageId = XmlHodnota(root, "cbc:ID", ns),
            .ResponseCode = XmlHodnota(root, "cac:DocumentResponse/cac:Response/cbc:ResponseCode", ns),
            .DocumentReference = XmlHodnota(root, "cac:DocumentResponse/cac:DocumentReference/cbc:ID", ns),
            .SenderParticipantId = XmlParticipant(root, "cac:SenderParty/cbc:EndpointID", ns),
            .ReceiverParticipantId = XmlParticipant(root, "cac:ReceiverParty/cbc:EndpointID", ns)}
        ' XmlHodnota has already rejected blank values, so this only limits the code to AP, AB or
        ' RE.
        If Not {"AP", "AB", "RE"}.Contains(obsah.ResponseCode) Then Throw New XmlException("MLS obsahuje neznámy kód odpovede.")
        Return obsah
    End Function

    ''' <summary>
    ''' Reads one required scalar value and throws on any ambiguity.
    ''' </summary>
    Private Shared Function XmlHodnota(root As XmlNode, xpath As String, ns As XmlNamespaceManager) As String
        Dim nodes = root.SelectNodes(xpath, ns)
        ' Exactly one matching node is required, and it must hold only text, not nested elements.
        If nodes.Count <> 1 OrElse nodes(0).ChildNodes.Cast(Of XmlNode)().Any(Function(n) n.NodeType = XmlNodeType.Element) Then _
            Throw New XmlException("V MLS chýba jednoznačné povinné pole.")
        Dim result = nodes(0).InnerText
        ' Any whitespace, even leading or trailing, is rejected because values are not trimmed.
        If String.IsNullOrWhiteSpace(result) OrElse result.Length > 500 OrElse
                result.Any(Function(c) Char.IsControl(c) OrElse Char.IsWhiteSpace(c)) Then _
                Throw New XmlException("MLS obsahuje neplatný identifikátor alebo kód.")
        Return result
    End Function

    Private Shared Function XmlParticipant(root As XmlNode, xpath As String, ns As XmlNamespaceManager) As String
        Dim value = XmlHodnota(root, xpath, ns)
        ' XmlHodnota has already guaranteed exactly one match, so SelectSingleNode finds that
        ' node. A missing attribute gives Nothing and fails the check below.
        Dim scheme = root.SelectSingleNode(xpath, ns).Attributes("schemeID")?.Value
        If scheme <> "0242" Then Throw New XmlException("MLS neobsahuje identifikátor poskytovateľa v schéme 0242.")
        ' Returns "scheme:value", for example "0242:ABC", which is comparable through
        ' RovnakyParticipant with ids carrying the iso6523 prefix.
        Return scheme & ":" & value
    End Function

    ''' <summary>Overí, že XML potvrdenie sa týka rovnakej položky a účastníkov.</summary>
    Public Shared Function OverObsahMls(item As DocMessageLevelStatusResponse, obsah As DocMessageLevelStatusContentResponse) As String
        ' The list item must declare the MLS document type, possibly with the busdox prefix. Its
        ' code and both participants must agree with the parsed XML. MessageId and
        ' DocumentReference are not compared here.
        If item Is Nothing OrElse obsah Is Nothing OrElse BezSchemy(item.DocumentTypeId, "busdox-docid-qns::") <> MlsDocumentType OrElse
                item.ResponseCode <> obsah.ResponseCode OrElse
                Not RovnakyParticipant(item.SenderParticipantId, obsah.SenderParticipantId) OrElse
                Not RovnakyParticipant(item.ReceiverParticipantId, obsah.ReceiverParticipantId) Then _
                Return "Údaje MLS XML nezodpovedajú položke zoznamu potvrdení."
        Return Nothing
    End Function

    ''' <summary>Vypočíta uložený stav doručenia po overení poštárskeho stavu a čerstvých MLS kódov.</summary>
    Public Shared Function DajStavPoKontrole(povodny As eFakturaStavDorucenia, gatewayStav As String,
                                              overeneKody As IEnumerable(Of String)) As eFakturaStavDorucenia
        ' Nothing changes unless the gateway reports SENT_TO_ACCESS_POINT. overeneKody must not be
        ' Nothing, because Distinct would throw.
        If gatewayStav <> "SENT_TO_ACCESS_POINT" Then Return povodny
        Dim kody = overeneKody.Distinct().ToArray()
        ' RE together with another code is contradictory, and RE after acceptance cannot
        ' downgrade, so the state is kept. For example, {AP, RE} returns povodny.
        If kody.Contains("RE") AndAlso (kody.Length > 1 OrElse povodny = eFakturaStavDorucenia.PrijataObchodnymPartnerom) Then Return povodny
        ' Order of checks: AP wins, an accepted state is never lowered, RE alone means failure,
        ' and an earlier failure is kept. For example, povodny=ChybaDorucovania with {AB} stays
        ' ChybaDorucovania.
        If kody.Contains("AP") Then Return eFakturaStavDorucenia.PrijataObchodnymPartnerom
        If povodny = eFakturaStavDorucenia.PrijataObchodnymPartnerom Then Return povodny
        If kody.Contains("RE") Then Return eFakturaStavDorucenia.ChybaDorucovania
        If povodny = eFakturaStavDorucenia.ChybaDorucovania Then Return povodny
        ' Reached with no codes or only AB. For example, OdoslanaAPrijataPostarom with {} becomes
        ' OdovzdanaObchodnemuPartnerovi.
        Return eFakturaStavDorucenia.OdovzdanaObchodnemuPartnerovi
    End Function

    ''' <summary>Odvodí stav doručenia zo zoznamu MLS potvrdení.</summary>
    Public Shared Function DajStavDorucenia(response As DocMessageLevelStatusListResponse) As eFakturaStavDorucenia
        ' An invalid or empty list falls back to OdoslanaAPrijataPostarom. Validation runs first,
        ' so Items is not Nothing below.
        If OverMlsOdpoved(response) IsNot Nothing OrElse response.Items.Count = 0 Then Return eFakturaStavDorucenia.OdoslanaAPrijataPostarom
        ' Priority is AP, then AB, then RE. Unlike DajStavPoKontrole, a mixed AP and RE list
        ' counts as accepted.
        If response.Items.Any(Function(m) m.ResponseCode = "AP") Then Return eFakturaStavDorucenia.PrijataObchodnymPartnerom
        If response.Items.Any(Function(m) m.ResponseCode = "AB") Then Return eFakturaStavDorucenia.OdovzdanaObchodnemuPartnerovi
        Return eFakturaStavDorucenia.ChybaDorucovania
    End Function

    ''' <summary>
    ''' Identity of one send. ZiskajKontext fills the first five properties, and DajPrehlad
    ''' deserializes the same shape from each logged check request, where the last three properties
    ''' also come from.
    ''' </summary>
    Public Class KontextOdoslania
        Public Property ProviderDocumentId As String
        Public Property IdempotencyKey As String
        Public Property DemoRezim As Boolean
        Public Property SendUrl As String
        Public Property Metadata As DocMetadata
        ''' <summary>
        ''' Ticks of the check's sequence value. 0 means unset and falls back to the event time,
        ''' while negative values or values beyond DateTime.MaxValue make DajPrehlad skip the event.
        ''' </summary>
        Public Property KontrolaUtcTicks As Long
        ''' <summary>
        ''' Gateway-side id used to build the MLS receipt URL. It must be URL-safe to be used.
        ''' </summary>
        Public Property GatewayIdentifier As String
        Public Property StatusIdentifier As String
    End Class

    ''' <summary>Obsahuje spracovaný prehľad stavu odoslanej faktúry.</summary>
    Public Class PrehladStavu
        Public Property Stav As String
        Public Property Sprava As String
        ''' <summary>
        ''' Local time of the newest check, taken from the UTC order key.
        ''' </summary>
        Public Property PoslednaKontrola As Date?
        Public Property ChybaKontroly As String
        ''' <summary>
        ''' Time of the chosen status: the reply's UpdatedAt, or the check time when that is
        ''' missing.
        ''' </summary>
        Public Property ZmenaUtc As DateTimeOffset?

        Public ReadOnly Property NazovStavu As String
            Get
                Return EfakturaStavSpracovania.NazovStavu(Stav)
            End Get
        End Property
    End Class

    ''' <summary>Zostaví prehľad posledného overeného stavu a poslednej kontroly odoslanej faktúry.</summary>
    Public Shared Function DajPrehlad(efa As tEfakturaOdoslana) As PrehladStavu
        ' Without a valid context, an empty overview with every property Nothing is returned.
        Dim result As New PrehladStavu
        Dim kontext = ZiskajKontext(efa)
        If kontext Is Nothing Then Return result
        Dim sendUrl = DajUrlKontroly(kontext)
        Dim najnovsiaZmena As DateTimeOffset?
        Dim najnovsiNazov As Long = 0
        Dim najnovsiaKontrola As Long = 0
        ' Aj pri rovnakom čase statusu rozhoduje zachytené poradie udalostí, nie len GUID zoradenie.
        For Each udalost In efa.Udalosti.Cast(Of tEfakturaUdalost)().OrderBy(Function(x) x.DatumVolania).ThenBy(Function(x) x.Oid)
            Try
                If String.IsNullOrWhiteSpace(udalost.RequestValue) OrElse udalost.RequestValue.Length > 1048576 Then Continue For
                ' Each logged request is read as a context, and only requests belonging to this
                ' same send are considered.
                Dim kontextUdalosti = Newtonsoft.Json.JsonConvert.DeserializeObject(Of KontextOdoslania)(udalost.RequestValue)
                If Not RovnakyKontext(kontext, kontextUdalosti) Then Continue For
                Dim potvrdeniaUrl = DajUrlPotvrdeni(kontextUdalosti)
                ' Kontrola MLS potvrdení mení iba čas a chybu poslednej kontroly, nie stav prehľadu.
                Dim jeKontrolaPotvrdeni = JeBezpecnyIdentifikator(kontextUdalosti.GatewayIdentifier) AndAlso
                    (String.Equals(udalost.FullURL, potvrdeniaUrl, StringComparison.Ordinal) OrElse
                     JeBezpecnyIdentifikator(kontextUdalosti.StatusIdentifier) AndAlso
                     String.Equals(udalost.FullURL, potvrdeniaUrl & "/" & Uri.EscapeDataString(kontextUdalosti.StatusIdentifier) & "/content", StringComparison.Ordinal))
                ' Every other event must target exactly the status URL of this send.
                If Not jeKontrolaPotvrdeni AndAlso Not String.Equals(udalost.FullURL, sendUrl, StringComparison.Ordinal) Then Continue For
                Dim poradie As Long
                If kontextUdalosti.KontrolaUtcTicks < 0 OrElse kontextUdalosti.KontrolaUtcTicks > DateTime.MaxValue.Ticks Then Continue For
                ' Uses the recorded check sequence when present, otherwise the call time in UTC
                ' ticks.
                poradie = If(kontextUdalosti.KontrolaUtcTicks > 0, kontextUdalosti.KontrolaUtcTicks, udalost.DatumVolania.ToUniversalTime().Ticks)
                ' With >=, a later event in replay order wins a tie. A successful check sets
                ' ChybaKontroly to its ErrorMessage, which may clear an earlier error.
                If poradie >= najnovsiaKontrola Then
                    najnovsiaKontrola = poradie
                    result.PoslednaKontrola = New DateTime(poradie, DateTimeKind.Utc).ToLocalTime()
                    result.ChybaKontroly = udalost.ErrorMessage
                End If
                If jeKontrolaPotvrdeni Then Continue For
                ' Only successful calls with a body of at most 1,048,576 characters can change the
                ' reported status.
                If udalost.Success AndAlso Not String.IsNullOrWhiteSpace(udalost.ResponseValue) AndAlso udalost.ResponseValue.Length <= 1048576 Then
                    Dim status = Newtonsoft.Json.JsonConvert.DeserializeObject(Of DocSentStatusResponse)(udalost.ResponseValue)
                    ' Replies that fail identity or status validation are ignored silently, not
                    ' reported.
                    If OverOdpoved(status, kontext) IsNot Nothing Then Continue For
                    Dim zmenaUtc = If(status.UpdatedAt, New DateTimeOffset(New DateTime(poradie, DateTimeKind.Utc)))
                    ' An older change is skipped. When change times are equal, the larger order
                    ' key wins, e.g. same UpdatedAt with keys 500 then 400 keeps 500.
                    If najnovsiaZmena IsNot Nothing AndAlso (zmenaUtc < najnovsiaZmena OrElse zmenaUtc = najnovsiaZmena AndAlso poradie < najnovsiNazov) Then Continue For
                    najnovsiaZmena = zmenaUtc
                    najnovsiNazov = poradie
                    result.Stav = status.Status
                    result.ZmenaUtc = zmenaUtc
                    result.Sprava = status.Error?.Message
                End If
            Catch ex As Newtonsoft.Json.JsonException
            End Try
        Next
        ' Values come from the newest qualifying events. Malformed JSON only skips an event.
        Return result
    End Function

End Class
