' Opens, saves and snapshots SQL scripts for the SQL manager form, and generates SQL from pending
' edits, diagnostics and permission templates. Every result opens through NovyDokument as a new
' document tab. Opened files are capped at 16 MB and read as UTF-8, and saved files are written as
' UTF-8 with a byte-order mark. A schema snapshot records each object's definition plus its
' column, index and reference metadata as JSON. PorovnatSnimky lists only the objects that differ
' between two snapshots.
Option Strict On

Imports System.IO, System.Text, Newtonsoft.Json, ObneDor.Fw.Data
Imports DevExpress.XtraTab

Partial Public Class SqlManager
  Inherits bXtraForm

  Private Sub OtvoritCestu(cesta As String)
    Try
      ' 16777216 bytes is 16 × 1024 × 1024, which matches the 16 MB in the message.
      If New FileInfo(cesta).Length > 16777216 Then Throw New InvalidDataException("Skript presahuje 16 MB. Veľké SQL dumpy obnovujte natívnym nástrojom databázy.")
      Dim d = NovyDokument(File.ReadAllText(cesta, Encoding.UTF8), Path.GetFileName(cesta), Nothing)
      ' The document is created first and bound to its path afterwards, so it is then marked
      ' unchanged; freshly loaded text does not count as an edit.
      d.Subor = cesta
      d.Zmeneny = False
    Catch ex As Exception
      Info.Vystraha(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' A True ako, or a document with no path yet, shows the Save dialog first. A cancelled dialog or
  ''' any exception returns False with the document left dirty.
  ''' </summary>
  Private Function UlozitDokument(doc As SqlQueryPanel, ako As Boolean) As Boolean
    If doc Is Nothing Then Return False
    Try
      Dim cesta = doc.Subor
      If ako OrElse String.IsNullOrEmpty(cesta) Then
        Using d As New SaveFileDialog
          d.Filter = "SQL skript (*.sql)|*.sql"
          d.FileName = If(cesta Is Nothing, "query.sql", Path.GetFileName(cesta))
          If d.ShowDialog(Me) <> DialogResult.OK Then Return False
          cesta = d.FileName
        End Using
      End If
      File.WriteAllText(cesta, doc.Editor.Sql, New UTF8Encoding(True))
      doc.Subor = cesta
      doc.Zmeneny = False
      ' The tab page is found through the doc.Okno predicate and renamed to the saved file name.
      Dokumenty.TabPages.Cast(Of XtraTabPage).First(AddressOf doc.Okno).Text = Path.GetFileName(cesta)
      dirtyWorkspace = True
      Return True
    Catch ex As Exception
      Info.Vystraha(ex.Message)
      Return False
    End Try
  End Function
  Private Sub UlozitKlik(sender As Object, e As EventArgs) Handles btnUlozit.Click, MenuUlozitAko.Click, MenuSnippet.Click
    Dim doc = Aktualny()
    If doc Is Nothing Then Exit Sub
    If sender Is MenuSnippet Then
      ' The snippet name must be non-blank and free of invalid file-name characters, and must not
      ' be "." or "..". This keeps it a single file directly inside the Snippety folder.
      Dim meno = "" : If Not Info.ZadajText("SQL úryvok", "Názov úryvku", meno, "", False) OrElse String.IsNullOrWhiteSpace(meno) Then Exit Sub
      If meno.IndexOfAny(Path.GetInvalidFileNameChars) >= 0 OrElse meno = "." OrElse meno = ".." Then
        Info.Vystraha("Názov obsahuje nepovolené znaky.")
        Exit Sub
      End If
      Try
        Dim d = Path.Combine(adresarWorkspace, "Snippety")
        Directory.CreateDirectory(d)
        d = Path.Combine(d, meno & ".sql")
        If File.Exists(d) AndAlso Not Info.Yn("Prepísať existujúci úryvok?") Then Exit Sub
        ' Saves only the selected text when a selection exists, otherwise the whole script.
        File.WriteAllText(d, If(doc.Editor.TextSql.SelectionLength > 0, doc.Editor.TextSql.SelectedText, doc.Editor.Sql), New UTF8Encoding(True))
        NaplnitSnippety()
      Catch ex As Exception
        Info.Vystraha(ex.Message)
      End Try
    Else
      UlozitDokument(doc, sender Is MenuUlozitAko)
    End If
  End Sub
  ''' <summary>
  ''' Each pending change from PripravitZmeny is inlined into literal SQL, one statement per line,
  ''' each ending with ";".
  ''' </summary>
  Private Function ZmenySql(doc As SqlQueryPanel) As String
    Dim v = doc.Session.PripravitZmeny(doc.DataEdit)
    Dim s As New StringBuilder
    For Each z In v
      Dim t = z.Sql
      ' Placeholders are replaced from the highest index down. With 11 values, @p10 is replaced
      ' before @p1, which would otherwise turn "@p10" into the value of @p1 followed by "0".
      For i = z.Hodnoty.Count - 1 To 0 Step -1
        t = t.Replace("@p" & CStr(i), nastrojeDb.SqlHodnota(z.Hodnoty(i)))
      Next
      s.AppendLine(t & ";")
    Next
    Return s.ToString
  End Function
  Private Sub DiagnostikaKlik(sender As Object, e As EventArgs)
    Try
      NovyDokument(nastrojeDb.Diagnostika(CStr(CType(sender, ToolStripMenuItem).Tag)), CType(sender, ToolStripMenuItem).Text, Nothing)
    Catch ex As Exception
      Info.Vystraha(ex.Message)
    End Try
  End Sub
  Private Function VytvoritSnimku(session As SqlPracovnaSession, doc As SqlQueryPanel) As SqlSchemaSnimka
    Dim s As New SqlSchemaSnimka With {.Engine = nastrojeDb.Engine, .Cas = Date.Now}
    For Each o In nastrojeDb.NacitatObjekty(session)
      ' Cancellation is checked once per object, so an aborted snapshot throws before adding the
      ' next object.
      doc.Rusenie.Token.ThrowIfCancellationRequested()
      Dim so As New SqlSchemaObjekt With {.Schema = o.Schema, .Nazov = o.Nazov, .Druh = o.Druh, .Definicia = nastrojeDb.Definicia(session, o)}
      If o.Druh = "TABLE" OrElse o.Druh = "VIEW" Then so.Stlpce = JsonConvert.SerializeObject(nastrojeDb.Stlpce(session, o))
      If o.Druh = "TABLE" Then
        ' Index and reference queries are capped at 100000 rows each.
        so.Indexy = JsonConvert.SerializeObject(session.Nacitat(nastrojeDb.IndexySql(o), 100000, Nothing))
        so.Referencie = JsonConvert.SerializeObject(session.Nacitat(nastrojeDb.ReferencieSql(o), 100000, Nothing))
      End If
      s.Objekty.Add(so)
    Next
    Return s
  End Function
  Public Shared Function PorovnatSnimky(pred As SqlSchemaSnimka, po As SqlSchemaSnimka) As DataTable
    ' ToDictionary throws if a snapshot holds two objects with the same Kluc. Keys are compared
    ' ordinally, so case differences make separate objects.
    Dim ret As New DataTable, mapaPred = pred.Objekty.ToDictionary(Function(x) x.Kluc, StringComparer.Ordinal), mapaPo = po.Objekty.ToDictionary(Function(x) x.Kluc, StringComparer.Ordinal)
    Dim stlpce() = {"Objekt", "Stav", "Pôvodná definícia", "Aktuálna definícia", "Pôvodné metadáta", "Aktuálne metadáta"}
    For Each s In stlpce : ret.Columns.Add(s) : Next
    For Each k In mapaPred.Keys.Union(mapaPo.Keys).OrderBy(Function(x) x)
      Dim a As SqlSchemaObjekt = Nothing, b As SqlSchemaObjekt = Nothing : mapaPred.TryGetValue(k, a) : mapaPo.TryGetValue(k, b)
      ' Metadata is compared as one string of columns, indexes and references joined by line
      ' feeds. A missing object contributes an empty string.
      Dim ma = If(a Is Nothing, "", a.Stlpce & vbLf & a.Indexy & vbLf & a.Referencie), mb = If(b Is Nothing, "", b.Stlpce & vbLf & b.Indexy & vbLf & b.Referencie)
      If a IsNot Nothing AndAlso b IsNot Nothing AndAlso a.Definicia = b.Definicia AndAlso ma = mb Then Continue For
      ' An object only in the after snapshot is Pridaný, one only in the before snapshot is
      ' Odstránený, and one in both is Zmenený.
      ret.Rows.Add(k, If(a Is Nothing, "Pridaný", If(b Is Nothing, "Odstránený", "Zmenený")), a?.Definicia, b?.Definicia, ma, mb)
    Next
    Return ret
  End Function
  Private Sub PravaKlik(sender As Object, e As EventArgs) Handles MenuPrava.Click
    Dim n As String
    ' Every template line is an SQL comment, so running the generated document executes nothing
    ' until the user uncomments it.
    Select Case nastrojeDb.Engine
      Case eSQLEngineType.MySQL
        n = "-- Doplňte účet a cieľovú databázu. Príkazy sa nevykonávajú automaticky." & vbCrLf &
          "-- CREATE USER 'novy_pouzivatel'@'localhost' IDENTIFIED BY 'doplnte_heslo';" & vbCrLf &
          "-- GRANT SELECT ON `databaza`.* TO 'novy_pouzivatel'@'localhost';" & vbCrLf &
          "-- REVOKE SELECT ON `databaza`.* FROM 'novy_pouzivatel'@'localhost';"
      Case eSQLEngineType.MSSQL
        n = "-- Doplňte existujúci serverový login a cieľovú schému." & vbCrLf &
          "-- CREATE USER [novy_pouzivatel] FOR LOGIN [existujuci_login];" & vbCrLf &
          "-- GRANT SELECT ON SCHEMA::[dbo] TO [novy_pouzivatel];" & vbCrLf &
          "-- REVOKE SELECT ON SCHEMA::[dbo] FROM [novy_pouzivatel];"
      Case eSQLEngineType.PostgreSql
        n = "-- CREATE ROLE novy_pouzivatel LOGIN;" & vbCrLf &
          "-- GRANT SELECT ON ALL TABLES IN SCHEMA public TO novy_pouzivatel;" & vbCrLf &
          "-- REVOKE SELECT ON ALL TABLES IN SCHEMA public FROM novy_pouzivatel;"
      Case Else
        n = "-- Tento engine nemá podporovanú správu databázových používateľov."
    End Select
    NovyDokument(n, "Oprávnenia – šablóna", Nothing)
  End Sub
End Class
