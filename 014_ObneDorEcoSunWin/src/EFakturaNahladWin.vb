' Lists and opens the files embedded in an e-invoice XML held in a yearly attachment record.
' OtvorPrilohyEFakturoveXml parses the document through NacitajPrilohyEFakturovehoXml, shows the
' extracted items in a read-only grid dialog, and opens the focused row through
' OtvorPrilohuEFakturovehoXml on double-click or Enter. Each step reports its result as an (Ok,
' Sprava) tuple, and caught exceptions are logged with ADE before becoming a failure message. The
' extension whitelist in JePovolenaPriponaPrilohy drives both the grid's Stav column and the final
' check before a file is written to disk.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class EFakturaNahladWin

  ''' <summary>
  ''' UBL 2 namespaces: the root element must be in the Invoice or CreditNote namespace, and the
  ''' Cac/Cbc ones qualify every child element looked up below.
  ''' </summary>
  Private Const PeppolXmlNamespaceInvoice As String = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"
  Private Const PeppolXmlNamespaceCreditNote As String = "urn:oasis:names:specification:ubl:schema:xsd:CreditNote-2"
  Private Const PeppolXmlNamespaceCac As String = "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"
  Private Const PeppolXmlNamespaceCbc As String = "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"

  ''' <summary>
  ''' Warnings from loading are shown but do not stop the dialog; a failed load or zero extracted
  ''' files returns failure without opening any window.
  ''' </summary>
  Public Shared Function OtvorPrilohyEFakturoveXml(ByVal ADE As AplikaciaDataEcosun, ByVal priloha As tPrilohaRocna) As (Ok As Boolean, Sprava As String)
    Try
      Dim nacitanie = NacitajPrilohyEFakturovehoXml(ADE, priloha)
      If Not nacitanie.Ok Then Return (False, nacitanie.Sprava)
      If nacitanie.Sprava.IsNotEmpty Then Info.Vystraha(nacitanie.Sprava)
      ' When every reference was skipped, the warnings appear first and then this failure message
      ' is returned.
      If nacitanie.Prilohy.Count = 0 Then Return (False, "XML eFaktúry neobsahuje žiadnu vloženú prílohu")

      Using okno As New bXtraForm
        With okno
          .Text = "Prílohy eFaktúry"
          .StartPosition = FormStartPosition.CenterParent
          .Size = New Size(850, 380)
          .MinimumSize = New Size(650, 280)

          Dim grid As New GridControl With {.Dock = System.Windows.Forms.DockStyle.Fill}
          Dim view = New Views.Grid.GridView(grid)
          grid.MainView = view
          grid.ViewCollection.Add(view)
          grid.DataSource = nacitanie.Prilohy

          ' Columns are bound by property-name strings, so renaming an XmlPriloha property leaves
          ' its column empty without any error.
          view.OptionsBehavior.AutoPopulateColumns = False
          view.OptionsBehavior.Editable = False
          view.OptionsBehavior.AllowIncrementalSearch = True
          view.OptionsView.ShowGroupPanel = False
          view.OptionsView.ShowIndicator = False
          view.OptionsView.ColumnAutoWidth = False

          view.Columns.AddVisible("Identifikator", "ID dokumentu")
          view.Columns.AddVisible("NazovSuboru", "Názov súboru")
          view.Columns.AddVisible("Popis", "Popis")
          view.Columns.AddVisible("MimeTyp", "Typ")
          With view.Columns.AddVisible("VelkostVBytoch", "Veľkosť (B)")
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .DisplayFormat.FormatString = "n0"
          End With
          view.Columns.AddVisible("Stav", "Stav")

          ' A focused row that is not an XmlPriloha, such as no row at all, does nothing; an open
          ' failure is shown but keeps the dialog open.
          Dim otvor As Action = Sub()
                                  Dim vybranaPriloha = TryCast(view.GetFocusedRow, XmlPriloha)
                                  If vybranaPriloha Is Nothing Then Return

                                  Dim vysledok = OtvorPrilohuEFakturovehoXml(ADE, vybranaPriloha)
                                  If Not vysledok.Ok Then Info.Zakaz(vysledok.Sprava)
                                End Sub
          ' Hit testing limits double-click to data cells, so clicks on headers or empty space
          ' open nothing.
          AddHandler grid.MouseDoubleClick, Sub(sender, e)
                                              Dim hi = view.CalcHitInfo(e.Location)
                                              If hi.InRowCell Then otvor.Invoke
                                            End Sub
          ' Enter is marked handled and its key press suppressed so the grid does not also act on
          ' it.
          AddHandler grid.KeyDown, Sub(sender, e)
                                     If e.KeyCode = Keys.Enter Then
                                       e.Handled = True
                                       e.SuppressKeyPress = True
                                       otvor.Invoke
                                     End If
                                   End Sub

          .Controls.Add(grid)

          ' The grid is initialised before BestFitColumns so column widths are measured against
          ' the loaded rows.
          grid.ForceInitialize()
          view.BestFitColumns()

          ' The current active form becomes the dialog owner when there is one.
          Dim activeForm = Form.ActiveForm
          If activeForm Is Nothing Then
            .ShowDialog()
          Else
            .ShowDialog(activeForm)
          End If
        End With
      End Using

      Return (True, String.Empty)
    Catch ex As Exception
      GlobalDataError.WriteErrorLog(ex, ADE)
      Return (False, String.Format("Zlyhalo zobrazenie príloh z XML: {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' The list is returned even on failure, so callers always get a non-null collection.
  ''' </summary>
  Private Shared Function NacitajPrilohyEFakturovehoXml(ByVal ADE As AplikaciaDataEcosun, ByVal priloha As tPrilohaRocna) As (Ok As Boolean, Sprava As String, Prilohy As List(Of XmlPriloha))
    Dim prilohy As New List(Of XmlPriloha)

    Try
      If priloha Is Nothing Then Return (False, "Záznam nemá žiadnu XML prílohu", prilohy)

      Dim data As Byte() = priloha.Data
      If (data Is Nothing) OrElse (data.Length = 0) Then Return (False, "XML príloha je prázdna", prilohy)

      ' A DTD makes the load throw, which the outer Catch turns into a failure; with no resolver,
      ' nothing outside the byte array is fetched.
      Dim readerSettings As New XmlReaderSettings With {
        .DtdProcessing = DtdProcessing.Prohibit,
        .XmlResolver = Nothing,
        .IgnoreComments = True
      }

      Dim xml As XDocument
      Using stream = New MemoryStream(data, False)
        Using reader = XmlReader.Create(stream, readerSettings)
          xml = XDocument.Load(reader, LoadOptions.None)
        End Using
      End Using

      If xml.Root Is Nothing Then Return (False, "XML príloha nemá koreňový element", prilohy)

      ' The name check includes the namespace, so an Invoice element in any other namespace is
      ' rejected.
      If (xml.Root.Name <> XName.Get("Invoice", PeppolXmlNamespaceInvoice)) AndAlso
         (xml.Root.Name <> XName.Get("CreditNote", PeppolXmlNamespaceCreditNote)) Then
        Return (False, String.Format("XML príloha nie je podporovaná Peppol Invoice ani CreditNote: {0}", xml.Root.Name), prilohy)
      End If

      Dim cac As XNamespace = XNamespace.Get(PeppolXmlNamespaceCac)
      Dim cbc As XNamespace = XNamespace.Get(PeppolXmlNamespaceCbc)
      Dim upozornenia As New List(Of String)
      ' poradie counts every reference, skipped ones included, so generated names and fallback
      ' labels follow document position.
      Dim poradie As Integer = 0

      ' Descendants searches the whole tree, not only the root's direct children.
      For Each adr In xml.Descendants(cac + "AdditionalDocumentReference")
        poradie += 1

        Dim identifikator As String = If(adr.Element(cbc + "ID")?.Value, String.Empty)
        Dim popis As String = If(adr.Element(cbc + "DocumentDescription")?.Value, String.Empty)
        Dim attachment As XElement = adr.Element(cac + "Attachment")
        Dim base64BinaryObject As XElement = attachment?.Element(cbc + "EmbeddedDocumentBinaryObject")

        ' References without embedded data only add a warning; a URI changes the wording but is
        ' never followed.
        If base64BinaryObject Is Nothing Then
          Dim uri As String = attachment?.Element(cac + "ExternalReference")?.Element(cbc + "URI")?.Value
          If uri.IsNotEmpty Then
            upozornenia.Add(String.Format("Podporný dokument '{0}' obsahuje iba externý odkaz a nebol otvorený ako súbor.", If(identifikator.IsNotEmpty, identifikator, poradie.ToString)))
          Else
            upozornenia.Add(String.Format("Podporný dokument '{0}' neobsahuje vložený súbor.", If(identifikator.IsNotEmpty, identifikator, poradie.ToString)))
          End If
          Continue For
        End If

        Dim mimeTyp As String = If(base64BinaryObject.Attribute("mimeCode")?.Value, String.Empty)
        Dim nazovSuboru As String = If(base64BinaryObject.Attribute("filename")?.Value, String.Empty)
        ' The MIME suffix fills in missing names or extensions: no filename at position 3 with
        ' "application/pdf" gives "Priloha_3.pdf", and an unknown type gives "Priloha_3.bin",
        ' which the whitelist later rejects.
        Dim pripona As String = DajPriponuPodlaMime(mimeTyp)

        If nazovSuboru.IsEmpty Then
          nazovSuboru = String.Format("Priloha_{0}{1}", poradie, If(pripona.IsNotEmpty, pripona, ".bin"))
          upozornenia.Add(String.Format("Podporný dokument '{0}' nemá názov súboru; bol použitý názov '{1}'.", If(identifikator.IsNotEmpty, identifikator, poradie.ToString), nazovSuboru))
        ElseIf Path.GetExtension(nazovSuboru).IsEmpty AndAlso pripona.IsNotEmpty Then
          nazovSuboru &= pripona
          upozornenia.Add(String.Format("Príloha bez prípony dostala podľa MIME typu názov '{0}'.", nazovSuboru))
        End If

        ' Invalid Base64 or an empty decoded result skips only this attachment; the loop continues
        ' with the next reference.
        Dim fileData As Byte()
        Try
          fileData = Convert.FromBase64String(base64BinaryObject.Value)
        Catch ex As FormatException
          upozornenia.Add(String.Format("Príloha '{0}' neobsahuje platné Base64 dáta a bola vynechaná.", nazovSuboru))
          Continue For
        End Try

        If fileData.Length = 0 Then
          upozornenia.Add(String.Format("Príloha '{0}' je prázdna a bola vynechaná.", nazovSuboru))
          Continue For
        End If

        prilohy.Add(New XmlPriloha(identifikator, nazovSuboru, popis, mimeTyp, fileData))
      Next

      ' Warnings are joined with CRLF, so an empty Sprava means there was nothing to report.
      Return (True, String.Join(Chr(13) & Chr(10), upozornenia), prilohy)
    Catch ex As Exception
      GlobalDataError.WriteErrorLog(ex, ADE)
      Return (False, String.Format("Zlyhalo načítanie príloh z XML: {0}", ex.Message), prilohy)
    End Try
  End Function

  ''' <summary>
  ''' The name comes from the XML, so it is reduced to its file-name part and then normalised before
  ''' it is used to build a path.
  ''' </summary>
  Private Shared Function OtvorPrilohuEFakturovehoXml(ByVal ADE As AplikaciaDataEcosun, ByVal priloha As XmlPriloha) As (Ok As Boolean, Sprava As String)
    Try
      If ADE Is Nothing Then Return (False, "Funkcia nemá potrebné objekty na otvorenie prílohy")
      If priloha Is Nothing Then Return (False, "Nie je vybraná príloha na otvorenie")
      If (priloha.Data Is Nothing) OrElse (priloha.Data.Length = 0) Then Return (False, String.Format("Príloha '{0}' je prázdna", priloha.NazovSuboru))

      Dim nazovSuboru As String = Retazce.KorektnyNazovSuboru(Path.GetFileName(priloha.NazovSuboru))
      If nazovSuboru.IsEmpty Then Return (False, "Príloha nemá platný názov súboru")

      ' The extension is checked after normalisation, so the check applies to the name that is
      ' actually written.
      Dim pripona As String = Path.GetExtension(nazovSuboru)
      If Not JePovolenaPriponaPrilohy(pripona) Then
        Return (False, String.Format("Prílohu '{0}' nie je možné bezpečne otvoriť. Typ '{1}' nie je podporovaný.", priloha.NazovSuboru, If(pripona.IsNotEmpty, pripona, "bez prípony")))
      End If

      ' CreateDirectory does nothing if the folder already exists, and WriteAllBytes overwrites a
      ' file of the same name.
      Dim docadr As String = ADE.Cesty.TempNewGuid
      Directory.CreateDirectory(docadr)
      Dim subory As String = Path.Combine(docadr, nazovSuboru)
      File.WriteAllBytes(subory, priloha.Data)

      ' Success means only that the file was written and handed to Systemove.OtvorSubor.
      Systemove.OtvorSubor(subory)
      Return (True, String.Empty)
    Catch ex As Exception
      GlobalDataError.WriteErrorLog(ex, ADE)
      Return (False, String.Format("Zlyhalo otvorenie prílohy z XML: {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Input is trimmed and lower-cased, so " Image/JPEG " maps to ".jpg"; null or any unlisted type
  ''' gives an empty string.
  ''' </summary>
  Private Shared Function DajPriponuPodlaMime(ByVal mimeTyp As String) As String
    Select Case (If(mimeTyp, String.Empty)).Trim.ToLowerInvariant
      Case "application/pdf" : Return ".pdf"
      Case "image/png" : Return ".png"
      Case "image/jpeg" : Return ".jpg"
      Case "text/csv" : Return ".csv"
      Case "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet" : Return ".xlsx"
      Case "application/vnd.oasis.opendocument.spreadsheet" : Return ".ods"
      Case Else : Return String.Empty
    End Select
  End Function

  ''' <summary>
  ''' Comparison is trimmed and case-insensitive, so ".PDF" passes; a missing extension is rejected.
  ''' </summary>
  Private Shared Function JePovolenaPriponaPrilohy(ByVal pripona As String) As Boolean
    Select Case (If(pripona, String.Empty)).Trim.ToLowerInvariant
      Case ".pdf", ".png", ".jpg", ".jpeg", ".jpe", ".jfif", ".csv", ".xlsx", ".ods" : Return True
      Case Else : Return False
    End Select
  End Function

  ''' <summary>
  ''' One embedded file as extracted from the XML, used as a grid row and as the input for opening.
  ''' </summary>
  Private Class XmlPriloha

    Public Sub New(ByVal identifikator As String, ByVal nazovSuboru As String, ByVal popis As String, ByVal mimeTyp As String, ByVal data As Byte())
      ' Text fields turn null into empty strings; Data is stored as passed.
      Me.Identifikator = If(identifikator, String.Empty)
      Me.NazovSuboru = If(nazovSuboru, String.Empty)
      Me.Popis = If(popis, String.Empty)
      Me.MimeTyp = If(mimeTyp, String.Empty)
      Me.Data = data
    End Sub

    Public ReadOnly Property Identifikator As String
    Public ReadOnly Property NazovSuboru As String
    Public ReadOnly Property Popis As String
    Public ReadOnly Property MimeTyp As String

    ''' <summary>
    ''' Reports 0 when Data is null rather than throwing.
    ''' </summary>
    Public ReadOnly Property VelkostVBytoch As Integer
      Get
        Return If(Me.Data Is Nothing, 0, Me.Data.Length)
      End Get
    End Property

    ''' <summary>
    ''' Worked out from the file name on every read, so it always matches the check made when the
    ''' file is opened.
    ''' </summary>
    Public ReadOnly Property Stav As String
      Get
        Return If(JePovolenaPriponaPrilohy(Path.GetExtension(NazovSuboru)), "Možno otvoriť", "Nepodporovaný typ")
      End Get
    End Property

    ''' <summary>
    ''' Hidden from designers and binding so the byte array is never offered as a column.
    ''' </summary>
    <Browsable(False)>
    Public ReadOnly Property Data As Byte()

  End Class

End Class
