' Blocks changes to tax documents of type tDokladVE or tDokladPDFV that were already sent to
' eFaktúra. It rebuilds the Peppol XML with the export parameters stored in the send audit and
' compares it, element by element, with the XML attachment kept from that send. Skontroluj drives
' the path: DajOdoslanie finds the send record, DajUdalost picks the newest confirmed audit event,
' NacitajParametre reads the stored parameters, and PorovnajXml/PorovnajPrvok turn differences
' into at most 30 readable messages, with source fields named by DajPolia. SkontrolujPolozku
' applies the same check to item edits and deletions. For demo-mode sends, UpozorniDemo shows a
' notice and allows the change, and ZacniOznamovanieDemo scopes those notices per unit of work.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Hlási zmenu údajov na dokladoch/položkách ktoré už boli odoslané do eFaktúry.
'''
''' Parametre Peppol exportu sa pri odoslaní ukladajú do Request JSON auditu eFaktúry. Pri kontrole sa XML
''' nanovo zostavené s týmito parametrami porovnáva s XML, ktoré je uložené v prílohe eFaktúry.
''' </summary>
Public NotInheritable Class EfakturaKontrolaZmien
    ''' <summary>
    ''' The UBL namespaces resolve "cac:" and "cbc:" prefixes in ignored paths and shorten element
    ''' names in reported difference paths.
    ''' </summary>
    Private Shared ReadOnly Cac As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"
    Private Shared ReadOnly Cbc As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"

    ''' <summary>
    ''' Notice state for one unit of work: the display callback and the Oids of documents already
    ''' announced, so each document gets at most one demo notice inside a scope.
    ''' </summary>
    Private Class OznamyDemo
        Public Zobraz As Action(Of String)
        Public ReadOnly Doklady As New HashSet(Of Guid)
    End Class

    ''' <summary>
    ''' ConditionalWeakTable keys on the unit of work without keeping it alive, so the entry goes
    ''' away with the unit of work even if its scope is never disposed.
    ''' </summary>
    Private Shared ReadOnly DemoOznamy As New ConditionalWeakTable(Of UnitOfWorkSun, OznamyDemo)

    Private Sub New()
    End Sub


    ''' <summary>
    ''' Returns Nothing for a null unit of work. If a scope is already open for this unit of work,
    ''' the returned scope carries no state, so its Dispose does nothing and the outer scope keeps
    ''' ownership of the entry.
    ''' </summary>
    Public Shared Function ZacniOznamovanieDemo(uow As UnitOfWorkSun, Optional zobraz As Action(Of String) = Nothing) As IDisposable
        If uow Is Nothing Then Return Nothing
        Dim oznamy As OznamyDemo = Nothing
        If DemoOznamy.TryGetValue(uow, oznamy) Then Return New RozsahOznamovDemo(uow, Nothing)

        ' Without a callback, notices go through ZobrazOznamDemo, which stays silent outside an
        ' interactive UI.
        oznamy = New OznamyDemo() With {.Zobraz = If(zobraz, New Action(Of String)(AddressOf ZobrazOznamDemo))}
        DemoOznamy.Add(uow, oznamy)
        Return New RozsahOznamovDemo(uow, oznamy)
    End Function

    Private Shared Sub ZobrazOznamDemo(sprava As String)
        ' No message box is shown without an interactive session, in a background process, or when
        ' no message loop is running on this thread.
        If Not Environment.UserInteractive OrElse Systemove.IsBackgroundProcess OrElse Not Application.MessageLoop Then Return
        Info.Oznam(sprava)
    End Sub

    ''' <summary>
    ''' Zmeny na dokladoch odoslaných v demo režime sa povolia a používateľ dostane oznam.
    ''' </summary>
    Private Shared Function UpozorniDemo(doklad As tDokladFS, sprava As String, Optional detail As String = Nothing) As String
        ' Without a send record, or when DemoRezim read through GetOldValue is false (CBool of
        ' Nothing is False), the message is returned unchanged and the caller blocks the save.
        Dim efa As tEfakturaOdoslana = DajOdoslanie(doklad)
        If efa Is Nothing OrElse Not CBool(efa.GetOldValue("DemoRezim", Nothing)) Then Return sprava

        ' When no detail is given, the blocking message itself is used as the detail.
        Dim oznameny As String = "Doklad bol odoslaný do eFaktúry v demo režime, preto sa táto zmena teraz povolí." & vbCrLf &
                "V ostrom režime nebude možné uvedené údaje po odoslaní meniť." & vbCrLf & vbCrLf &
                "Zmenené údaje / detail kontroly:" & vbCrLf & If(detail, sprava)

        Dim oznamy As OznamyDemo = Nothing
        ' Inside an open scope the notice appears only when HashSet.Add succeeds, i.e. the first
        ' time for this document Oid. Without a scope it appears on every call. Returning Nothing
        ' lets the change through.
        If DemoOznamy.TryGetValue(CType(doklad.Uow, UnitOfWorkSun), oznamy) Then
            If oznamy.Doklady.Add(doklad.Oid) Then oznamy.Zobraz.Invoke(oznameny)
        Else
            ZobrazOznamDemo(oznameny)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Paths from the root, written as prefix:name steps separated by "/", that NacitajXml removes
    ''' from both XML documents, so changes in prepaid and payable amounts are not reported. Each
    ''' read returns a new array.
    ''' </summary>
    Public Shared ReadOnly Property IgnorovanePolia As String()
        Get
            Return New String() {
                "cac:LegalMonetaryTotal/cbc:PrepaidAmount",
                "cac:LegalMonetaryTotal/cbc:PayableAmount"}
        End Get
    End Property

    ''' <summary>
    ''' Builds the snapshot stored in the audit request under ParametreExportu. Version 1 marks the
    ''' current financial export; a stored 0 makes Skontroluj request PovodnyFinancnyExport. ToList
    ''' copies the attachment and item Oids, so later changes to polia do not alter the snapshot.
    ''' </summary>
    Public Shared Function ZachytParametre(polia As Peppol.PeppolParamsExportVolitelnePolia) As ParametreOdoslania
        Return New ParametreOdoslania With {
            .VerziaFinancnehoExportu = 1,
            .VolitelnePolia = New Peppol.PeppolParamsExportVolitelnePolia With {
                .PdfDokladu = polia.PdfDokladu,
                .PrilohyDokladu = polia.PrilohyDokladu,
                .CisloKarty = polia.CisloKarty,
                .InformacnePolozky = polia.InformacnePolozky},
            .Prilohy = polia.ExportovanePrilohy.ToList(),
            .Polozky = polia.ExportovanePolozky.ToList()}
    End Function


    Private Shared Function DajOdoslanie(doklad As tDokladFS) As tEfakturaOdoslana
        ' The pre-edit link is preferred, so a document whose eFakturaOdoslanie was just cleared
        ' or replaced is still checked against the original send. The current link is used only
        ' when no old value is a send record.
        Return If(TryCast(doklad.GetOldValue("eFakturaOdoslanie", Nothing), tEfakturaOdoslana), doklad.eFakturaOdoslanie)
    End Function

    Private Shared Function DajUdalost(efa As tEfakturaOdoslana) As tEfakturaUdalost
        If efa Is Nothing Then Return Nothing

        ' Candidates are successful events that have an XML attachment or whose request mentions
        ' ParametreExportu, newest DatumVolania first, so the first accepted match is the latest
        ' send.
        For Each udalost As tEfakturaUdalost In efa.Udalosti.Cast(Of tEfakturaUdalost)().Where(
                Function(u) u.Success AndAlso (u.PrilohaXML IsNot Nothing OrElse
                        If(u.RequestValue, String.Empty).Contains("ParametreExportu"))).OrderByDescending(Function(u) u.DatumVolania)

            Dim potvrdenie As DocSendResponse
            Dim request As JObject
            Try
                potvrdenie = JsonConvert.DeserializeObject(Of DocSendResponse)(udalost.ResponseValue)
                request = JObject.Parse(udalost.RequestValue)
            Catch ex As JsonException
                ' Unparseable JSON in an event that claims to carry parameters throws, and the
                ' caller turns that into a blocking message. Other unparseable events are skipped.
                If If(udalost.RequestValue, String.Empty).Contains("ParametreExportu") _
                    Then Throw New IO.InvalidDataException("Poškodený audit nového odoslania eFaktúry.", ex)
                Continue For
            End Try
            ' An event counts only if the response confirms acceptance and the request's
            ' IdempotencyKey equals the send record's key (ordinal). When none matches, Nothing
            ' flows on and the check passes.
            If potvrdenie Is Nothing OrElse Not potvrdenie.PotvrdenePrijatie Then Continue For
            If Not String.Equals(CStr(request("IdempotencyKey")), efa.IdempotencyKey, StringComparison.Ordinal) _
                Then Continue For
            Return udalost
        Next
        Return Nothing
    End Function


    Private Shared Function NacitajParametre(udalost As tEfakturaUdalost) As ParametreOdoslania
        If udalost Is Nothing Then Return Nothing

        ' A request without ParametreExportu, or with it set to null, gives Nothing, and the
        ' document is then not checked.
        Dim parametre As JToken = JObject.Parse(udalost.RequestValue)("ParametreExportu")
        If parametre Is Nothing OrElse parametre.Type = JTokenType.Null Then Return Nothing

        Dim info As ParametreOdoslania = parametre.ToObject(Of ParametreOdoslania)()
        ' Parameters that are present but incomplete, or whose InformacnePolozky is not a defined
        ' enum value, throw rather than allow a comparison with partial settings.
        If info Is Nothing OrElse info.VolitelnePolia Is Nothing OrElse info.Prilohy Is Nothing OrElse
                info.Polozky Is Nothing OrElse
                Not [Enum].IsDefined(GetType(Peppol.ePeppolExportInformacnychPoloziek), info.VolitelnePolia.InformacnePolozky) _
            Then Throw New IO.InvalidDataException("Neúplné parametre pôvodného exportu eFaktúry.")
        Return info
    End Function

    ''' <summary>
    ''' Zoberie poslednú odoslanú eFaktúru, načíta originálne XML v originálnej väzbe eFakturaOdoslania
    ''' a porovná ho s nanovo exportovaným XML pri týchto parametroch (daňové doklady).
    ''' </summary>
    Public Shared Function Skontroluj(doklad As tDokladFS) As String
        ' Null documents and types other than tDokladVE or tDokladPDFV return Nothing at once.
        If doklad Is Nothing OrElse Not TypeOf doklad Is tDokladVE AndAlso
                Not TypeOf doklad Is tDokladPDFV Then Return Nothing

        Try
            Dim efa = DajOdoslanie(doklad)
            Dim udalost As tEfakturaUdalost = DajUdalost(efa)
            Dim parametre As ParametreOdoslania = NacitajParametre(udalost)
            ' Nothing means no confirmed send with stored parameters, so there is nothing to
            ' protect.
            If parametre Is Nothing Then Return Nothing
            ' A changed link (detached or pointing to another send) is refused without any XML
            ' comparison.
            If doklad.eFakturaOdoslanie IsNot efa _
                Then Return UpozorniDemo(doklad, "Nie je možné odpojiť alebo zmeniť väzbu na odoslanú eFaktúru (eFakturaOdoslanie).",
                        "Zmena väzby dokladu na odoslanú eFaktúru: eFakturaOdoslanie.")

            ' A missing or empty stored XML throws here, and the catch below reports it as a
            ' mismatch.
            If udalost.PrilohaXML Is Nothing _
                Then Throw New IO.InvalidDataException("Chýba pôvodná XML príloha odoslanej eFaktúry.")
            Dim povodneXmlBajty As Byte() = udalost.PrilohaXML.Data
            If povodneXmlBajty Is Nothing OrElse povodneXmlBajty.Length = 0 _
                Then Throw New IO.InvalidDataException("Pôvodné XML odoslanej eFaktúry je prázdne alebo nedostupné.")

            ' VolitelnePolia was freshly deserialized by NacitajParametre, so setting these flags
            ' here does not affect other callers. They mark a check run, select the original
            ' financial export when the stored version is 0, and restrict attachments to those
            ' exported at send time.
            Dim pomocneExportnePolia = parametre.VolitelnePolia
            pomocneExportnePolia.KontrolaZmien = True
            pomocneExportnePolia.PovodnyFinancnyExport = (parametre.VerziaFinancnehoExportu = 0)
            pomocneExportnePolia.PrilohyNaKontrolu = parametre.Prilohy

            ' Logovat is False, so the reconstruction runs without the export's logging.
            Dim peppolExport = New Peppol(New Peppol.PeppolParams With {.ADE = doklad.AplikaciaDataEcoSun, .Logovat = False},
                pomocneExportnePolia)
            Dim noveXml As String = peppolExport.Serializuj(peppolExport.KonvertujDoklad(doklad))
            Dim povodneXml As String
            ' The stored bytes are parsed with the same reader settings and turned into an
            ' unformatted string, so PorovnajXml parses both sides the same way.
            Using vstupnyStream As New IO.MemoryStream(povodneXmlBajty, False)
                Using citac As Xml.XmlReader = Xml.XmlReader.Create(vstupnyStream, NastaveniaXml())
                    povodneXml = XDocument.Load(citac).ToString(SaveOptions.DisableFormatting)
                End Using
            End Using

            Dim rozdiely As List(Of String) = PorovnajXml(povodneXml, noveXml)
            If rozdiely.Count = 0 Then Return Nothing
            Return UpozorniDemo(doklad,
                "Doklad už bol odoslaný do eFaktúry. Zmeny nie je možné uložiť:" & vbCrLf &
                String.Join(vbCrLf, rozdiely), String.Join(vbCrLf, rozdiely))
        Catch e As Exception
            ' Any failure, including a damaged audit or a failed export, blocks the save unless
            ' the send was in demo mode.
            Return UpozorniDemo(doklad,
                "Doklad bol odoslaný do eFaktúry a aktuálne sa nezhoduje s údajmi pri odoslaní. FA sa po odoslaní nesmie zmeniť. Detail: " &
                e.Message, e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks the document the item belonged to before the edit and the one it belongs to now, so
    ''' moving an item between documents checks both. The first blocking message is returned.
    ''' </summary>
    Public Shared Function SkontrolujPolozku(pol As tPol, odstranenie As Boolean) As String
        Dim doklady As IEnumerable(Of tDokladFS)
        If TypeOf pol Is tPolFS Then
            Dim polFS = CType(pol, tPolFS)
            ' The array can hold Nothing or the same document twice. The Where below drops Nothing
            ' (TypeOf Nothing is False) and Distinct removes the repeat.
            doklady = {TryCast(polFS.GetOldValue("DokladFS", Nothing), tDokladFS), polFS.DokladFS}
        ElseIf TypeOf pol Is tPolPDF Then
            Dim polPDF = CType(pol, tPolPDF)
            doklady = {TryCast(polPDF.GetOldValue("DokladPDF", Nothing), tDokladFS), polPDF.DokladPDF}
        Else
            Return Nothing
        End If

        doklady = doklady.Where(Function(d) TypeOf d Is tDokladVE OrElse TypeOf d Is tDokladPDFV).Distinct().ToList()
        For Each d As tDokladFS In doklady
            ' A deletion is refused only if the item's Oid is among the items exported at send
            ' time. Any other edit rebuilds and compares the whole XML through Skontroluj.
            If odstranenie Then
                Try
                    Dim info As ParametreOdoslania = NacitajParametre(DajUdalost(DajOdoslanie(d)))
                    If info IsNot Nothing AndAlso info.Polozky.Contains(pol.Oid) Then
                        Return UpozorniDemo(d,
                            $"Položku odoslanej eFaktúry nie je možné odstrániť. Položka EcoSunu č. {pol.iPoradieRiadku} ovplyvňuje odoslaný obsah XML (riadky, poznámku alebo celkové sumy). Odoslané: {pol.Popis}; aktuálne: odstránenie položky. Polia: Nazov, PoznamkaText, množstvo, ceny a DPH.",
                            $"Odstránenie položky EcoSunu č. {pol.iPoradieRiadku}: {pol.Popis}. Polia: Nazov, PoznamkaText, množstvo, ceny a DPH.")
                    End If
                Catch ex As Exception
                    ' If the audit cannot be read, the deletion is blocked unless the send was in
                    ' demo mode.
                    Return UpozorniDemo(d,
                        "Doklad bol odoslaný do eFaktúry a aktuálne sa nezhoduje s údajmi pri odoslaní. FA sa po odoslaní nesmie zmeniť. Detail: " &
                        ex.Message, ex.Message)
                End Try
            Else
                Dim sprava As String = Skontroluj(d)
                If sprava IsNot Nothing Then Return sprava
            End If
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' DTDs are prohibited and no resolver is set, so a document containing a DTD throws instead of
    ''' being loaded.
    ''' </summary>
    Private Shared Function NastaveniaXml() As Xml.XmlReaderSettings
        Return New Xml.XmlReaderSettings() With {
            .DtdProcessing = Xml.DtdProcessing.Prohibit,
            .XmlResolver = Nothing}
    End Function

    ''' <summary>
    ''' Parses the XML and removes the ignored paths. Each path is walked from the root, following
    ''' every child with the step's name at each level. For example,
    ''' "cac:LegalMonetaryTotal/cbc:PayableAmount" collects every LegalMonetaryTotal under the root,
    ''' then every PayableAmount under those, and removes them all. Prefixes other than cac or cbc
    ''' throw.
    ''' </summary>
    Private Shared Function NacitajXml(xml As String, ignorovane As IEnumerable(Of String)) As XElement
        Dim doc As XElement
        Using vstup As New IO.StringReader(xml)
            Using citac As System.Xml.XmlReader = System.Xml.XmlReader.Create(vstup, NastaveniaXml())
                doc = XDocument.Load(citac).Root
            End Using
        End Using
        If doc Is Nothing Then Throw New IO.InvalidDataException("XML nemá koreňový element.")

        For Each poleCesta As String In ignorovane
            Dim miesta As IEnumerable(Of XElement) = New XElement() {doc}
            For Each uzol As String In poleCesta.Split("/"c)
                Dim cast As String() = uzol.Split(":"c)
                If cast.Length <> 2 OrElse (cast(0) <> "cac" AndAlso cast(0) <> "cbc") _
                    Then Throw New ArgumentException("Neplatná cesta ignorovaného XML poľa: " & poleCesta)
                Dim menoUzla As XName = If(cast(0) = "cac", Cac, Cbc) + cast(1)
                miesta = miesta.SelectMany(Function(p) p.Elements(menoUzla)).ToList()
            Next
            ' The matches are copied with ToList first, so removing elements does not disturb the
            ' sequence being enumerated.
            For Each prvok As XElement In miesta.ToList()
                prvok.Remove()
            Next
        Next
        Return doc
    End Function

    ''' <summary>
    ''' Porovná XML odoslané do eFaktúry so XML zreprodukovaným z aktuálneho dokladu.
    ''' </summary>
    Public Shared Function PorovnajXml(povodne As String, aktualne As String, Optional ignorovane As IEnumerable(Of String) = Nothing) As List(Of String)
        ' Nothing selects the default ignored paths, while an empty collection ignores nothing.
        Dim ignorovanePolia As IEnumerable(Of String) = If(ignorovane, IgnorovanePolia)
        Dim pov = NacitajXml(povodne, ignorovanePolia)
        Dim akt = NacitajXml(aktualne, ignorovanePolia)

        Dim rozdiely As New List(Of String)
        ' The path starts with the root's local name, e.g. "Invoice", and grows with each level of
        ' recursion.
        PorovnajPrvok(pov, akt, pov.Name.LocalName, rozdiely)
        Return rozdiely
    End Function

    Private Shared Sub PorovnajPrvok(stary As XElement, novy As XElement, cesta As String, rozdiely As List(Of String))
        ' Recursion stops once 30 differences are recorded, because PridajRozdiel then appends its
        ' limit note.
        If rozdiely.Count >= 30 Then Return
        ' A missing element or a different name is reported once, with the whole text of the
        ' subtree, and that branch is not descended further.
        If stary Is Nothing OrElse novy Is Nothing OrElse stary.Name <> novy.Name _
            Then PridajRozdiel(cesta, If(stary Is Nothing, "(chýba)", stary.Value), If(novy Is Nothing, "(chýba)", novy.Value), rozdiely) : Return

        ' Compares the union of attribute names, skipping namespace declarations. VB treats a
        ' Nothing string as equal to "", so the second test is what reports a missing attribute
        ' against an empty one.
        For Each atribut As XName In (stary.Attributes().Concat(novy.Attributes()).Where(Function(a) Not a.IsNamespaceDeclaration).Select(Function(a) a.Name).Distinct())
            Dim lava As XAttribute = stary.Attribute(atribut)
            Dim prava As XAttribute = novy.Attribute(atribut)
            If CStr(lava) <> CStr(prava) OrElse (lava Is Nothing) <> (prava Is Nothing) _
                Then PridajRozdiel(cesta & "/@" & atribut.ToString(), If(CStr(lava), "(chýba)"), If(CStr(prava), "(chýba)"), rozdiely)
        Next
        ' Leaves on both sides are compared by text. If only one side has children, comparison
        ' continues with its child elements.
        If Not stary.HasElements AndAlso Not novy.HasElements Then
            If stary.Value <> novy.Value Then PridajRozdiel(cesta, stary.Value, novy.Value, rozdiely)
            Return
        End If

        Dim stareDeti As List(Of XElement) = stary.Elements().ToList()
        Dim noveDeti As List(Of XElement) = novy.Elements().ToList()
        ' Same child count with different name order is reported once as an ordering difference.
        ' Children are then grouped by name and paired by position, e.g. old A,B,B and new A,B
        ' compare B[1] with B[1], and B[2] with "(chýba)".
        If stareDeti.Count = noveDeti.Count AndAlso Not stareDeti.Select(Function(p) p.Name).SequenceEqual(noveDeti.Select(Function(p) p.Name)) _
            Then PridajRozdiel(cesta & "/(poradie elementov)", String.Join(", ", stareDeti.Select(Function(p) p.Name.LocalName)), String.Join(", ", noveDeti.Select(Function(p) p.Name.LocalName)), rozdiely)

        For Each meno As XName In stareDeti.Concat(noveDeti).Select(Function(p) p.Name).Distinct()
            Dim stareVybrane As List(Of XElement) = stareDeti.Where(Function(p) p.Name = meno).ToList()
            Dim noveVybrane As List(Of XElement) = noveDeti.Where(Function(p) p.Name = meno).ToList()
            For poradie As Integer = 0 To Math.Max(stareVybrane.Count, noveVybrane.Count) - 1
                ' The 1-based index is added only when the name occurs more than once on either
                ' side.
                Dim suffix As String = If(Math.Max(stareVybrane.Count, noveVybrane.Count) > 1,
                    $"[{poradie + 1}]", String.Empty)
                ' Names outside cac and cbc are shown with their namespace in braces.
                Dim prefix As String = If(meno.Namespace = Cac, "cac:", If(meno.Namespace = Cbc, "cbc:", "{" & meno.NamespaceName & "}"))
                PorovnajPrvok(stareVybrane.ElementAtOrDefault(poradie), noveVybrane.ElementAtOrDefault(poradie),
                    cesta & "/" & prefix & meno.LocalName & suffix, rozdiely)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adding the 30th difference also appends a notice as the 31st entry. After that, every
    ''' further call returns early because the count is 30 or more.
    ''' </summary>
    Private Shared Sub PridajRozdiel(cesta As String, pred As String, po As String, rozdiely As List(Of String))
        If rozdiely.Count >= 30 Then Return

        rozdiely.Add($"XML {cesta}: odoslané '{SkratHodnotu(pred)}', aktuálne '{SkratHodnotu(po)}'. EcoSun – ovplyvňujú: {DajPolia(cesta)}.")
        If rozdiely.Count = 30 Then rozdiely.Add("Zobrazených je prvých 30 rozdielov.")
    End Sub

    ''' <summary>
    ''' Null becomes empty, line breaks become spaces, and values over 180 characters are cut to 180
    ''' plus an ellipsis.
    ''' </summary>
    Private Shared Function SkratHodnotu(hodnota As String) As String
        hodnota = If(hodnota, String.Empty).Replace(vbCr, " ").Replace(vbLf, " ")
        Return If(hodnota.Length > 180, hodnota.Substring(0, 180) & "…", hodnota)
    End Function

    Private Shared Function DajPolia(cesta As String) As String
        If cesta.EndsWith("/@currencyID") Then Return "Mena.KodMeny"
        If cesta.EndsWith("/@unitCode") Then Return "MJ položky"

        If cesta.Contains("AdditionalDocumentReference") Then Return "pôvodná príloha dokladu: NazovSuboru, Popis, Pripona a Data"
        If cesta.Contains("AccountingSupplierParty") Then Return "VlastnaOrganizacia: Nazov, ICO, DIC, ICDPH, Peppol identifikátor, FakturacnaAdresa a kontakt; nastavenie ObchodnyRegister"
        If cesta.Contains("AccountingCustomerParty") Then Return "Organizacia, OrganizaciaNazov, ICDPH, FakturacnaAdresa a kontakt odberateľa, Peppol identifikátor"
        If cesta.Contains("InvoiceLine") OrElse cesta.Contains("CreditNoteLine") Then
            ' These are substring tests on the whole path, so names such as PriceAmount or
            ' BaseQuantity also match inside a line.
            If cesta.Contains("Price") Then Return "CenaBezDph/CmCenaBezDph a zľavy položky"
            If cesta.Contains("Quantity") Then Return "Vydaj (pri PDFV Vydaj + Prijem zdrojovej položky), MJ"
            If cesta.Contains("TaxCategory") Then Return "DphSadzba, DphPlnenie a daňový režim položky"
            If cesta.Contains("SellersItemIdentification") Then Return "Cislo položky alebo Katalog.Cislo"
            If cesta.Contains("BuyersItemIdentification") Then Return "číslo karty partnera"
            If cesta.EndsWith("Name") Then Return "Nazov/PoznamkaText položky (alias Popis; pri PDFV zdrojová predfaktúra/objednávka)"
            If cesta.EndsWith("Note") Then Return "PoznamkaText položky"
            Return "položky dokladu: PoradieRiadku, Popis, Vydaj/Prijem, MJ, ceny, zľavy a DPH"
        End If
        If cesta.Contains("TaxTotal") OrElse cesta.Contains("LegalMonetaryTotal") OrElse cesta.Contains("AllowanceCharge") _
            Then Return "položky, ceny a zľavy; rozpis DPH, Celkom/CmCelkom, Dph a Zaokruhlenie/CmZaokruhlenie"
        If cesta.Contains("PaymentMeans") Then Return "FormaUhrady, VS, VlastnyBU (IBAN, Swift), BankovyUcet a Organizacia.CisloMandatu"
        If cesta.Contains("Delivery") Then Return "DatumDanPln a AdresaDorucenia"
        If cesta.Contains("BillingReference") Then Return "CisloPovodnejFA a DatumV pôvodnej faktúry"
        If cesta.Contains("OrderReference") Then Return "CisloExternejOBJ a pripojené objednávky (CisloOBJ)"
        If cesta.Contains("DespatchDocumentReference") Then Return "Cislo dodacieho listu a Typ.TypPohybu"

        ' Header fields are matched on the last path step only, so an indexed step such as
        ' "cbc:Note[2]" falls through to the generic text.
        Select Case cesta.Split("/"c).Last()
            Case "cbc:ID" : Return "CisloFa"
            Case "cbc:IssueDate" : Return "DatumV"
            Case "cbc:DueDate" : Return "DatumSplatnosti"
            Case "cbc:TaxPointDate" : Return "DatumDanPln"
            Case "cbc:InvoiceTypeCode", "cbc:CreditNoteTypeCode" : Return "FA, Dobropis a Typ.TypPohybu"
            Case "cbc:DocumentCurrencyCode", "cbc:TaxCurrencyCode" : Return "Mena.KodMeny"
            Case "cbc:BuyerReference" : Return "OrganizaciaNazov"
            Case "cbc:Note" : Return "TextVrchnyText, TextSpodnyText, Dph68d a informačné položky"
            Case Else : Return "údaje dokladu a súvisiace číselníky v exportnom mapovaní Peppol"
        End Select
    End Function

    ''' <summary>
    ''' Shape of the parameters serialized into the audit request. Prilohy and Polozky hold the Oids
    ''' of the attachments and items that were exported.
    ''' </summary>
    Public Class ParametreOdoslania
        Public VerziaFinancnehoExportu As Integer
        Public VolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia
        Public Prilohy As List(Of Guid)
        Public Polozky As List(Of Guid)
    End Class

    ''' <summary>
    ''' Scope returned by ZacniOznamovanieDemo. Only the scope that created the entry holds its
    ''' state and can remove it.
    ''' </summary>
    Private Class RozsahOznamovDemo : Implements IDisposable
        Private ReadOnly Uow As UnitOfWorkSun
        Private ReadOnly Oznamy As OznamyDemo

        Public Sub New(pracovnaJednotka As UnitOfWorkSun, aktivneOznamy As OznamyDemo)
            Me.Uow = pracovnaJednotka
            Me.Oznamy = aktivneOznamy
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            If Me.Oznamy Is Nothing Then Return

            Dim ulozene As OznamyDemo = Nothing
            ' The entry is removed only while it is still this scope's instance, so disposing a
            ' stale scope cannot drop a newer one. A second Dispose finds no entry and does
            ' nothing.
            If DemoOznamy.TryGetValue(Me.Uow, ulozene) AndAlso ulozene Is Me.Oznamy _
                Then DemoOznamy.Remove(Me.Uow)
        End Sub
    End Class
End Class
