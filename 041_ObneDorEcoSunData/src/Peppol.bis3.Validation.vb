' Validates Peppol BIS 3 UBL invoices and credit notes in ordered layers and returns a pass flag
' plus message lines tagged as "[LAYER][CLASS] text". Validacia serializes the document lazily and
' hands it to up to three layer delegates: XML structure, then the SK layer, then a reflection
' walk that runs data-annotation validation over the object model. The structure layer runs XSD
' validation and then the EN16931 and PEPPOL Schematron stylesheets, all compiled once from
' embedded resources into shared lazy caches. A layer that fails, or that leaves an ERROR or
' NEOVERENE line, stops the layers after it. PeppolSkValidator checks a UBL XmlDocument against a
' PeppolSkKontext of the kind that ValidaciaSkZakon_DajKontext builds.
Imports System.ComponentModel.DataAnnotations
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports Saxon.Api

''' <summary>
''' Instance members validate one export using its parameters and serializer. The Shared members
''' (the schema and stylesheet caches, the raw-XML structure check and the CustomValidation_*
''' checks) need no instance.
''' </summary>
Friend NotInheritable Class PeppolValidation
    Inherits PeppolBase

    ''' <summary>
    ''' The base URIs are attached to readers and to the XDM builder so that relative references and
    ''' error locations have an absolute anchor. The *Resource constants are suffixes that
    ''' PeppolValidacia_OtvorResource matches against embedded manifest resource names.
    ''' </summary>
    Private Const PeppolValidaciaXmlBaseUri As String = "https://validation.example/peppol/invoice.xml"
    Private Const PeppolValidaciaSchemaInvoiceBaseUri As String = "https://validation.example/ubl-2.1/maindoc/UBL-Invoice-2.1.xsd"
    Private Const PeppolValidaciaSchemaInvoiceResource As String = ".UBL-Invoice-2.1.xsd"
    Private Const PeppolValidaciaSchemaCreditNoteBaseUri As String = "https://validation.example/ubl-2.1/maindoc/UBL-CreditNote-2.1.xsd"
    Private Const PeppolValidaciaSchemaCreditNoteResource As String = ".UBL-CreditNote-2.1.xsd"
    Private Const PeppolValidaciaCenResource As String = ".CEN-EN16931-UBL.xslt"
    Private Const PeppolValidaciaBisResource As String = ".PEPPOL-EN16931-UBL.xslt"
    ''' <summary>
    ''' Both caches are built on first use and then shared by all calls and threads. A Lazy created
    ''' with a value factory in its default thread-safety mode runs the factory once, and if loading
    ''' throws, later calls get the same exception again rather than a retry.
    ''' </summary>
    Private Shared ReadOnly PeppolValidaciaSchemas As New Lazy(Of XmlSchemaSet)(AddressOf PeppolValidacia_NacitajSchemas)
    Private Shared ReadOnly PeppolValidaciaSchematron As New Lazy(Of PeppolValidacia_SchematronBundle)(AddressOf PeppolValidacia_NacitajSchematron)

    ''' <summary>
    ''' Turns the object model into the XML string that the structure and SK layers read.
    ''' </summary>
    Private ReadOnly serializacia As PeppolSerialization

    Friend Sub New(pParametre As Peppol.PeppolParams, pVolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia, serializacia As PeppolSerialization)
        MyBase.New(pParametre, pVolitelnePolia)
        Me.serializacia = serializacia
    End Sub

    ''' <summary>
    ''' Runs the enabled layers and then appends the conversion warnings collected on the document.
    ''' ok reflects only the layers, so those warnings never change it. For a null document, the
    ''' structure delegate reports the missing input. The EcoSun walk returns no results for a null
    ''' model and so passes.
    ''' </summary>
    Public Function Validacia(PeppolObjekt As Peppol.PeppolBis3Document, doklad As tDokladFS) As (ok As Boolean, message As String)
        Log($"Validacia(): FA={PeppolObjekt?.P001_BT1_ID}")
        ' Serialization happens at most once, and only when the structure or SK delegate reads
        ' Value. If those layers are disabled, or are never reached because an earlier layer
        ' stopped the chain, no XML is produced.
        Dim FArObsah As New Lazy(Of String)(Function() serializacia.Serializuj(PeppolObjekt))
        Dim vysledok = Validacia_VykonajVrstvy(
            Function()
                ' The null check sits inside the delegate, so it only happens when the structure
                ' layer is enabled.
                If PeppolObjekt Is Nothing Then Return (False, "[PEPPOL] eFaktúra na validáciu nie je zadaná.")
                Return ValidaciaPeppolStruktura(FArObsah.Value, Parametre?.ADE)
            End Function,
            Function() ValidaciaSkZakon(FArObsah.Value, PeppolObjekt, doklad, Parametre?.ADE),
            Function() ValidaciaEcosun(PeppolObjekt),
            Parametre.ValidatePeppolStructure,
            Parametre.ValidateSkZakon,
            Parametre.ValidateEcosunPravidla)

        Dim vybraneSpravy As New List(Of String)
        ' The layer summary comes first, followed by the conversion warnings. The warnings are
        ' added even when every layer is switched off.
        If vysledok.message.IsNotEmpty Then vybraneSpravy.Add(vysledok.message)
        If PeppolObjekt IsNot Nothing Then vybraneSpravy.AddRange(PeppolObjekt.UpozorneniaKonverzie)
        Return (vysledok.ok, String.Join(ControlChars.NewLine, vybraneSpravy))
    End Function

    ''' <summary>
    ''' Runs the three checks in the fixed order STRUKTURA, SK, ECOSUN. The four arrays are
    ''' parallel: index i pairs a tag, a log name, a delegate and an on/off switch. A disabled layer
    ''' only adds an INFO line and never stops the chain. When an enabled layer stops the chain, the
    ''' loop exits at once, so later layers add no lines at all.
    ''' </summary>
    Private Function Validacia_VykonajVrstvy(struktura As Func(Of (ok As Boolean, message As String)), sk As Func(Of (ok As Boolean, message As String)), ecosun As Func(Of (ok As Boolean, message As String)), validatePeppolStructure As Boolean, validateSkZakon As Boolean, validateEcosunPravidla As Boolean) As (ok As Boolean, message As String)
        Dim vrstvy() As String = {"STRUKTURA", "SK", "ECOSUN"}
        Dim nazvy() As String = {"Peppol štruktúra", "SK zákon", "EcoSun"}
        Dim kontroly = {struktura, sk, ecosun}
        Dim zapnute() As Boolean = {validatePeppolStructure, validateSkZakon, validateEcosunPravidla}
        Dim spravy As New List(Of String)
        Dim pokracuj As Boolean = True

        For i = 0 To kontroly.Length - 1
            If Not zapnute(i) Then
                spravy.Add($"[{vrstvy(i)}][INFO] Kontrola je vypnutá.")
                Continue For
            End If

            If Not pokracuj Then
                spravy.Add($"[{vrstvy(i)}][NEOVERENE] Fáza nevykonaná po zastavení predchádzajúcej kontroly.")
                Continue For
            End If

            Dim vetva As (ok As Boolean, message As String)
            ' An exception from a delegate becomes a failed result tagged with that layer. One
            ' broken layer therefore still yields a readable line and stops the chain, instead of
            ' escaping to the caller.
            Try
                vetva = kontroly(i).Invoke()
            Catch ex As Exception
                Log($"Validacia(): {vrstvy(i)} - " & ex.ToString)
                vetva = (False, $"[{vrstvy(i)}][ERROR] Kontrolu sa nepodarilo dokončiť: {ex.GetBaseException.Message}")
            End Try

            ' The layer's raw message is normalized before the stop test, so aliases such as FATAL
            ' or CHYBA already read as ERROR here.
            Dim vetvaSpravy = Validacia_OznacSpravy(vrstvy(i), vetva)
            spravy.AddRange(vetvaSpravy)
            ' A layer that returns ok=True can still stop the chain if any normalized line is
            ' tagged ERROR or NEOVERENE. WARNING and INFO lines let the chain continue. Example: a
            ' structure result that passes with only "[PEPPOL][WARNING] ..." lines moves on to the
            ' SK layer.
            pokracuj = vetva.ok AndAlso Not vetvaSpravy.Any(Function(s) Regex.IsMatch(s, "^\[[^\]]+\]\[(ERROR|NEOVERENE)\]"))
            If Not pokracuj Then
                Log("Validacia(): STOP - " & nazvy(i))
                Exit For
            End If
        Next

        Dim vystup = String.Join(ControlChars.NewLine, spravy)
        If pokracuj Then Log("Validacia(): OK")
        Log($"Validacia(): ok={pokracuj}{ControlChars.NewLine}{vystup}")
        ' The returned flag is the pokracuj value after the last layer that ran. When every layer
        ' is disabled, the result is True with three INFO lines.
        Return (pokracuj, vystup)
    End Function

    ''' <summary>
    ''' Turns one layer's message into tagged lines. A line that already starts with a known tag
    ''' keeps its layer and class. Any other line gets the calling layer and a class taken from ok:
    ''' INFO when ok, ERROR when not.
    ''' </summary>
    Private Shared Function Validacia_OznacSpravy(vrstva As String, vysledok As (ok As Boolean, message As String)) As List(Of String)
        Dim spravy As New List(Of String)
        ' Splits on LF or CRLF and drops blank lines. Each remaining line is normalized on its
        ' own, so a multi-line message becomes several tagged lines.
        For Each riadok In Regex.Split(If(vysledok.message, String.Empty), "\r?\n").Where(Function(s) Not String.IsNullOrWhiteSpace(s))
            Dim vrstvaSpravy = vrstva
            Dim trieda = If(vysledok.ok, "INFO", "ERROR")
            Dim text = riadok
            ' Example with layer STRUKTURA and ok=False: "[XSD][ERROR] m" stays "[XSD][ERROR] m",
            ' and plain "m" becomes "[STRUKTURA][ERROR] m". For "[PEPPOL][INFORMATION] m", the
            ' optional class group does not match, so the text keeps "[INFORMATION] m" and the
            ' class falls back to ERROR. Matching ignores case, and the layer and class are
            ' upper-cased.
            Dim match = Regex.Match(riadok, "^\[(XSD|EN16931|PEPPOL|STRUKTURA|SK|ECOSUN)\](?:\[(ERROR|FATAL|CHYBA|WARNING|WARN|NEOVERENE|INFO|VALIDATOR)\])?\s*(.*)$", RegexOptions.IgnoreCase)
            If match.Success Then
                vrstvaSpravy = match.Groups(1).Value.ToUpperInvariant
                If match.Groups(2).Success Then trieda = match.Groups(2).Value.ToUpperInvariant
                text = match.Groups(3).Value
            End If
            ' Collapsing the aliases means the stop test only needs to look for ERROR and
            ' NEOVERENE. For example, "[SK][CHYBA] x" becomes "[SK][ERROR] x" and "[X][WARN]"
            ' style classes become WARNING.
            If trieda = "FATAL" OrElse trieda = "CHYBA" OrElse trieda = "VALIDATOR" Then trieda = "ERROR"
            If trieda = "WARN" Then trieda = "WARNING"
            spravy.Add($"[{vrstvaSpravy}][{trieda}] {text}")
        Next
        Return spravy
    End Function

    ''' <summary>
    ''' Instance overload: serializes with this instance's serializer and passes the parameters' ADE
    ''' along for logging.
    ''' </summary>
    Public Function ValidaciaPeppolStruktura(FA As Peppol.PeppolBis3Document) As (ok As Boolean, message As String)
        Log($"ValidaciaPeppolStruktura(): FA={FA?.P001_BT1_ID}")
        If FA Is Nothing Then
            Dim chyba = $"[PEPPOL] eFaktúra na validáciu nie je zadaná."
            Log(chyba)
            Return (False, chyba)
        End If
        Return ValidaciaPeppolStruktura(serializacia.Serializuj(FA), Parametre?.ADE)
    End Function

    ''' <summary>
    ''' Overload for raw XML with no application data, so logging receives Nothing.
    ''' </summary>
    Public Shared Function ValidaciaPeppolStruktura(xmlObsah As String) As (ok As Boolean, message As String)
        Return ValidaciaPeppolStruktura(xmlObsah, Nothing)
    End Function

    ''' <summary>
    ''' Runs the XSD check, then EN16931, then PEPPOL, collecting errors and warnings into separate
    ''' lists. ok is True exactly when no error line was collected. Each phase that was not reached
    ''' or did not finish adds a NEOVERENE marker. Empty or whitespace-only input fails at once,
    ''' with no markers.
    ''' </summary>
    Friend Shared Function ValidaciaPeppolStruktura(xmlObsah As String, ade As AplikaciaDataEcosun) As (ok As Boolean, message As String)
        Log($"ValidaciaPeppolStruktura(XML): počet znakov={(If(xmlObsah, String.Empty)).Length}", ade)
        If String.IsNullOrWhiteSpace(xmlObsah) Then
            Dim chyba = $"[PEPPOL] XML na validáciu je prázdne."
            Log(chyba, ade)
            Return (False, chyba)
        End If

        Dim chyby As New List(Of String)
        Dim upozornenia As New List(Of String)
        Dim xsdDokoncene, enDokoncene, peppolDokoncene As Boolean

        Try
            PeppolValidacia_ValidujXsd(xmlObsah, chyby, upozornenia)
            xsdDokoncene = True
            ' XSD warnings do not block the Schematron phases. Any XSD error, including an
            ' unsupported root, skips both of them.
            If Not chyby.Any Then
                Dim bundle = PeppolValidaciaSchematron.Value
                ' One XDM tree is built and used by both stylesheets, so the XML is parsed only
                ' once for Schematron.
                Dim dokument = PeppolValidacia_VytvorXdmDokument(bundle.Processor, xmlObsah)
                PeppolValidacia_ValidujSchematron("EN16931", bundle.Cen, bundle.Processor, dokument, chyby, upozornenia)
                enDokoncene = True
                PeppolValidacia_ValidujSchematron("PEPPOL", bundle.Bis, bundle.Processor, dokument, chyby, upozornenia)
                peppolDokoncene = True
            End If
        Catch ex As Exception
            Log("ValidaciaPeppolStruktura(XML): Error - " & ex.ToString, ade)
            chyby.Add("[PEPPOL][VALIDATOR] " & ex.GetBaseException.Message)
        End Try

        ' Errors come first, then warnings, then the NEOVERENE markers. Example: malformed XML
        ' throws while the root is being read, so xsdDokoncene stays False. The output then holds
        ' the VALIDATOR line plus three NEOVERENE lines, and ok is False.
        Dim spravy = chyby.Concat(upozornenia).ToList
        If Not xsdDokoncene Then spravy.Add("[XSD][NEOVERENE] Fáza nebola dokončená.")
        If Not enDokoncene Then spravy.Add("[EN16931][NEOVERENE] Fáza nevykonaná alebo nedokončená po chybe validácie.")
        If Not peppolDokoncene Then spravy.Add("[PEPPOL][NEOVERENE] Fáza nevykonaná alebo nedokončená po chybe validácie.")
        Dim vystup = (Not chyby.Any, String.Join(ControlChars.NewLine, spravy))
        Log($"ValidaciaPeppolStruktura(XML): ok={vystup.Item1}" & If(spravy.Any, $"{ControlChars.NewLine}{vystup.Item2}", String.Empty), ade)
        Return vystup
    End Function

    ''' <summary>
    ''' Makes two passes over the same string. The first reads only the root element name and
    ''' rejects unsupported roots. The second streams the whole document through a schema-validating
    ''' reader. Messages go into the caller's lists; only XmlReader parse failures are thrown.
    ''' </summary>
    Private Shared Sub PeppolValidacia_ValidujXsd(xmlObsah As String, chyby As List(Of String), upozornenia As List(Of String))
        Dim schemas = PeppolValidaciaSchemas.Value
        Using korenCitac As New StringReader(xmlObsah)
            Dim korenNastavenia As New XmlReaderSettings
            korenNastavenia.DtdProcessing = DtdProcessing.Prohibit
            korenNastavenia.XmlResolver = Nothing
            Using citac = XmlReader.Create(korenCitac, korenNastavenia)
                ' MoveToContent skips the declaration, comments and whitespace, which leaves the
                ' reader on the root element.
                citac.MoveToContent()
                Dim koren As New XmlQualifiedName(citac.LocalName, citac.NamespaceURI)
                ' Return inside the Using blocks disposes both readers and leaves the Sub before
                ' the full validation pass. The caller sees the error that
                ' PeppolValidacia_OverKoren added.
                If Not PeppolValidacia_OverKoren(koren, schemas, chyby) Then Return
            End Using
        End Using

        ' ProcessIdentityConstraints enforces the schemas' key and unique constraints.
        ' ReportValidationWarnings sends warnings to the handler as well as errors.
        Dim nastavenia As New XmlReaderSettings With {
            .DtdProcessing = DtdProcessing.Prohibit,
            .XmlResolver = Nothing,
            .ValidationType = ValidationType.Schema,
            .Schemas = schemas,
            .ValidationFlags = XmlSchemaValidationFlags.ReportValidationWarnings Or XmlSchemaValidationFlags.ProcessIdentityConstraints}
        ' With a handler attached, schema errors are collected rather than thrown, so one pass
        ' lists every violation. The position suffix is appended only when the exception carries a
        ' line number greater than zero, for example "(riadok 12, pozícia 5)".
        AddHandler nastavenia.ValidationEventHandler,
            Sub(sender, e)
                Dim pozicia = String.Empty
                If e.Exception IsNot Nothing AndAlso e.Exception.LineNumber > 0 Then pozicia = $" (riadok {e.Exception.LineNumber}, pozícia {e.Exception.LinePosition})"
                Dim sprava = $"[XSD][{e.Severity.ToString.ToUpperInvariant}] {e.Message}{pozicia}"
                If e.Severity = XmlSeverityType.Warning Then
                    upozornenia.Add(sprava)
                Else
                    chyby.Add(sprava)
                End If
            End Sub
        Using obsahCitac As New StringReader(xmlObsah)
            Using validator = XmlReader.Create(obsahCitac, nastavenia, PeppolValidaciaXmlBaseUri)
                ' Reading every node is what drives the validation; the nodes themselves are not
                ' used.
                While validator.Read()
                End While
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Accepts only an Invoice or CreditNote root in its matching UBL namespace. It then also
    ''' requires that the compiled schema set declares that element globally. Each failure adds one
    ''' XSD ERROR line and returns False.
    ''' </summary>
    Private Shared Function PeppolValidacia_OverKoren(koren As XmlQualifiedName, schemas As XmlSchemaSet, chyby As List(Of String)) As Boolean
        Dim jeInvoice As Boolean = koren.Name = "Invoice" AndAlso koren.Namespace = PeppolXmlNamespaceInvoice
        Dim jeCreditNote As Boolean = koren.Name = "CreditNote" AndAlso koren.Namespace = PeppolXmlNamespaceCreditNote
        If Not jeInvoice AndAlso Not jeCreditNote Then
            chyby.Add($"[XSD][ERROR] Nepodporovaný koreň XML {{{koren.Namespace}}}{koren.Name}; podporovaný je UBL Invoice alebo UBL CreditNote.")
            Return False
        End If
        If Not schemas.GlobalElements.Contains(koren) Then
            chyby.Add($"[XSD][ERROR] V načítanej XSD schéme chýba deklarácia koreňa {{{koren.Namespace}}}{koren.Name}.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads both main UBL schemas from embedded resources into one set. The resolver is set on the
    ''' set and on the reader, so every imported or included XSD is also served from the assembly.
    ''' Compile must run before GlobalElements can be queried in PeppolValidacia_OverKoren.
    ''' </summary>
    Private Shared Function PeppolValidacia_NacitajSchemas() As XmlSchemaSet
        Dim resolver As New PeppolValidacia_EmbeddedXsdResolver
        Dim schemas As New XmlSchemaSet
        schemas.XmlResolver = resolver
        Dim nastavenia As New XmlReaderSettings
        nastavenia.DtdProcessing = DtdProcessing.Prohibit
        nastavenia.XmlResolver = resolver
        Using prud = PeppolValidacia_OtvorResource(PeppolValidaciaSchemaInvoiceResource)
            Using citac = XmlReader.Create(prud, nastavenia, PeppolValidaciaSchemaInvoiceBaseUri)
                schemas.Add(PeppolXmlNamespaceInvoice, citac)
            End Using
        End Using
        Using prud = PeppolValidacia_OtvorResource(PeppolValidaciaSchemaCreditNoteResource)
            Using citac = XmlReader.Create(prud, nastavenia, PeppolValidaciaSchemaCreditNoteBaseUri)
                schemas.Add(PeppolXmlNamespaceCreditNote, citac)
            End Using
        End Using
        schemas.Compile()
        Return schemas
    End Function

    ''' <summary>
    ''' Compiles the EN16931 and PEPPOL stylesheets once with a single Saxon processor. The
    ''' processor allows no URI protocols and no external functions, so running the stylesheets can
    ''' neither fetch resources nor call extension code.
    ''' </summary>
    Private Shared Function PeppolValidacia_NacitajSchematron() As PeppolValidacia_SchematronBundle
        Dim procesor As New Processor()
        procesor.SetProperty(Feature(Of String).ALLOWED_PROTOCOLS, "none")
        procesor.SetProperty(Feature(Of Boolean).ALLOW_EXTERNAL_FUNCTIONS, False)
        Dim kompilator = procesor.NewXsltCompiler()
        ' The compiler base URI anchors any relative references inside the stylesheets.
        kompilator.BaseUri = New Uri("https://validation.example/peppol/BIS-Billing-3.0.21/")
        Dim cen, bis As XsltExecutable
        Using prud = PeppolValidacia_OtvorResource(PeppolValidaciaCenResource)
            cen = kompilator.Compile(prud)
        End Using
        Using prud = PeppolValidacia_OtvorResource(PeppolValidaciaBisResource)
            bis = kompilator.Compile(prud)
        End Using
        Return New PeppolValidacia_SchematronBundle(procesor, cen, bis)
    End Function

    ''' <summary>
    ''' Parses the XML with DTDs prohibited and no resolver. The tree is built by the same Processor
    ''' whose compiled stylesheets and serializer are used in PeppolValidacia_ValidujSchematron.
    ''' </summary>
    Private Shared Function PeppolValidacia_VytvorXdmDokument(processor As Processor, xmlObsah As String) As XdmNode
        Dim nastavenia As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing}
        Using obsahCitac As New StringReader(xmlObsah)
            Using citac = XmlReader.Create(obsahCitac, nastavenia, PeppolValidaciaXmlBaseUri)
                Dim builder = processor.NewDocumentBuilder()
                builder.BaseUri = New Uri(PeppolValidaciaXmlBaseUri)
                Return builder.Build(citac)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs one compiled stylesheet and reads its SVRL output. Each failed-assert or
    ''' successful-report becomes one line of the form "[name][FLAG] id: text (miesto: location)".
    ''' Lines flagged warning go to upozornenia and all others go to chyby.
    ''' </summary>
    Private Shared Sub PeppolValidacia_ValidujSchematron(nazov As String, executable As XsltExecutable, processor As Processor, dokument As XdmNode, chyby As List(Of String), upozornenia As List(Of String))
        Using vystup As New MemoryStream()
            Dim transformer = executable.Load()
            transformer.InitialContextNode = dokument
            transformer.Run(processor.NewSerializer(vystup))
            ' The stream is rewound so that XmlDocument.Load reads the SVRL that was just written.
            vystup.Position = 0
            Dim svrl As New XmlDocument With {.XmlResolver = Nothing}
            svrl.Load(vystup)
            ' Matching by local-name() ignores the SVRL namespace prefix. When no rule fired at
            ' all, nothing in the document matched the stylesheet, and that is reported as an
            ' error rather than an empty pass.
            Dim pravidla = svrl.SelectNodes("//*[local-name()='fired-rule']")
            If pravidla Is Nothing OrElse pravidla.Count = 0 Then
                chyby.Add($"[{nazov}][VALIDATOR] Na dokument sa neuplatnilo žiadne pravidlo.")
                Return
            End If
            Dim nalezy = svrl.SelectNodes("//*[local-name()='failed-assert' or local-name()='successful-report']")
            If nalezy Is Nothing Then Return
            For Each nalez As XmlNode In nalezy
                Dim id = PeppolValidacia_Atribut(nalez, "id")
                ' id falls back to role, and flag falls back to role and then to "fatal". A report
                ' with neither id nor flag therefore reads "[PEPPOL][FATAL] role: text". After
                ' normalization by Validacia_OznacSpravy, that line becomes ERROR.
                If String.IsNullOrWhiteSpace(id) Then id = PeppolValidacia_Atribut(nalez, "role")
                Dim flag = PeppolValidacia_Atribut(nalez, "flag")
                If String.IsNullOrWhiteSpace(flag) Then flag = PeppolValidacia_Atribut(nalez, "role")
                If String.IsNullOrWhiteSpace(flag) Then flag = "fatal"
                Dim textUzol = nalez.SelectSingleNode("*[local-name()='text']")
                ' Collapsing whitespace runs turns multi-line SVRL text into one message line, so
                ' the later split on line breaks keeps each finding whole.
                Dim textSpravy = If(textUzol Is Nothing, String.Empty, Regex.Replace(textUzol.InnerText, "\s+", " ").Trim())
                Dim umiestnenie = PeppolValidacia_Atribut(nalez, "location")
                Dim miesto = If(String.IsNullOrWhiteSpace(umiestnenie), String.Empty, $" (miesto: {umiestnenie})")
                Dim sprava = $"[{nazov}][{flag.ToUpperInvariant()}] {id}: {textSpravy}{miesto}"
                ' Only the flag "warning" (in any letter case) counts as a warning. Every other
                ' flag, such as "fatal" or "information", is added to chyby and makes the
                ' structure layer fail.
                If String.Equals(flag, "warning", StringComparison.OrdinalIgnoreCase) Then
                    upozornenia.Add(sprava)
                Else
                    chyby.Add(sprava)
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Returns an empty string when the node has no attribute collection or lacks the attribute.
    ''' Callers can then test with IsNullOrWhiteSpace instead of checking for Nothing.
    ''' </summary>
    Private Shared Function PeppolValidacia_Atribut(node As XmlNode, nazov As String) As String
        If node.Attributes Is Nothing OrElse node.Attributes.ItemOf(nazov) Is Nothing Then Return String.Empty
        Return node.Attributes.ItemOf(nazov).Value
    End Function

    ''' <summary>
    ''' Takes the first manifest resource whose name ends with the suffix, ignoring case. Because
    ''' each suffix starts with a dot, ".UBL-Invoice-2.1.xsd" matches "X.UBL-Invoice-2.1.xsd" but
    ''' not "XUBL-Invoice-2.1.xsd". Throws when nothing matches. The caller owns the returned stream
    ''' and must dispose it.
    ''' </summary>
    Private Shared Function PeppolValidacia_OtvorResource(resourceSuffix As String) As Stream
        Dim zostava = GetType(Peppol).Assembly
        Dim nazovResource = zostava.GetManifestResourceNames().FirstOrDefault(Function(name) name.EndsWith(resourceSuffix, StringComparison.OrdinalIgnoreCase))
        If String.IsNullOrWhiteSpace(nazovResource) Then Throw New InvalidOperationException("Chýba vložený Peppol validačný resource: " & resourceSuffix)
        Dim prud = zostava.GetManifestResourceStream(nazovResource)
        If prud Is Nothing Then Throw New InvalidOperationException("Peppol validačný resource sa nepodarilo načítať: " & nazovResource)
        Return prud
    End Function

    Private Function ValidaciaSkZakon(xmlObsah As String, peppolObjekt As Peppol.PeppolBis3Document, doklad As tDokladFS, ADE As AplikaciaDataEcosun) As (ok As Boolean, message As String)
        Return (True, String.Empty)
    End Function

    ''' <summary>
    ''' Builds the SK context from the Peppol document and the source record. It fills both parties'
    ''' identities, the tax and delivery dates, and the expected VAT rate per line. The flags that
    ''' are set to constant values are assigned explicitly so the validator reads them as known
    ''' rather than unset.
    ''' </summary>
    Private Function ValidaciaSkZakon_DajKontext(PeppolObjekt As Peppol.PeppolBis3Document, doklad As tDokladFS) As Peppol.PeppolSkKontext
        Dim kontext As New Peppol.PeppolSkKontext()
        Dim povodnyDoklad = doklad.PovodnyDoklad
        ' When any invoice line has category "O", both parties' IcDphPrePlnenie is left empty.
        ' PeppolSkValidator.ValidujIdentitu then expects no VAT ID for either party in the XML.
        Dim mimoPredmetDph As Boolean = PeppolObjekt.P179_BG25_InvoiceLine.Any(Function(pol) pol.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.P211_BT151_ID = "O")
        kontext.MiestoZdaneniaSk = True
        Dim vlastnaOrganizacia = doklad.VlastnaOrganizacia
        kontext.DodavatelJePlatitelDph = vlastnaOrganizacia.ICDPH.IsNotEmpty
        kontext.Dodavatel = New Peppol.PeppolSkIdentita With {
            .IcDphPrePlnenie = If(mimoPredmetDph, String.Empty, vlastnaOrganizacia.ICDPH),
            .ICO = vlastnaOrganizacia.ICO,
            .DIC = vlastnaOrganizacia.DIC,
            .FormaPlusObchRegPlusZapis = vlastnaOrganizacia.AplikaciaDataEcoSun.Nastavenia.Global.ObchodnyRegister}
        Dim organizacia = doklad.Organizacia
        kontext.Odberatel = New Peppol.PeppolSkIdentita With {
            .IcDphPrePlnenie = If(mimoPredmetDph, String.Empty, doklad.ICDPH),
            .ICO = organizacia.ICO,
            .DIC = organizacia.DIC,
            .FormaPlusObchRegPlusZapis = String.Empty}
        kontext.DatumDodaniaAleboPrijatiaPlatby = doklad.DatumDanPln
        ' A credit note that links to an original document takes the original's tax date.
        ' ValidujDph uses that date to choose the rate set.
        If PeppolObjekt.JeCreditNote AndAlso povodnyDoklad IsNot Nothing Then
            kontext.DatumDanovejPovinnosti = povodnyDoklad.DatumDanPln
        Else
            kontext.DatumDanovejPovinnosti = doklad.DatumDanPln
        End If
        kontext.ViacDatumovDanovejPovinnosti = False
        ' The keys are line order numbers as strings; ValidujDph compares them with each XML
        ' line's cbc:ID. ToDictionary throws ArgumentException if two lines share an order number.
        kontext.OcakavaneSadzbyRiadkov = doklad.Polozky.Cast(Of tPol)().ToDictionary(Function(pol) pol.iPoradieRiadku.ToString(), Function(pol) pol.DphSadzba.Percento)
        kontext.Samofakturacia = False
        kontext.DanNaZakladePrijatiaPlatby68d = doklad.Dph68d
        ' PovodnaFakturaObsahovalaText68d is set only when the 68d flag and an original document
        ' are both present. Otherwise it stays unset, and ValidujOsobitneRezimy issues a warning
        ' instead of an error.
        If doklad.Dph68d Then
            If povodnyDoklad IsNot Nothing Then kontext.PovodnaFakturaObsahovalaText68d = povodnyDoklad.Dph68d
        End If
        kontext.DanovyZastupca69a = False
        kontext.PovinneTextySuVSlovencine = True
        Return kontext
    End Function

    ''' <summary>
    ''' Walks the object graph from the model and joins every data-annotation failure into one
    ''' message. Any failure makes ok False. A null model yields no results and passes.
    ''' </summary>
    Private Function ValidaciaEcosun(model As Object) As (ok As Boolean, message As String)
        Log("ValidaciaEcosun()")
        Dim vysledky As New List(Of String)
        ' Reference equality ensures that objects shared between branches or forming cycles are
        ' validated once, and that the recursion ends.
        Dim navstivene As New HashSet(Of Object)(New ValidaciaEcosun_ReferenceComparer())
        ValidaciaEcosun_ValidujObjektRekurzivne(model, vysledky, navstivene, "", Nothing)
        If vysledky.Any Then
            Dim sprava = String.Join(ControlChars.NewLine, vysledky)
            Log("ValidaciaEcosun(): ok=False" & ControlChars.NewLine & sprava)
            Return (False, sprava)
        End If
        Log("ValidaciaEcosun(): ok=True")
        Return (True, String.Empty)
    End Function

    ''' <summary>
    ''' For each object, validation runs in this order: type-level attributes, then per-property
    ''' attributes, then IValidatableObject.Validate. The failures are recorded with the object's
    ''' path, and only then does the walk recurse into property values. Leaf types and objects
    ''' already visited return immediately.
    ''' </summary>
    Private Sub ValidaciaEcosun_ValidujObjektRekurzivne(model As Object, vysledky As List(Of String), navstivene As HashSet(Of Object), cesta As String, Optional rootInvoice As Peppol.PeppolBis3Document = Nothing)
        If model Is Nothing Then Return
        If ValidaciaEcosun_JeJednoduchyTyp(model.GetType()) Then Return
        If navstivene.Contains(model) Then Return
        navstivene.Add(model)
        ' The first PeppolBis3Document reached becomes rootInvoice and is passed to every
        ' descendant. Nested validators can then reach the whole document and its parameters
        ' through the context Items.
        If rootInvoice Is Nothing Then rootInvoice = TryCast(model, Peppol.PeppolBis3Document)

        Dim vysledkyValidacie As New List(Of ValidationResult)
        Dim polozky As New Dictionary(Of Object, Object)
        If rootInvoice IsNot Nothing Then
            polozky("PeppolInvoice") = rootInvoice
            ' The Items keys "PeppolInvoice" and "PeppolParams" are the ones
            ' CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia reads back.
            polozky("PeppolParams") = rootInvoice._params
        End If
        Dim kontext As New ValidationContext(model, Nothing, polozky)

        ' The True argument includes validation attributes inherited from base types.
        For Each atribut In model.GetType().GetCustomAttributes(GetType(ValidationAttribute), True).Cast(Of ValidationAttribute)()
            Dim vysledokAtributu = atribut.GetValidationResult(model, kontext)
            If vysledokAtributu IsNot Nothing Then vysledkyValidacie.Add(vysledokAtributu)
        Next

        ' Indexers and properties marked XmlIgnore are left out of both the property validation
        ' and the recursion. This list is reused for both loops, so each getter is called twice.
        Dim vlastnosti = model.GetType().GetProperties().Where(Function(p) p.CanRead AndAlso Not p.GetIndexParameters().Any() AndAlso Not p.IsDefined(GetType(XmlIgnoreAttribute), True)).ToList()
        For Each vlastnost In vlastnosti
            Dim hodnota = vlastnost.GetValue(model)
            Dim jeZlozeny As Boolean = hodnota IsNot Nothing AndAlso Not ValidaciaEcosun_JeJednoduchyTyp(hodnota.GetType())
            ' A complex value for which Serializacia_MaXmlHodnotu returns False, and whose
            ' property is not marked Required, is skipped. An empty optional sub-object therefore
            ' raises no property errors.
            If jeZlozeny AndAlso Not PeppolSerialization.Serializacia_MaXmlHodnotu(hodnota) AndAlso Not vlastnost.IsDefined(GetType(RequiredAttribute), True) Then Continue For
            Dim kontextVlastnosti As New ValidationContext(model, Nothing, polozky) With {.MemberName = vlastnost.Name}
            ' The MemberName set on the context is what custom validators see as
            ' validationContext.MemberName.
            ' CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia selects its rule by that
            ' name.
            Validator.TryValidateProperty(hodnota, kontextVlastnosti, vysledkyValidacie)
        Next

        Dim validovatelny = TryCast(model, IValidatableObject)
        If validovatelny IsNot Nothing Then
            vysledkyValidacie.AddRange(validovatelny.Validate(kontext).Where(Function(x) x IsNot Nothing))
        End If

        For Each vysledok In vysledkyValidacie
            ' Path example: a failure on member X of the third invoice line gives
            ' "P179_BG25_InvoiceLine(2).X: message". At the root the path is empty, so the line
            ' starts with ".X: message".
            Dim clenovia = If(vysledok.MemberNames.Any(), "." & String.Join(",", vysledok.MemberNames), "")
            vysledky.Add($"{cesta}{clenovia}: {vysledok.ErrorMessage}")
        Next

        For Each vlastnost In vlastnosti
            Dim hodnota = vlastnost.GetValue(model)
            If hodnota Is Nothing Then Continue For
            ' The same content-or-Required filter as above decides whether to descend into the
            ' value.
            If Not PeppolSerialization.Serializacia_MaXmlHodnotu(hodnota) AndAlso Not vlastnost.IsDefined(GetType(RequiredAttribute), True) Then Continue For
            Dim cestaVlastnosti = If(cesta.IsEmpty, vlastnost.Name, cesta & "." & vlastnost.Name)
            ' Strings implement IEnumerable of Char, so they are skipped before the collection
            ' branch.
            If TypeOf hodnota Is String Then Continue For
            If TypeOf hodnota Is IEnumerable Then
                Dim index As Integer = 0
                ' The index counts every element, including ones that are skipped, so "(2)" always
                ' names the element's position in the collection.
                For Each prvok In DirectCast(hodnota, IEnumerable)
                    If PeppolSerialization.Serializacia_MaXmlHodnotu(prvok) Then ValidaciaEcosun_ValidujObjektRekurzivne(prvok, vysledky, navstivene, $"{cestaVlastnosti}({index})", rootInvoice)
                    index += 1
                Next
            Else
                ValidaciaEcosun_ValidujObjektRekurzivne(hodnota, vysledky, navstivene, cestaVlastnosti, rootInvoice)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Types treated as leaves: they are validated only as property values and never walked into.
    ''' </summary>
    Private Function ValidaciaEcosun_JeJednoduchyTyp(typ As Type) As Boolean
        Return typ.IsPrimitive OrElse typ.IsEnum OrElse typ Is GetType(String) OrElse typ Is GetType(Date) OrElse typ Is GetType(DateTime) OrElse typ Is GetType(Decimal) OrElse typ Is GetType(Guid)
    End Function

    ''' <summary>
    ''' An empty or whitespace-only value passes. Only a FormatException from decoding is turned
    ''' into a failure; any other exception propagates.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolBase64(hodnota As Object) As ValidationResult
        Dim retazec = TryCast(hodnota, String)
        If String.IsNullOrWhiteSpace(retazec) Then Return ValidationResult.Success
        Try
            Convert.FromBase64String(retazec)
            Return ValidationResult.Success
        Catch ex As FormatException
            Return New ValidationResult("Obsah prílohy BT-125 musí byť platný base64.")
        End Try
    End Function

    ''' <summary>
    ''' Both relative and absolute URIs pass, as long as they are well formed. An empty value
    ''' passes.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolUri(hodnota As Object) As ValidationResult
        Dim retazec = TryCast(hodnota, String)
        If String.IsNullOrWhiteSpace(retazec) Then Return ValidationResult.Success
        If Uri.IsWellFormedUriString(retazec, UriKind.RelativeOrAbsolute) Then Return ValidationResult.Success
        Return New ValidationResult("Umiestnenie externého dokumentu BT-124 musí byť platné URI.")
    End Function

    ''' <summary>
    ''' Builds a regex from PeppolDatumFormat by escaping it and substituting the tokens. For a
    ''' format such as yyyy-MM-dd, the pattern is ^\d{4}-(0[1-9]|1[0-2])-(0[1-9]|[12]\d|3[01])$. The
    ''' pattern only limits digit ranges, so month 02 with day 30 passes it. TryParseExact then
    ''' rejects that value as not a real calendar date.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolDatum(hodnota As Object) As ValidationResult
        Dim retazec = TryCast(hodnota, String)
        If retazec.IsEmpty Then Return ValidationResult.Success
        Dim formatPrePouzivatela = PeppolDatumFormat.Replace("yyyy", "RRRR").Replace("MM", "MM").Replace("dd", "DD")
        Dim vzor = "^" & Regex.Escape(PeppolDatumFormat).Replace("yyyy", "\d{4}").Replace("MM", "(0[1-9]|1[0-2])").Replace("dd", "(0[1-9]|[12]\d|3[01])") & "$"
        If Not Regex.IsMatch(retazec, vzor) Then Return New ValidationResult($"Dátum ({retazec}) musí byť vo formáte {formatPrePouzivatela}.")
        Dim datum As Date
        If Not Date.TryParseExact(retazec, PeppolDatumFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then Return New ValidationResult($"Dátum ({retazec}) nie je platný kalendárny dátum.")
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Applies only when the validated object is a PeppolBis3Document. If BT-6 is set, it must be
    ''' three upper-case letters, equal to EUR, different from the document currency, recognized,
    ''' and accompanied by a BT-111 amount. If BT-6 is empty, the document currency must resolve to
    ''' EUR and no BT-111 amount may be present. Example: a USD document with BT-6 EUR and an amount
    ''' passes, while a USD document without BT-6 fails.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolSumuAMenuPreUctoADph(hodnota As Object, validationContext As ValidationContext) As ValidationResult
        If TryCast(validationContext.ObjectInstance, Peppol.PeppolBis3Document) Is Nothing Then Return ValidationResult.Success
        Dim dokument = DirectCast(validationContext.ObjectInstance, Peppol.PeppolBis3Document)
        Dim menaDph = dokument.P005_BT6_TaxCurrencyCode
        Dim menaDokladu = dokument.P004_BT5_DocumentCurrencyCode
        Dim sumaDph = dokument.P159_BT111_TaxTotalAccountingCurrency?.P159_BT111_TaxAmount?.Value
        If menaDph.IsNotEmpty Then
            If Not Regex.IsMatch(menaDph, "^[A-Z]{3}$") Then Return New ValidationResult($"Kód účtovnej meny ku DPH ({menaDph}) musí mať presne 3 znaky, všetky veľkými písmenami")
            If menaDph <> PeppolMenaEur Then Return New ValidationResult($"Kód účtovnej meny ku DPH ({menaDph}) musí byť EUR")
            If menaDph = menaDokladu Then Return New ValidationResult($"Kód účtovnej meny ku DPH ({menaDph}) nesmie byť rovnaký ako kód meny dokladu (nevpĺňa sa v takom prípade)")
            If Not PeppolExportImport.DajPeppolMenuPodlaInputKoduMeny(menaDph).Item1 Then Return New ValidationResult($"Kód účtovnej meny ku DPH ({menaDph}) nie je rozpoznaný podľa ISO 4217")
            If sumaDph.IsEmpty Then Return New ValidationResult($"Keď je vyplnený kód účtovnej meny DPH ({menaDph}), musí byť vyplnená aj suma v tejto mene ({sumaDph}).")
        End If
        If menaDph.IsEmpty Then
            If Not (PeppolExportImport.DajPeppolMenuPodlaInputKoduMeny(menaDokladu).Item2 = PeppolCodeLists.ePeppolCurrency.EUR) Then Return New ValidationResult($"V prípade, že mena dokladu ({menaDokladu}) je iná ako EUR, musí byť vyplnený aj Kód účtovnej meny ku DPH")
            If sumaDph.IsNotEmpty Then Return New ValidationResult($"Keď nie je vyplnený kód účtovnej meny DPH, nemôže byť vyplnená ani suma v tejto mene ({sumaDph}).")
        End If
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Rules are chosen by the type of the instance and the member being validated. For Invoice and
    ''' CreditNote, BT-7 and BT-8 are mutually exclusive, and a buyer reference or an order
    ''' reference ID must exist. For the supplier's legal entity, CompanyID and legal form are
    ''' checked against the company settings found through the PeppolParams item. Any other type or
    ''' member passes.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolPodmieneneVyzadovanePolia(hodnota As Object, validationContext As ValidationContext) As ValidationResult
        Dim clen = validationContext.MemberName
        Dim typ = validationContext.ObjectInstance.GetType()
        Dim jeTyp As Boolean = typ Is GetType(Peppol.PeppolBis3Invoice) OrElse typ Is GetType(Peppol.PeppolBis3CreditNote)
        If jeTyp Then
            Dim dokument = DirectCast(validationContext.ObjectInstance, Peppol.PeppolBis3Document)
            Select Case clen
                Case "P006_BT7_TaxPointDate", "P007_BT8_DescriptionCode"
                    If dokument.P006_BT7_TaxPointDate.IsNotEmpty AndAlso dokument.P007_BT8_DescriptionCode.IsNotEmpty Then Return New ValidationResult($"Nemôže byť súčasne vyplnený dátum daňového plnenia '{dokument.P006_BT7_TaxPointDate}' aj kód daňového plnenia '{dokument.P007_BT8_DescriptionCode}'.")
                Case "P009_BT10_BuyerReference", "P012_BT13_OrderReference"
                    If dokument.P009_BT10_BuyerReference.IsEmpty AndAlso (dokument.P012_BT13_OrderReference Is Nothing OrElse dokument.P012_BT13_OrderReference.P012_BT13_ID.IsEmpty) Then Return New ValidationResult("Identifikátor priradený kupujúcim alebo Identifikátor príslušnej objednávky vydaný kupujúcim musí byť vyplnený")
            End Select
        Else
            jeTyp = typ Is GetType(Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyLegalEntity)
            If jeTyp Then
                Dim entita = DirectCast(validationContext.ObjectInstance, Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyLegalEntity)
                Dim faktura = TryCast(validationContext.Items("PeppolInvoice"), Peppol.PeppolBis3Document)
                Dim peppolParametre = TryCast(validationContext.Items("PeppolParams"), Peppol.PeppolParams)
                Select Case clen
                    ' If both ID and scheme are empty, the check fails only when the settings hold
                    ' an ICO or DIC. If exactly one of them is filled, it fails. If an ICO is
                    ' configured, the scheme must be the ICO scheme and the value must equal that
                    ' ICO. Otherwise the scheme must be either the ICO or the DIC scheme, with a
                    ' value matching the settings. Example: no ICO, a DIC configured, and the DIC
                    ' scheme with that DIC value passes.
                    Case "CompanyID"
                        Dim vlastnaOrganizacia = peppolParametre.ADE.Nastavenia.Global.VlastnaOrganizacia
                        Dim idHodnota = entita.CompanyID.P035_BT30_CompanyID
                        Dim idSchema = entita.CompanyID.P036_BT30_schemeID
                        If idHodnota.IsEmpty AndAlso idSchema.IsEmpty Then
                            If vlastnaOrganizacia.ICO.IsNotEmpty OrElse vlastnaOrganizacia.DIC.IsNotEmpty Then Return New ValidationResult("Firma má v nastaveniach IČO alebo DIČ, ale v eFaktúre chýba identifikátor predávajúceho alebo jeho schéma (BT-30).")
                        Else
                            If idHodnota.IsEmpty Xor idSchema.IsEmpty Then Return New ValidationResult("Identifikátor predávajúceho a jeho schéma (BT-30) musia byť buď oba vyplnené, alebo oba prázdne.")
                            If vlastnaOrganizacia.ICO.IsNotEmpty AndAlso (idSchema <> PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO OrElse idHodnota <> vlastnaOrganizacia.ICO) Then Return New ValidationResult("Ak má firma pridelené IČO, musí byť uvedené ako identifikátor zákonnej registrácie predávajúceho (BT-30, schéma 0158).")
                            If idSchema = PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO Then
                                If vlastnaOrganizacia.ICO.IsEmpty OrElse idHodnota <> vlastnaOrganizacia.ICO Then Return New ValidationResult($"Exportované IČO ({idHodnota}) nesedí s IČO z nastavení ({vlastnaOrganizacia.ICO}).")
                            ElseIf idSchema = PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC Then
                                If vlastnaOrganizacia.DIC.IsEmpty OrElse idHodnota <> vlastnaOrganizacia.DIC Then Return New ValidationResult($"Exportované DIČ ({idHodnota}) nesedí s DIČ z nastavení ({vlastnaOrganizacia.DIC}).")
                            Else
                                Return New ValidationResult($"Schéma identifikátora predávajúceho '{idSchema}' nie je podporovaná. Očakáva sa {PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO} alebo {PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC}.")
                            End If
                        End If
                    ' The exported legal form must equal the ObchodnyRegister setting exactly.
                    ' Both empty passes, and any difference fails.
                    Case "P039_BT33_CompanyLegalForm"
                        Dim obchodnyRegister = peppolParametre.ADE.Nastavenia.Global.ObchodnyRegister
                        If (entita.P039_BT33_CompanyLegalForm.IsEmpty AndAlso obchodnyRegister.IsNotEmpty) OrElse (entita.P039_BT33_CompanyLegalForm.IsNotEmpty AndAlso obchodnyRegister.IsEmpty) OrElse entita.P039_BT33_CompanyLegalForm <> obchodnyRegister Then Return New ValidationResult($"Právna forma sa nezhoduje medzi nastaveniami ({obchodnyRegister}) a exportom ({entita.P039_BT33_CompanyLegalForm})")
                End Select
            End If
        End If
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' An empty value passes. Otherwise the code must be in Peppol2CharCountryCodes, and the
    ''' failure message lists every allowed code.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolKodKrajiny(hodnota As Object, validationContext As ValidationContext) As ValidationResult
        Dim kod = TryCast(hodnota, String)
        If kod.IsEmpty Then Return ValidationResult.Success
        If Not PeppolCodeLists.Peppol2CharCountryCodes.Contains(kod) Then Return New ValidationResult($"Kód krajiny musí byť vo formáte ISO 3166-1:alpha-2 (dve veľké písmená). Zadaná hodnota: {kod}. Povolené hodnoty: {String.Join(", ", PeppolCodeLists.Peppol2CharCountryCodes)}")
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' An empty value passes. Otherwise the code must be in PeppolFormyUhrady, and the failure
    ''' message lists every allowed code.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolFormuUhrady(hodnota As Object) As ValidationResult
        Dim kod = TryCast(hodnota, String)
        If kod.IsEmpty Then Return ValidationResult.Success
        If Not PeppolCodeLists.PeppolFormyUhrady.Contains(kod) Then Return New ValidationResult($"Kód formy úhrady nie je platný. Zadaná hodnota: {kod}. Povolené UNCL4461 hodnoty: {String.Join(", ", PeppolCodeLists.PeppolFormyUhrady)}")
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Only a comma is rejected here; range and number of decimals are not checked.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolDesatinneCislo(hodnota As Object, validationContext As ValidationContext) As ValidationResult
        Dim retazec = DajTextovuHodnotuPreValidaciu(hodnota)
        If retazec.IsEmpty Then Return ValidationResult.Success
        If retazec.Contains(",") Then Return New ValidationResult("Desatinné číslo musí používať bodku namiesto čiarky.")
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Rejects commas and values that do not parse as invariant decimals, and allows at most two
    ''' digits after the point. Example: "12.345" has its point at index 2, and 6 - 2 - 1 = 3 digits
    ''' is more than 2, so it fails. "12.3" passes.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolSumaDecimal(hodnota As Object, validationContext As ValidationContext) As ValidationResult
        Dim retazec = DajTextovuHodnotuPreValidaciu(hodnota)
        If retazec.IsEmpty Then Return ValidationResult.Success
        If retazec.Contains(",") Then Return New ValidationResult("Desatinné číslo musí používať bodku namiesto čiarky.")
        Dim cislo As Decimal
        If Not Decimal.TryParse(retazec, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, cislo) Then Return New ValidationResult("Zadaná hodnota nie je platné desatinné číslo.")
        Dim bodka = retazec.IndexOf("."c)
        If bodka >= 0 AndAlso retazec.Length - bodka - 1 > 2 Then Return New ValidationResult("Desatinné číslo môže mať najviac 2 desatinné miesta.")
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Accepts any number of decimals, but rejects a trailing point. For "12.", the count is 3 - 2
    ''' - 1 = 0, so it fails. "12" and "12.50" pass.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolJednotkovuCenu(hodnota As Object, validationContext As ValidationContext) As ValidationResult
        Dim retazec = DajTextovuHodnotuPreValidaciu(hodnota)
        If retazec.IsEmpty Then Return ValidationResult.Success
        Dim cislo As Decimal
        If Not Decimal.TryParse(retazec, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, cislo) Then Return New ValidationResult($"Jednotková cena '{retazec}' musí byť platné desatinné číslo.")
        Dim bodka = retazec.IndexOf("."c)
        If Not (bodka < 0) Then
            Dim desatinneMiesta = retazec.Length - bodka - 1
            If desatinneMiesta = 0 Then Return New ValidationResult($"Jednotková cena '{retazec}' nesmie končiť bodkou bez desatinných miest.")
        End If
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Unwraps PeppolAmountValue to its text Value, so amount objects and plain strings share the
    ''' decimal checks. Any other type yields Nothing.
    ''' </summary>
    Private Shared Function DajTextovuHodnotuPreValidaciu(hodnota As Object) As String
        If TypeOf hodnota Is Peppol.PeppolAmountValue Then Return DirectCast(hodnota, Peppol.PeppolAmountValue).Value
        Return TryCast(hodnota, String)
    End Function

    ''' <summary>
    ''' The same rules as the unit price check, but only string values are read: the value must be a
    ''' valid invariant decimal and must not end with a bare point.
    ''' </summary>
    Public Shared Function CustomValidation_ValidujPeppolMnozstvoNaPol(hodnota As Object) As ValidationResult
        Dim retazec = TryCast(hodnota, String)
        If retazec.IsEmpty Then Return ValidationResult.Success
        Dim cislo As Decimal
        If Not Decimal.TryParse(retazec, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, cislo) Then Return New ValidationResult($"Množstvo na položke ({retazec}) musí byť platné desatinné číslo.")
        Dim bodka = retazec.IndexOf("."c)
        If Not (bodka < 0) Then
            Dim desatinneMiesta = retazec.Length - bodka - 1
            If desatinneMiesta = 0 Then Return New ValidationResult($"Množstvo na položke ({retazec}) nesmie končiť bodkou bez desatinných miest.")
        End If
        Return ValidationResult.Success
    End Function

    ''' <summary>
    ''' Keeps the processor together with both compiled stylesheets, so documents built and
    ''' serializers created later come from the same processor that compiled them.
    ''' </summary>
    Private Class PeppolValidacia_SchematronBundle
        Public ReadOnly Processor As Processor
        Public ReadOnly Cen As XsltExecutable
        Public ReadOnly Bis As XsltExecutable

        Public Sub New(pProcessor As Processor, pCen As XsltExecutable, pBis As XsltExecutable)
            Me.Processor = pProcessor
            Me.Cen = pCen
            Me.Bis = pBis
        End Sub
    End Class

    ''' <summary>
    ''' Serves schema imports and includes from embedded resources, matched by file name only; the
    ''' host and directory of the requested URI are ignored. A request whose file name does not end
    ''' in .xsd is refused with an XmlException. Credentials are accepted and ignored.
    ''' </summary>
    Private Class PeppolValidacia_EmbeddedXsdResolver
        Inherits XmlResolver
        Public Overrides WriteOnly Property Credentials As ICredentials
            Set(value As ICredentials)
            End Set
        End Property
        Public Overrides Function GetEntity(absoluteUri As Uri, role As String, ofObjectToReturn As Type) As Object
            Dim nazov = Path.GetFileName(absoluteUri.LocalPath)
            If String.IsNullOrWhiteSpace(nazov) OrElse Not nazov.EndsWith(".xsd", StringComparison.OrdinalIgnoreCase) Then Throw New XmlException("Nepovolený externý XSD resource: " & absoluteUri.ToString)
            Dim stream = PeppolValidacia_OtvorResource("." & nazov)
            ' This schema carries an internal DOCTYPE subset, which readers with
            ' DtdProcessing.Prohibit would reject. The subset is stripped and the text is
            ' re-encoded as UTF-8 without a BOM. The original stream is disposed here, and the
            ' caller receives the new MemoryStream.
            If String.Equals(nazov, "UBL-xmldsig-core-schema-2.1.xsd", StringComparison.OrdinalIgnoreCase) Then
                Using stream
                    Using xsdReader As New StreamReader(stream, Encoding.UTF8, True)
                        Dim obsah = xsdReader.ReadToEnd
                        obsah = Regex.Replace(obsah, "<!DOCTYPE\s+schema\s*\[.*?\]>", String.Empty, RegexOptions.Singleline)
                        Return New MemoryStream(New UTF8Encoding(False).GetBytes(obsah))
                    End Using
                End Using
            End If
            Return stream
        End Function
    End Class

    ''' <summary>
    ''' Checks a UBL document against Slovak rules driven by a PeppolSkKontext. Findings accumulate
    ''' in three lists: errors, warnings tagged NEOVERENE, and information. The fields jeOprava,
    ''' datumVystavenia and poznamky are set early in Validuj and read by the helper checks, so
    ''' those checks must run after them. Because the lists only grow, each instance is meant for
    ''' one Validuj call.
    ''' </summary>
    Private Class PeppolSkValidator
        Private ReadOnly root As XmlElement
        Private ReadOnly ns As XmlNamespaceManager
        Private ReadOnly k As Peppol.PeppolSkKontext
        Private ReadOnly vyzadovatDnesnyDatumVystavenia As Boolean
        Private ReadOnly chyby As New List(Of String)()
        Private ReadOnly upozornenia As New List(Of String)()
        Private ReadOnly informacie As New List(Of String)()
        Private jeOprava As Boolean
        Private datumVystavenia As Date?
        Private poznamky As String

        ''' <summary>
        ''' The cac and cbc prefixes registered here are the ones every XPath in the class uses.
        ''' </summary>
        Public Sub New(dokument As XmlDocument, kontext As Peppol.PeppolSkKontext, vyzadovatDnesnyDatumVystavenia As Boolean)
            root = dokument.DocumentElement
            ns = New XmlNamespaceManager(dokument.NameTable)
            ns.AddNamespace("cac", "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")
            ns.AddNamespace("cbc", "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")
            k = kontext
            Me.vyzadovatDnesnyDatumVystavenia = vyzadovatDnesnyDatumVystavenia
        End Sub

        ''' <summary>
        ''' First rejects the input outright if the root is not a UBL Invoice or CreditNote, if a
        ''' context enum value is undefined, if the document kind is out of scope, or if the issue
        ''' date is outside the supported window. Otherwise it runs every check. The result passes
        ''' only with no errors and no NEOVERENE warnings; information lines never affect ok.
        ''' </summary>
        Public Function Validuj() As (ok As Boolean, message As String)
            If root Is Nothing OrElse
               (root.LocalName <> "Invoice" OrElse root.NamespaceURI <> "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2") AndAlso
               (root.LocalName <> "CreditNote" OrElse root.NamespaceURI <> "urn:oasis:names:specification:ubl:schema:xsd:CreditNote-2") Then
                Return (False, "[SK][VALIDATOR] SK-XML: Očakáva sa UBL Invoice alebo CreditNote, nie SK TDD ani obálka.")
            End If
            If Not [Enum].IsDefined(GetType(Peppol.ePeppolSkDruhDokladu), k.DruhDokladu) OrElse
               Not [Enum].IsDefined(GetType(Peppol.ePeppolSkLehota), k.Lehota) OrElse
               Not [Enum].IsDefined(GetType(Peppol.ePeppolSkPrirazka), k.Prirazka) Then
                Return (False, "[SK][VALIDATOR] SK-KONTEXT: Neznáma hodnota režimu v kontexte.")
            End If
            If k.DruhDokladu = Peppol.ePeppolSkDruhDokladu.Zjednodusena74Ods3AB OrElse k.DruhDokladu = Peppol.ePeppolSkDruhDokladu.Proforma OrElse k.DruhDokladu = Peppol.ePeppolSkDruhDokladu.OpravnyDoklad25a Then
                Return (False, "[SK][VALIDATOR] SK-ROZSAH: Tento validátor nekontroluje proformy, doklady § 25a ani zjednodušené doklady § 74 ods. 3 písm. a)/b). Nejde o záver o ich zákonnosti.")
            End If
            ' The XPath union picks up whichever type code element is present; Text returns ""
            ' when neither exists.
            Dim typ = Text(root, "cbc:InvoiceTypeCode | cbc:CreditNoteTypeCode")
            ' A document counts as a correction when it is any of these: a CreditNote root, one of
            ' the type codes 381, 383 or 384, the OpravnaFaktura kind, or the OpravaZakladuDane25
            ' time limit. The correction state relaxes many later checks.
            jeOprava = root.LocalName = "CreditNote" OrElse {"381", "383", "384"}.Contains(typ) OrElse k.DruhDokladu = Peppol.ePeppolSkDruhDokladu.OpravnaFaktura OrElse k.Lehota = Peppol.ePeppolSkLehota.OpravaZakladuDane25
            If jeOprava AndAlso k.DruhDokladu = Peppol.ePeppolSkDruhDokladu.Faktura Then Chyba("SK-KONTEXT", "Typ opravného XML odporuje druhu dokladu v kontexte.")
            datumVystavenia = Datum(root, "cbc:IssueDate", True)
            ' The comparison is with the local Date.Today, so the result depends on the machine's
            ' clock and time zone.
            If vyzadovatDnesnyDatumVystavenia AndAlso datumVystavenia.HasValue AndAlso datumVystavenia.Value.Date <> Date.Today Then
                Chyba("SK-DATUM-VYSTAVENIA", $"Odoslať je možné iba eFaktúry vystavené v dnešný deň. Dátum vystavenia {datumVystavenia.Value:yyyy-MM-dd} sa nezhoduje s dnešným dátumom {Date.Today:yyyy-MM-dd}.")
            End If
            ' This early return discards errors already collected, such as the same-day issue
            ' error, and returns only the version line.
            If datumVystavenia.HasValue AndAlso (datumVystavenia.Value < #2024-01-01# OrElse datumVystavenia.Value >= #2030-07-01#) Then Return (False, "[SK][VALIDATOR] SK-VERZIA: Pravidlá sú overené pre vystavenie od 1.1.2024 do 30.6.2030. Iné obdobie vyžaduje aktualizáciu právneho profilu.")
            ' The notes are collected once and reused later as free text where identifiers,
            ' register data and exemption wording may also appear.
            poznamky = SpojTexty(root, "cbc:Note")
            Vyzaduj(root, "cbc:ID", "SK-CISLO", "Chýba číslo eFaktúry (§ 74 ods. 1 písm. c), § 10 zákona o účtovníctve).")
            ' A correction needs only its reference to the original. A normal document needs both
            ' parties' names and addresses, plus a name and quantity on every line.
            If jeOprava Then
                Vyzaduj(root, "cac:BillingReference/cac:InvoiceDocumentReference/cbc:ID", "SK-OPRAVA", "Oprava musí jednoznačne odkazovať na pôvodnú eFaktúru (§ 74 ods. 3 písm. c), § 85o ods. 5).")
            Else
                ValidujUcastnika("cac:AccountingSupplierParty/cac:Party", "dodávateľa")
                ValidujUcastnika("cac:AccountingCustomerParty/cac:Party", "odberateľa")
                ' Only cac:InvoiceLine is checked here. CreditNote roots always count as
                ' corrections and never reach this branch.
                Dim riadky = Uzly(root, "cac:InvoiceLine")
                If Not riadky.Any Then Chyba("SK-PREDMET", "Chýbajú položky – druh a množstvo/rozsah plnenia (§ 74 ods. 1 písm. f), § 10 zákona o účtovníctve).")
                For Each nRiadok In riadky
                    Vyzaduj(nRiadok, "cac:Item/cbc:Name", "SK-PREDMET", "Chýba druh plnenia v riadku " & Text(nRiadok, "cbc:ID") & ".")
                    Vyzaduj(nRiadok, "cbc:InvoicedQuantity", "SK-PREDMET", "Chýba množstvo/rozsah plnenia v riadku " & Text(nRiadok, "cbc:ID") & ".")
                Next
            End If
            ValidujDatumPlnenia()
            ValidujIdentitu("cac:AccountingSupplierParty/cac:Party", k.Dodavatel, "dodávateľ", True)
            ValidujIdentitu("cac:AccountingCustomerParty/cac:Party", k.Odberatel, "odberateľ", False)
            ValidujDph()
            ValidujOsobitneRezimy(typ)
            ValidujLehotu()
            ' Warnings and information are de-duplicated and errors are not. All three lists are
            ' joined in the order errors, warnings, information.
            Return (Not chyby.Any AndAlso Not upozornenia.Any, String.Join(ControlChars.NewLine, chyby.Concat(upozornenia.Distinct()).Concat(informacie.Distinct())))
        End Function

        ''' <summary>
        ''' Requires the party's registration name and a postal address under the given party path.
        ''' </summary>
        Private Sub ValidujUcastnika(cesta As String, nazov As String)
            Vyzaduj(root, cesta & "/cac:PartyLegalEntity/cbc:RegistrationName", "SK-IDENTITA", "Chýba meno/názov " & nazov & " (§ 74 ods. 1 písm. a)/b)).")
            ValidujAdresu(cesta & "/cac:PostalAddress", nazov)
        End Sub

        Private Sub ValidujAdresu(cesta As String, nazov As String)
            Dim uzol = root.SelectSingleNode(cesta, ns)
            ' The address counts as present if any of street, additional street, city or an
            ' address line has non-blank text. A country code alone does not count.
            If uzol Is Nothing OrElse Not Uzly(uzol, "cbc:StreetName | cbc:AdditionalStreetName | cbc:CityName | cac:AddressLine/cbc:Line").Any(Function(n) Not String.IsNullOrWhiteSpace(n.InnerText)) Then Chyba("SK-ADRESA", "Chýba adresa " & nazov & " (§ 74; samotný kód krajiny nie je adresa).")
        End Sub

        ''' <summary>
        ''' When the context knows a delivery or payment date that differs from the issue date, that
        ''' date must appear as TaxPointDate or ActualDeliveryDate; BT-8 does not satisfy this.
        ''' Example: issue on the 10th and a known date on the 5th pass only if one of those fields
        ''' holds the 5th. When the context has one tax date and the XML TaxPointDate differs from
        ''' it, that is an error. Both checks are skipped for corrections.
        ''' </summary>
        Private Sub ValidujDatumPlnenia()
            Dim daneDatum = Datum(root, "cbc:TaxPointDate", False)
            Dim dodaciDatum = Datum(root, "cac:Delivery/cbc:ActualDeliveryDate", False)
            If k.DatumDodaniaAleboPrijatiaPlatby.HasValue AndAlso datumVystavenia.HasValue AndAlso Not jeOprava Then
                Dim znamyDatum = k.DatumDodaniaAleboPrijatiaPlatby.Value.Date
                If znamyDatum <> datumVystavenia.Value AndAlso (Not daneDatum.HasValue OrElse daneDatum.Value <> znamyDatum) AndAlso (Not dodaciDatum.HasValue OrElse dodaciDatum.Value <> znamyDatum) Then Chyba("SK-DATUM-PLNENIA", "Známy dátum dodania/prijatia platby odlišný od vystavenia musí byť uvedený (§ 74 ods. 1 písm. d)): " & znamyDatum.ToString("yyyy-MM-dd") & ". Samotný kód BT-8 nestačí.")
            End If
            If Not jeOprava AndAlso Not k.ViacDatumovDanovejPovinnosti AndAlso k.DatumDanovejPovinnosti.HasValue AndAlso daneDatum.HasValue AndAlso k.DatumDanovejPovinnosti.Value.Date <> daneDatum.Value Then Chyba("SK-DUZP", "TaxPointDate odporuje overenému dátumu daňovej povinnosti.")
        End Sub

        ''' <summary>
        ''' Checks one party's identifiers against the context identity. A missing party on a
        ''' correction is skipped entirely. A missing party on a normal document reads as empty
        ''' values, because Uzly and Text treat Nothing as empty.
        ''' </summary>
        Private Sub ValidujIdentitu(cesta As String, identita As Peppol.PeppolSkIdentita, nazov As String, jeDodavatel As Boolean)
            Dim strana = root.SelectSingleNode(cesta, ns)
            If jeOprava AndAlso strana Is Nothing Then Exit Sub
            Dim vatCesta = "cac:PartyTaxScheme[cac:TaxScheme/cbc:ID='VAT']/cbc:CompanyID"
            ' Only VAT IDs that start with SK get a format check: SK followed by exactly 10
            ' digits. Foreign IDs are not checked.
            For Each ico In Uzly(strana, vatCesta)
                Dim hodnota = ico.InnerText.Trim
                If hodnota.StartsWith("SK", StringComparison.OrdinalIgnoreCase) AndAlso Not Regex.IsMatch(hodnota, "^SK[0-9]{10}$") Then Chyba("SK-ICDPH-FORMAT", nazov & ": slovenské IČ DPH má prefix SK a 10 číslic. Toto nie je overenie registrácie.")
            Next
            ' Missing supplier ICO, DIC or register data in the context produce NEOVERENE
            ' warnings, and therefore stop the layer chain, but they are not errors.
            If jeDodavatel AndAlso Not jeOprava AndAlso identita.ICO.IsEmpty Then Upozorni("SK-IDENTITA-KONTEXT", "Časť právnych údajov (IČO) nie je známa.")
            If jeDodavatel AndAlso Not jeOprava AndAlso identita.DIC.IsEmpty Then Upozorni("SK-IDENTITA-KONTEXT", "Časť právnych údajov (DIČ) nie je známa.")
            If jeDodavatel AndAlso Not jeOprava AndAlso identita.FormaPlusObchRegPlusZapis.IsEmpty Then Upozorni("SK-IDENTITA-KONTEXT", "Časť právnych údajov (Obch. register) nie je známa.")
            ' When delivery checks or the mandatory regime apply, an unset Slovak-participant flag
            ' only warns. A set flag requires a 10-digit EndpointID in scheme 0245 that equals the
            ' context DIC. A missing endpoint reads as "" and fails the digit pattern.
            If (k.KontrolovatSkDorucovanie OrElse k.PovinnaEfaktura85o.GetValueOrDefault()) AndAlso Not identita.SlovenskyUcastnikPeppol.HasValue Then
                Upozorni("SK-PASR-KONTEXT", nazov & ": pôsobnosť národnej adresácie PASR nie je určená; nepoužíva sa odhad podľa adresy ani IČ DPH.")
            ElseIf (k.KontrolovatSkDorucovanie OrElse k.PovinnaEfaktura85o.GetValueOrDefault()) AndAlso identita.SlovenskyUcastnikPeppol.GetValueOrDefault() Then
                Dim endpoint = Text(strana, "cbc:EndpointID[@schemeID='0245']")
                If Not Regex.IsMatch(endpoint, "^[0-9]{10}$") Then Chyba("SK-PASR", nazov & ": PASR vyžaduje adresu v schéme 0245 s desaťmiestnym DIČ; nie schému 9950 ani prefix SK v hodnote.")
                If Not String.IsNullOrWhiteSpace(identita.DIC) AndAlso endpoint <> identita.DIC.Trim Then Chyba("SK-PASR-DIC", nazov & ": DIČ v elektronickej adrese sa nezhoduje s overeným DIČ.")
                Informuj("SK-PASR-SMP", "Formát adresy nie je dôkaz registrácie ani dostupnosti príjemcu v slovenskom SMP.")
            End If
            Dim xmlIcDph = Text(strana, vatCesta)
            ' On a correction, the VAT ID is compared only when the XML contains one. Otherwise
            ' the XML value must exactly match the trimmed expected value, so an empty expectation
            ' with a VAT ID in the XML is an error.
            If Not jeOprava OrElse xmlIcDph <> String.Empty Then
                Dim ocakavane = If(identita.IcDphPrePlnenie, String.Empty).Trim
                If xmlIcDph <> ocakavane Then Chyba("SK-ICDPH", nazov & ": IČ DPH v XML nezodpovedá identifikácii použitej pri tomto plnení (§ 74 ods. 1 písm. a)/b), pri skupine ods. 6).")
            End If
            If jeDodavatel Then
                ' The supplier's ICO and DIC may appear in any of the listed elements or in the
                ' notes. Register data is searched in the name, the legal form and the notes.
                OverIdentifikator(strana, identita.ICO, "cac:PartyLegalEntity/cbc:CompanyID | cac:PartyIdentification/cbc:ID", "SK-ICO", "IČO dodávateľa (§ 3a Obchodného zákonníka)")
                OverIdentifikator(strana, identita.DIC, "cbc:EndpointID[@schemeID='0245'] | cac:PartyLegalEntity/cbc:CompanyID[@schemeID='0245'] | cac:PartyIdentification/cbc:ID[@schemeID='0245'] | cac:PartyTaxScheme[cac:TaxScheme/cbc:ID!='VAT']/cbc:CompanyID", "SK-DIC", "DIČ dodávateľa")
                If Not jeOprava Then
                    Dim prava = SpojTexty(strana, "cac:PartyLegalEntity/cbc:RegistrationName | cac:PartyLegalEntity/cbc:CompanyLegalForm") & " " & poznamky
                    OverPravnyUdaj(prava, identita.FormaPlusObchRegPlusZapis, "obchodný register")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Skips the check when no value is expected, and on a correction when no matching elements
        ''' exist. Otherwise the check passes if any element's trimmed text equals the expected
        ''' value. It also passes if the notes contain "IČO &lt;value&gt;" or "DIČ &lt;value&gt;" as
        ''' whole words after Normalizuj, so "ico 123" in a note matches.
        ''' </summary>
        Private Sub OverIdentifikator(strana As XmlNode, ocakavany As String, cesta As String, kod As String, popis As String)
            If String.IsNullOrWhiteSpace(ocakavany) Then Exit Sub
            Dim najdene = Uzly(strana, cesta)
            If jeOprava AndAlso Not najdene.Any Then Exit Sub
            Dim vPoznamke = Obsahuje(poznamky, If(kod = "SK-ICO", "IČO ", "DIČ ") & ocakavany)
            If Not najdene.Any(Function(n) n.InnerText.Trim = ocakavany.Trim) AndAlso Not vPoznamke Then Chyba(kod, popis & " chýba alebo sa nezhoduje s overeným údajom.")
        End Sub
        ''' <summary>
        ''' Uses the word-boundary containment of Obsahuje, so the expected register text must
        ''' appear as a whole run of words.
        ''' </summary>
        Private Sub OverPravnyUdaj(textUdaja As String, ocakavany As String, popis As String)
            If Not String.IsNullOrWhiteSpace(ocakavany) AndAlso Not Obsahuje(textUdaja, ocakavany) Then Chyba("SK-REGISTER", "V mene/právnych údajoch dodávateľa chýba overený údaj: " & popis & " (§ 3a Obchodného zákonníka).")
        End Sub

        ''' <summary>
        ''' Gathers tax categories from totals, invoice and credit note lines, and allowances and
        ''' charges. When Slovak taxation is confirmed, it checks rates, category Z, the EUR total
        ''' and cent rounding. It then checks the per-line expected rates and the exemption wording
        ''' on each tax subtotal.
        ''' </summary>
        Private Sub ValidujDph()
            Dim kategorie = Uzly(root, "cac:TaxTotal/cac:TaxSubtotal/cac:TaxCategory | cac:InvoiceLine/cac:Item/cac:ClassifiedTaxCategory | cac:CreditNoteLine/cac:Item/cac:ClassifiedTaxCategory | cac:AllowanceCharge/cac:TaxCategory")
            Dim maSlovenskuDph As Boolean = kategorie.Any(Function(n) Text(n, "cbc:ID") = "S")
            If Not k.MiestoZdaneniaSk.HasValue Then Upozorni("SK-MIESTO", "Miesto zdanenia nie je potvrdené; slovenské sadzby a povinnosť DPH v EUR sa neodvodzujú z adresy dodávateľa.")
            If k.MiestoZdaneniaSk.GetValueOrDefault() Then
                If maSlovenskuDph AndAlso k.DodavatelJePlatitelDph.HasValue AndAlso Not k.DodavatelJePlatitelDph.Value Then Chyba("SK-NEPLATITEL", "Potvrdený tuzemský neplatiteľ nemá pri tuzemskom plnení účtovať DPH kategórie S. Registrácia podľa § 7/7a sama neznamená platiteľstvo.")
                Dim danovaDatum = k.DatumDanovejPovinnosti
                ' Without a context tax date, a normal document falls back to its own
                ' TaxPointDate, while a correction does not; the issue date is never used.
                If Not danovaDatum.HasValue AndAlso Not jeOprava Then danovaDatum = Datum(root, "cbc:TaxPointDate", False)
                Dim sadzby As Decimal() = Nothing
                ' A single tax date chooses one of two fixed rate sets by date window. With
                ' several tax dates, or a date outside both windows, sadzby stays Nothing and no
                ' S-rate or Z check runs.
                If danovaDatum.HasValue AndAlso Not k.ViacDatumovDanovejPovinnosti Then
                    If danovaDatum.Value >= #2024-01-01# AndAlso danovaDatum.Value < #2025-01-01# Then
                        sadzby = New Decimal() {20, 10, 5}
                    ElseIf danovaDatum.Value >= #2025-01-01# AndAlso danovaDatum.Value < #2030-07-01# Then
                        sadzby = New Decimal() {23, 19, 5}
                    End If
                End If
                If sadzby Is Nothing AndAlso maSlovenskuDph Then Upozorni("SK-SADZBA-DATUM", "Sadzby nemožno overiť: chýba jediný podporovaný dátum daňovej povinnosti (pri oprave pôvodný). Dátum vystavenia ho nenahrádza.")
                For Each kategoria In kategorie
                    If Text(kategoria, "cbc:ID") = "S" AndAlso sadzby IsNot Nothing Then
                        Dim sadzba = Cislo(kategoria, "cbc:Percent", True)
                        If sadzba.HasValue AndAlso Not sadzby.Contains(sadzba.Value) Then Chyba("SK-SADZBA", "Sadzba " & sadzba.Value.ToString(Globalization.CultureInfo.InvariantCulture) & " % nie je slovenskou sadzbou platnou k daňovej povinnosti " & danovaDatum.Value.ToString("yyyy-MM-dd") & " (§ 27, pri oprave § 25 ods. 7).")
                    End If
                    If Text(kategoria, "cbc:ID") = "Z" AndAlso sadzby IsNot Nothing Then Chyba("SK-NULOVA-SADZBA", "Slovenské oslobodenie nie je nulová sadzba Z; posúďte správnu kategóriu oslobodenia podľa dôvodu plnenia.")
                Next
                If maSlovenskuDph Then
                    Dim menaDokladu = Text(root, "cbc:DocumentCurrencyCode")
                    If menaDokladu <> "EUR" AndAlso Text(root, "cbc:TaxCurrencyCode") <> "EUR" Then Chyba("SK-DPH-EUR", "Pri slovenskej DPH musí byť celková daň aj v EUR (§ 74 ods. 1 písm. i)); pri cudzej mene použite BT-6/BT-111.")
                    Dim danEur = Cislo(root, "cac:TaxTotal/cbc:TaxAmount[@currencyID='EUR']", True)
                    ' Example: 12.345 EUR rounds to 12.35, which differs from the original, so it
                    ' fails; 12.34 passes. MidpointRounding.AwayFromZero rounds exact half-cent
                    ' midpoints up in magnitude.
                    If danEur.HasValue AndAlso Decimal.Round(danEur.Value, 2, MidpointRounding.AwayFromZero) <> danEur.Value Then Chyba("SK-DPH-CENT", "DPH v EUR musí byť zaokrúhlená na eurocent (§ 26 ods. 3).")
                    If menaDokladu <> "EUR" Then Upozorni("SK-KURZ", "Prepočet DPH do EUR overte podľa § 26; pri oprave pôvodným kurzom. Kurz nemožno overiť iba z výsledných súm XML.")
                End If
            End If
            If k.OcakavaneSadzbyRiadkov IsNot Nothing Then
                Dim riadkyXml = Uzly(root, "cac:InvoiceLine | cac:CreditNoteLine")
                For Each ocakavanaSadzba In k.OcakavaneSadzbyRiadkov
                    Dim riadkyPodlaId = riadkyXml.Where(Function(riadok) Text(riadok, "cbc:ID") = ocakavanaSadzba.Key).ToList
                    ' Both statements after Then belong to the single-line If. A key that matches
                    ' no XML line, or several, adds one error and moves to the next key.
                    If riadkyPodlaId.Count <> 1 Then Chyba("SK-SADZBA-KONTEXT", "Overenú sadzbu nemožno priradiť práve jednému riadku: " & ocakavanaSadzba.Key) : Continue For
                    Dim sadzbaRiadka = Cislo(riadkyPodlaId(0), "cac:Item/cac:ClassifiedTaxCategory/cbc:Percent", True)
                    ' A line whose Percent is missing or invalid already gets a number error from
                    ' Cislo and is not compared.
                    If sadzbaRiadka.HasValue AndAlso sadzbaRiadka.Value <> ocakavanaSadzba.Value Then Chyba("SK-SADZBA-RIADOK", "Riadok " & ocakavanaSadzba.Key & " nemá vecne overenú sadzbu " & ocakavanaSadzba.Value.ToString(Globalization.CultureInfo.InvariantCulture) & " %.")
                Next
            End If

            For Each kategoria In Uzly(root, "cac:TaxTotal/cac:TaxSubtotal/cac:TaxCategory")
                Dim kod = Text(kategoria, "cbc:ID")
                ' The exemption reason of each subtotal is checked together with the document
                ' notes, so wording in a note also counts.
                Dim dovod = SpojTexty(kategoria, "cbc:TaxExemptionReason") & " " & poznamky
                If kod = "AE" Then PovinnyText(dovod, "SK-PRENESENIE", "prenesenie daňovej povinnosti", "reverse charge", "§ 74 ods. 1 písm. k)")
                ' bezPrirazky is True when Prirazka is neither Neurcena nor NeuplatnujeSa. In that
                ' case category E is left out of the exemption-reference check below.
                Dim bezPrirazky As Boolean = k.Prirazka <> Peppol.ePeppolSkPrirazka.Neurcena AndAlso k.Prirazka <> Peppol.ePeppolSkPrirazka.NeuplatnujeSa
                ' An E category whose reason contains one of the listed out-of-scope phrases
                ' produces only an information line and skips the remaining checks for that
                ' subtotal.
                Dim mimoDphRiadok As Boolean = kod = "E" AndAlso (Obsahuje(Text(kategoria, "cbc:TaxExemptionReason"), "mimo predmetu dane") OrElse Obsahuje(Text(kategoria, "cbc:TaxExemptionReason"), "mimo predmetu DPH") OrElse Obsahuje(Text(kategoria, "cbc:TaxExemptionReason"), "nie je predmetom DPH") OrElse Obsahuje(Text(kategoria, "cbc:TaxExemptionReason"), "nie je predmetom dane") OrElse Obsahuje(Text(kategoria, "cbc:TaxExemptionReason"), "outside the scope of tax") OrElse Obsahuje(Text(kategoria, "cbc:TaxExemptionReason"), "outside scope of tax"))
                If mimoDphRiadok Then
                    Informuj("SK-E-MIMO-DPH", "Kategória E vyjadruje plnenie mimo predmetu DPH podľa odporúčania FS (FAQ 26.8.2026, príklad 25), nie právne oslobodenie. Vecné zatriedenie plnenia ostáva mimo XML kontroly.")
                    Continue For
                End If
                ' The reason passes if any one of these is present: a "§ n" reference, a directive
                ' number, an article or článok or čl. followed by a number, a VATEX-EU reason
                ' code, or a word starting with osloboden or exempt after diacritics are removed.
                ' Otherwise NerozpoznanyText decides whether to report an error.
                If {"E", "G", "K"}.Contains(kod) AndAlso (kod <> "E" OrElse Not bezPrirazky) Then
                    Dim kodOdovodnenia = Text(kategoria, "cbc:TaxExemptionReasonCode")
                    If Not (Regex.IsMatch(dovod, "§\s*[0-9]+|2006/112|(?i:article|článok|čl\.)\s*[0-9]+") OrElse Regex.IsMatch(kodOdovodnenia, "^VATEX-EU-[0-9]+(?:-|$)")) AndAlso Not Regex.IsMatch(Normalizuj(dovod), "\b(osloboden[a-z]*|exempt[a-z]*)\b") Then NerozpoznanyText(dovod, "SK-OSLOBODENIE", "Chýba rozpoznateľný odkaz na oslobodenie alebo slovná informácia (§ 74 ods. 1 písm. h)). Kód kategórie sám nestačí.")
                End If
            Next
        End Sub

        ''' <summary>
        ''' Checks the wording and data needed by special regimes: the payment document type,
        ''' self-billing, 68d cash accounting, margin schemes, tax representatives and new means of
        ''' transport. The texts searched are the notes plus all exemption reasons.
        ''' </summary>
        Private Sub ValidujOsobitneRezimy(typ As String)
            Dim texty = poznamky & " " & SpojTexty(root, "cac:TaxTotal/cac:TaxSubtotal/cac:TaxCategory/cbc:TaxExemptionReason")
            If (k.KontrolovatSkDorucovanie OrElse k.PovinnaEfaktura85o.GetValueOrDefault()) AndAlso k.Lehota = Peppol.ePeppolSkLehota.PrijataPlatba AndAlso Not jeOprava AndAlso typ <> "388" Then Upozorni("SK-TYP-PLATBA", "FS FAQ 26.8.2026 (príklad 22) uvádza pre daňový doklad k prijatej platbe kód 388. Overte mapovanie typu dokladu; proforma nie je daňová eFaktúra.")
            ' Both statements after Then are conditional. Self-billing adds the required text
            ' check and also always adds a warning about the agreement.
            If k.Samofakturacia.GetValueOrDefault() OrElse typ = "389" OrElse typ = "261" Then PovinnyText(texty, "SK-SAMOFAKTURACIA", "vyhotovenie faktúry odberateľom", "self billing", "§ 74 ods. 1 písm. j)") : Upozorni("SK-SAMOFAKTURACIA-DOHODA", "Overte písomnú dohodu a podmienky akceptácie dodávateľom (§ 72 ods. 6); billing a self-billing majú samostatné Peppol profily.")
            If k.DanNaZakladePrijatiaPlatby68d.GetValueOrDefault() Then PovinnyText(texty, "SK-PLATBA68D", "daň sa uplatňuje na základe prijatia platby", "cash accounting", "§ 68d ods. 4")
            ' On a correction under 68d, the original lacking the text is an error. When it is not
            ' known whether the original had the text, only a warning is added.
            If jeOprava AndAlso (k.DanNaZakladePrijatiaPlatby68d.GetValueOrDefault() OrElse Obsahuje(texty, "daň sa uplatňuje na základe prijatia platby")) Then
                If k.PovodnaFakturaObsahovalaText68d.HasValue AndAlso Not k.PovodnaFakturaObsahovalaText68d.Value Then
                    Chyba("SK-PLATBA68D-OPRAVA", "Chýbajúcu informáciu o režime prijatia platby nemožno dodatočne doplniť opravou pôvodnej eFaktúry (§ 68d ods. 4).")
                ElseIf Not k.PovodnaFakturaObsahovalaText68d.HasValue Then
                    Upozorni("SK-PLATBA68D-POVODNA", "Overte, či pôvodná eFaktúra už obsahovala informáciu podľa § 68d ods. 4.")
                End If
            End If
            ' Only the four margin-scheme values set wording. For any other Prirazka value,
            ' slovensky stays Nothing and the margin checks are skipped.
            Dim slovensky As String = Nothing : Dim anglicky As String = Nothing
            Select Case k.Prirazka
                Case Peppol.ePeppolSkPrirazka.CestovneKancelarie : slovensky = "úprava zdaňovania prirážky - cestovné kancelárie" : anglicky = "margin scheme travel agents"
                Case Peppol.ePeppolSkPrirazka.PouzityTovar : slovensky = "úprava zdaňovania prirážky - použitý tovar" : anglicky = "margin scheme second hand goods"
                Case Peppol.ePeppolSkPrirazka.UmeleckeDiela : slovensky = "úprava zdaňovania prirážky - umelecké diela" : anglicky = "margin scheme works of art"
                Case Peppol.ePeppolSkPrirazka.ZberatelskePredmetyAStarozitnosti : slovensky = "úprava zdaňovania prirážky - zberateľské predmety a starožitnosti" : anglicky = "margin scheme collectors items and antiques"
            End Select
            If slovensky IsNot Nothing Then
                PovinnyText(texty, "SK-PRIRAZKA-TEXT", slovensky, anglicky, "§ 74 ods. 1 písm. m)/n)")
                ' In a margin scheme, every TaxAmount at total or subtotal level must be zero. A
                ' missing or invalid amount reports a number error instead.
                For Each uzolDane In Uzly(root, "cac:TaxTotal/cbc:TaxAmount | cac:TaxTotal/cac:TaxSubtotal/cbc:TaxAmount")
                    Dim danovaSuma = Cislo(uzolDane, ".", True)
                    If danovaSuma.HasValue AndAlso danovaSuma.Value <> 0 Then Chyba("SK-PRIRAZKA-DAN", "Pri eFaktúre výlučne v prirážkovom režime sa DPH nesmie samostatne vyčísliť (§ 65 ods. 6, § 66 ods. 10).")
                Next
            End If
            ' The tax representative checks run when the context flag is set, or when a
            ' TaxRepresentativeParty element is present even though the flag is not set.
            If k.DanovyZastupca69a.GetValueOrDefault() OrElse root.SelectSingleNode("cac:TaxRepresentativeParty", ns) IsNot Nothing Then
                Vyzaduj(root, "cac:TaxRepresentativeParty/cac:PartyName/cbc:Name", "SK-ZASTUPCA", "Chýba názov daňového zástupcu (§ 74 ods. 1 písm. o)).")
                Vyzaduj(root, "cac:TaxRepresentativeParty/cac:PartyTaxScheme[cac:TaxScheme/cbc:ID='VAT']/cbc:CompanyID", "SK-ZASTUPCA", "Chýba osobitné IČ DPH daňového zástupcu (§ 69a).") : ValidujAdresu("cac:TaxRepresentativeParty/cac:PostalAddress", "daňového zástupcu")
            End If
            If k.NovyDopravnyProstriedok.GetValueOrDefault() Then Upozorni("SK-DOPRAVNY-PROSTRIEDOK", "Overte údaje podľa § 11 ods. 12 a § 74 ods. 1 písm. l): prvé uvedenie do prevádzky, km/hodiny a parametre príslušného dopravného prostriedku. Voľný opis/AdditionalItemProperty nemá jednotné zákonné XML názvy.")
        End Sub

        ''' <summary>
        ''' Computes the latest allowed issue date and reports an error when the issue date is
        ''' later. Example: an event on the 10th of a 30-day month gives a limit of the 25th. A
        ''' PrijataPlatba event outside the mandatory regime moves the limit to the month end, the
        ''' 30th. Values in the cast range 3 to 6 allow up to 15 days after the month end.
        ''' </summary>
        Private Sub ValidujLehotu()
            If Not datumVystavenia.HasValue Then Exit Sub
            ' Using the mandatory regime before its start date is an error, and all other
            ' time-limit checks are skipped.
            If k.PovinnaEfaktura85o.GetValueOrDefault() AndAlso datumVystavenia.Value < #2027-01-01# Then Chyba("SK-KONTEXT-85O", "Povinný režim § 85o ods. 2 nemožno použiť pred 1.1.2027.") : Exit Sub
            If k.Lehota = Peppol.ePeppolSkLehota.NevznikaPovinnost Then Exit Sub
            Dim udalost = k.DatumUdalostiPreLehotu
            ' For a summary invoice, the period must fall within one calendar month, and the
            ' context event must be in the period's end month. Without a context event, the period
            ' end date is used as the event.
            If k.Lehota = Peppol.ePeppolSkLehota.SuhrnnaFaktura Then
                Dim od = Datum(root, "cac:InvoicePeriod/cbc:StartDate", False) : Dim doDatum = Datum(root, "cac:InvoicePeriod/cbc:EndDate", False)
                If od.HasValue AndAlso doDatum.HasValue Then
                    If od.Value > doDatum.Value OrElse od.Value.Year <> doDatum.Value.Year OrElse od.Value.Month <> doDatum.Value.Month Then Chyba("SK-SUHRNNA-OBDOBIE", "Súhrnná eFaktúra môže pokryť najviac jeden kalendárny mesiac (§ 75 ods. 1, § 85o ods. 7).")
                    If udalost.HasValue AndAlso (udalost.Value.Year <> doDatum.Value.Year OrElse udalost.Value.Month <> doDatum.Value.Month) Then Chyba("SK-LEHOTA-KONTEXT", "Mesiac súhrnnej eFaktúry sa nezhoduje s kontextom lehoty.")
                    If Not udalost.HasValue Then udalost = doDatum.Value
                End If
            End If
            If Not udalost.HasValue Then Exit Sub

            Dim den As Date = udalost.Value.Date
            Dim konecMesiaca As New Date(den.Year, den.Month, Date.DaysInMonth(den.Year, den.Month))
            Dim limit As Date = den.AddDays(15)
            Select Case k.Lehota
                Case Peppol.ePeppolSkLehota.PrijataPlatba
                    If Not k.PovinnaEfaktura85o.GetValueOrDefault() AndAlso konecMesiaca > limit Then limit = konecMesiaca
                Case CType(3, Peppol.ePeppolSkLehota) To CType(6, Peppol.ePeppolSkLehota)
                    limit = konecMesiaca.AddDays(15)
            End Select
            ' A later customer notification extends the limit to 15 days after the notification,
            ' but only in the mandatory regime, and only when that is later than the limit already
            ' computed.
            If k.DatumDodatočnehoOznameniaOdberatela.HasValue Then
                If k.PovinnaEfaktura85o.GetValueOrDefault() Then
                    Dim odozvaLimit As Date = k.DatumDodatočnehoOznameniaOdberatela.Value.Date.AddDays(15)
                    If odozvaLimit > limit Then limit = odozvaLimit
                End If
            End If
            If datumVystavenia.Value > limit Then Chyba("SK-LEHOTA", "eFaktúra bola vyhotovená po lehote " & limit.ToString("yyyy-MM-dd") & " (§ 73/§ 75, v povinnom režime § 85o ods. 6–8).")
        End Sub

        ''' <summary>
        ''' Passes when the texts contain the Slovak or the English phrase as whole words, after
        ''' diacritics and case are normalized.
        ''' </summary>
        Private Sub PovinnyText(texty As String, kod As String, slovensky As String, anglicky As String, paragraf As String)
            If Not Obsahuje(texty, slovensky) AndAlso Not Obsahuje(texty, anglicky) Then NerozpoznanyText(texty, kod, "Vyžaduje sa informácia '" & slovensky & "' (" & paragraf & ").")
        End Sub

        ''' <summary>
        ''' A missing phrase is an error only when the texts are blank or Slovak texts are required.
        ''' Otherwise other-language wording is accepted without a finding.
        ''' </summary>
        Private Sub NerozpoznanyText(texty As String, kod As String, sprava As String)
            If String.IsNullOrWhiteSpace(texty) OrElse k.PovinneTextySuVSlovencine Then Chyba(kod, sprava)
        End Sub

        ''' <summary>
        ''' Decomposes to FormD, drops combining marks, lowercases, and turns each run of
        ''' non-letters and non-digits into one space. Example: "Oslobodené § 28" becomes
        ''' "oslobodene 28"; the § sign is not a letter and disappears.
        ''' </summary>
        Private Shared Function Normalizuj(hodnota As String) As String
            Dim builder As New StringBuilder
            For Each znak In (If(hodnota, "")).Normalize(NormalizationForm.FormD)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(znak) <> Globalization.UnicodeCategory.NonSpacingMark Then builder.Append(znak)
            Next
            Return Regex.Replace(builder.ToString.ToLowerInvariant, "[^\p{L}\p{Nd}]+", " ").Trim
        End Function
        ''' <summary>
        ''' Padding both sides with spaces makes this a whole-word match: "dic 123" is not found in
        ''' "dic 1234".
        ''' </summary>
        Private Shared Function Obsahuje(textUdaja As String, hladany As String) As Boolean
            Return (" " & Normalizuj(textUdaja) & " ").Contains(" " & Normalizuj(hladany) & " ")
        End Function

        ''' <summary>
        ''' A null node yields an empty list, so the helpers can be applied to party elements that
        ''' are missing.
        ''' </summary>
        Private Function Uzly(node As XmlNode, cesta As String) As List(Of XmlNode)
            If node Is Nothing Then Return New List(Of XmlNode)
            Return node.SelectNodes(cesta, ns).Cast(Of XmlNode).ToList()
        End Function
        ''' <summary>
        ''' Returns the first non-empty trimmed text among the matching nodes, or "" when there is
        ''' none.
        ''' </summary>
        Private Function Text(node As XmlNode, cesta As String) As String
            Return If(Uzly(node, cesta).Select(Function(n) n.InnerText.Trim()).FirstOrDefault(Function(s) s.Length > 0), "")
        End Function
        ''' <summary>
        ''' Joins the trimmed texts of all matches with single spaces; no matches gives "".
        ''' </summary>
        Private Function SpojTexty(node As XmlNode, cesta As String) As String
            Dim oddelovac = " " : Return String.Join(oddelovac, Uzly(node, cesta).Select(Function(n) n.InnerText.Trim()))
        End Function
        Private Sub Vyzaduj(node As XmlNode, cesta As String, kod As String, sprava As String)
            If Text(node, cesta) = "" Then Chyba(kod, sprava)
        End Sub
        ''' <summary>
        ''' An optional empty date returns Nothing silently. A required empty date, or any date that
        ''' is not in yyyy-MM-dd form, adds an SK-DATUM error and returns Nothing.
        ''' </summary>
        Private Function Datum(node As XmlNode, cesta As String, povinny As Boolean) As Date?
            Dim hodnota = Text(node, cesta)
            If hodnota = "" AndAlso Not povinny Then Return Nothing
            Dim d As Date
            If Not Date.TryParseExact(hodnota, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Chyba("SK-DATUM", "Chýba alebo je neplatný dátum " & cesta & ".") : Return Nothing
            Return d
        End Function
        ''' <summary>
        ''' Parses with the invariant culture, allowing only a sign and a decimal point. A required
        ''' empty value, or any invalid value, adds an error and returns Nothing.
        ''' </summary>
        Private Function Cislo(node As XmlNode, cesta As String, povinne As Boolean) As Decimal?
            Dim hodnota = Text(node, cesta)
            If hodnota = "" AndAlso Not povinne Then Return Nothing
            Dim d As Decimal
            If Not Decimal.TryParse(hodnota, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, d) Then Chyba("SK-CISLO-HODNOTA", "Chýba alebo je neplatná číselná hodnota " & cesta & ".") : Return Nothing
            Return d
        End Function

        ''' <summary>
        ''' CHYBA is mapped to ERROR by Validacia_OznacSpravy, and these lines also make Validuj
        ''' return False.
        ''' </summary>
        Private Sub Chyba(kod As String, sprava As String)
            chyby.Add("[SK][CHYBA] " & kod & ": " & sprava)
        End Sub

        ''' <summary>
        ''' Warnings carry the NEOVERENE tag. This makes Validuj return False, and in
        ''' Validacia_VykonajVrstvy it also stops the layer chain.
        ''' </summary>
        Private Sub Upozorni(kod As String, sprava As String)
            upozornenia.Add("[SK][NEOVERENE] " & kod & ": " & sprava)
        End Sub

        ''' <summary>
        ''' Information lines never affect the result.
        ''' </summary>
        Private Sub Informuj(kod As String, sprava As String)
            informacie.Add("[SK][INFO] " & kod & ": " & sprava)
        End Sub
    End Class

    ''' <summary>
    ''' Compares by identity. RuntimeHelpers.GetHashCode ignores overridden GetHashCode and Equals,
    ''' so two distinct objects with equal values are both visited and validated.
    ''' </summary>
    Private Class ValidaciaEcosun_ReferenceComparer
        Implements IEqualityComparer(Of Object)

        Public Overloads Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return Object.ReferenceEquals(x, y)
        End Function

        Public Overloads Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            Return RuntimeHelpers.GetHashCode(obj)
        End Function
    End Class

End Class
