' Builds a modal dialog for picking an SQL file to import, with encoding, stop-on-error and
' database-switch options, and defines the plain data classes kept as workspace state, run history
' and schema snapshots. The tokenizer splits SQL text into contiguous tokens whose lengths add up
' to the input length, so each token maps back to a character offset. Engine-specific rules change
' which characters open comments or escape quotes, so the same text can tokenize differently for
' each engine.
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class SqlManager
	Inherits bXtraForm

	Partial Public Class SqlImportDialog
		Inherits bXtraForm

		Private Sub InitializeComponent()
			Dim hlavnyLayout As New TableLayoutPanel With { .Name = "HlavnyLayout", .Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 6, .Padding = New Padding(15) }
			hlavnyLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
			hlavnyLayout.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100.0F))
			For Each vyska In {36, 40, 38, 34, 54, 45}
				hlavnyLayout.RowStyles.Add(New RowStyle(SizeType.Absolute, vyska))
			Next

			Popis = New bLabelControl With { .Name = "Popis", .Dock = DockStyle.Fill, .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None, .Text = "Počiatočná databáza" }
			hlavnyLayout.Controls.Add(Popis, 0, 0)
			hlavnyLayout.SetColumnSpan(Popis, 2)

			Cesta = New bTextEdit With { .Name = "Cesta", .Dock = DockStyle.Fill }
			btnCesta = New bSimpleButton With { .Name = "btnCesta", .Text = "Súbor…", .Dock = DockStyle.Fill }
			hlavnyLayout.Controls.Add(Cesta, 0, 1)
			hlavnyLayout.Controls.Add(btnCesta, 1, 1)

			Kodovanie = New bComboBoxEdit With { .Name = "Kodovanie", .Dock = DockStyle.Fill }
			Kodovanie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
			Kodovanie.Properties.Items.AddRange(New Object() {"UTF-8 (BOM sa rozpozná automaticky)", "Windows-1250 (BOM má prednosť)"})
			Kodovanie.SelectedIndex = 0
			hlavnyLayout.Controls.Add(Kodovanie, 0, 2)
			hlavnyLayout.SetColumnSpan(Kodovanie, 2)

			StopPriChybe = New bCheckEdit With { .Name = "StopPriChybe", .Text = "Zastaviť pri prvej chybe", .Checked = True, .Dock = DockStyle.Fill }
			hlavnyLayout.Controls.Add(StopPriChybe, 0, 3)
			hlavnyLayout.SetColumnSpan(StopPriChybe, 2)

			DatabazaZoSuboru = New bCheckEdit With { .Name = "DatabazaZoSuboru", .Text = "Vykonať USE / CREATE DATABASE zo súboru", .Checked = False, .Dock = DockStyle.Fill }
			hlavnyLayout.Controls.Add(DatabazaZoSuboru, 0, 4)
			hlavnyLayout.SetColumnSpan(DatabazaZoSuboru, 2)

			Dim tlacidla As New FlowLayoutPanel With { .Name = "Tlacidla", .Dock = DockStyle.Fill, .FlowDirection = FlowDirection.RightToLeft }
			btnZavriet = New bSimpleButton With { .Name = "btnZavriet", .Text = "Zrušiť", .DialogResult = System.Windows.Forms.DialogResult.Cancel, .Width = 100, .Height = 30 }
			btnImport = New bSimpleButton With { .Name = "btnImport", .Text = "Importovať", .Width = 120, .Height = 30 }
			tlacidla.Controls.AddRange(New Control() {btnZavriet, btnImport})
			hlavnyLayout.Controls.Add(tlacidla, 0, 5)
			hlavnyLayout.SetColumnSpan(tlacidla, 2)

			Controls.Add(hlavnyLayout)
			Me.Name = "SqlImportDialog"
			Me.Text = "Import SQL súboru"
			Me.ClientSize = New System.Drawing.Size(680, 290)
			Me.MinimumSize = New System.Drawing.Size(620, 330)
			Me.AcceptButton = btnImport
			Me.CancelButton = btnZavriet
		End Sub

		Public Sub New()
			InitializeComponent()
		End Sub

		Public Sub New(ByVal app As AplikaciaWin, ByVal databaza As String)
			' The application goes to the base form before layout is built, and the label text is
			' then replaced to show the starting database name.
			MyBase.New(app)
			InitializeComponent()
			Popis.Text = "Počiatočná databáza: " & databaza
		End Sub

		Private Sub VybratCestu(ByVal sender As Object, ByVal e As EventArgs) Handles btnCesta.Click
			Using dialog As New System.Windows.Forms.OpenFileDialog With {.Filter = "SQL súbor (*.sql)|*.sql|Všetky súbory (*.*)|*.*"}
				If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Cesta.Text = dialog.FileName
			End Using
		End Sub

		Private Sub SpustitImport(ByVal sender As Object, ByVal e As EventArgs) Handles btnImport.Click
			' File.Exists returns False for an empty or invalid path, so the dialog stays open
			' with a warning and returns OK only once the path names an existing file.
			If Not IO.File.Exists(Cesta.Text) Then
				Info.Vystraha("Vyberte existujúci SQL súbor.")
				Return
			End If
			DialogResult = System.Windows.Forms.DialogResult.OK
			Close()
		End Sub

	End Class

#Region "Perzistencia a stav"

	' Položka histórie SQL spustení. Drží celý text príkazu aj zhrnutie pre ListBoxu.
	Public Class SqlHistoriaPolozka
		Public Property Sql As String
		Public Property Cas As DateTime
		Public Property Stav As String
		Public Property Sekundy As Double
		Public Property Databaza As String

		' Vráti skrátený text do ListBoxu (prvé riadky, max 100 znakov).
		Public Overrides Function ToString() As String
			' Line breaks are removed by splitting on CR and LF and rejoining with spaces, then
			' the text is cut to at most 100 characters, so "SELECT 1\r\nFROM t" shows as "SELECT
			' 1 FROM t"; Sql must not be Nothing.
			Return Cas.ToString("dd.MM HH:mm") & " | " & String.Join(" ", Sql.Split(New Char() {CChar(vbCr), CChar(vbLf)}, StringSplitOptions.RemoveEmptyEntries)).Substring(0, Math.Min(100, String.Join(" ", Sql.Split(New Char() {CChar(vbCr), CChar(vbLf)}, StringSplitOptions.RemoveEmptyEntries)).Length))
		End Function
	End Class

	' Jeden dokument v gridovom zozname otvorených súborov/úloh.
	Public Class SqlUlozenyDokument
		Public Property Sql As String
		Public Property Subor As String
		Public Property Nazov As String
		Public Property Zmeneny As Boolean
		Public Property Pozicia As Integer
		Public Property Databaza As String
	End Class

	' Kompletný workspace stav pre persistenciu.
	Public Class SqlWorkspaceStav
		Public Property Verzia As Integer = 1
		''' <summary>
		''' Both lists start empty rather than Nothing, so callers can add items straight away.
		''' </summary>
		Public Property Dokumenty As New List(Of SqlUlozenyDokument)
		Public Property Historia As New List(Of SqlHistoriaPolozka)
		Public Property Timeout As Integer = 60
		Public Property Limit As Integer = 1000
	End Class

	' Column-level informácia o jednom databázovom objekte.
	Public Class SqlSchemaObjekt
		Public Property Schema As String
		Public Property Nazov As String
		Public Property Druh As String
		Public Property Definicia As String
		Public Property Stlpce As String
		Public Property Indexy As String
		Public Property Referencie As String

		Public ReadOnly Property Kluc As String
			Get
				' Joining schema, name and kind with "|" turns dbo, Orders, TABLE into
				' "dbo|Orders|TABLE", so a table and a view with the same name get different keys.
				Return Schema & "|" & Nazov & "|" & Druh
			End Get
		End Property
	End Class

	' Snapshot celej schémy.
	Public Class SqlSchemaSnimka
		Public Property Verzia As Integer = 1
		Public Property Engine As eSQLEngineType
		Public Property Cas As DateTime
		Public Property Objekty As New List(Of SqlSchemaObjekt)
	End Class

#End Region

#Region "Analýza: tokenizer"

	' Jeden lexikálny token z tokenizéra SQL editora.
	Public Class SqlToken
		Public Property Zaciatok As Integer
		Public Property Dlzka As Integer
		Public Property Druh As eSqlToken
		Public Property Text As String
	End Class

	' Segment rozdeleného importovaného súboru.
	Public Class SqlDavka
		Public Property Text As String
		Public Property Zaciatok As Integer
		Public Property Riadok As Integer
	End Class

	' Lexer a parser SQL textu bez DB väzby.
	Partial Public NotInheritable Class SqlScript

		''' <summary>
		''' Each branch advances i by at least one character, so the loop ends, and an empty string
		''' yields an empty list; whitespace runs become one token and any unmatched character
		''' becomes a one-character Symbol.
		''' </summary>
		Public Shared Function Tokeny(ByVal pSql As String, Optional pEngine As eSQLEngineType = eSQLEngineType.Other) As List(Of SqlToken)
			Dim result As New List(Of SqlToken)
			Dim i As Integer = 0
			While i < pSql.Length
				Dim zaciatok As Integer = i
				Dim druh As eSqlToken = eSqlToken.Symbol
				Dim c As Char = pSql(i)
				If Char.IsWhiteSpace(c) Then
					druh = eSqlToken.Medzera
					i += 1
					While i < pSql.Length AndAlso Char.IsWhiteSpace(pSql(i))
						i += 1
					End While
				ElseIf (c = "-"c AndAlso i + 1 < pSql.Length AndAlso pSql(i + 1) = "-"c AndAlso _
						(pEngine <> eSQLEngineType.MySQL OrElse (i + 2 >= pSql.Length OrElse Char.IsWhiteSpace(pSql(i + 2))))) OrElse _
					   (c = "#"c AndAlso pEngine = eSQLEngineType.MySQL) Then
					' For MySQL "--" opens a comment only when followed by whitespace or end of
					' text, and "#" opens one only for MySQL; the comment stops before the line
					' feed, which then becomes whitespace.
					druh = eSqlToken.Komentar
					While i < pSql.Length AndAlso pSql(i) <> ControlChars.Lf
						i += 1
					End While
				ElseIf c = "/"c AndAlso i + 1 < pSql.Length AndAlso pSql(i + 1) = "*"c Then
					druh = eSqlToken.Komentar
					Dim hlbka As Integer = 1
					i += 2
					While i < pSql.Length AndAlso hlbka > 0
						If i + 1 < pSql.Length AndAlso pSql.Substring(i, 2) = "/*" Then
							hlbka += 1
							i += 2
						ElseIf i + 1 < pSql.Length AndAlso pSql.Substring(i, 2) = "*/" Then
							hlbka -= 1
							i += 2
						Else
							i += 1
						End If
					End While
				ElseIf c = "'"c OrElse c = """"c OrElse c = "`"c OrElse c = "["c Then
					' Single quotes give a string, while double quotes, backticks and brackets
					' give identifiers, and a bracket closes with "]".
					druh = If(c = "'"c, eSqlToken.Retazec, eSqlToken.Identifikator)
					Dim uzatvaracia As Char = If(c = "["c, "]"c, c)
					i += 1
					While i < pSql.Length
						' A backslash skips the next character in MySQL, and in PostgreSQL only
						' inside E'...' literals, never inside brackets.
						If pSql(i) = "\"c AndAlso (pEngine = eSQLEngineType.MySQL OrElse (pEngine = eSQLEngineType.PostgreSql AndAlso zaciatok > 0 AndAlso Char.ToUpperInvariant(pSql(zaciatok - 1)) = "E"c)) AndAlso c <> "["c AndAlso i + 1 < pSql.Length Then
							i += 2
						ElseIf pSql(i) = uzatvaracia Then
							i += 1
							' A doubled closing character is an escaped quote, so 'it''s' is one
							' 7-character token; an unclosed literal runs to the end.
							If i < pSql.Length AndAlso pSql(i) = uzatvaracia Then
								i += 1
							Else
								Exit While
							End If
						Else
							i += 1
						End If
					End While
				ElseIf pEngine = eSQLEngineType.PostgreSql AndAlso c = "$"c AndAlso Regex.IsMatch(pSql.Substring(i), "^\$(?:[A-Za-z_][A-Za-z_0-9]*)?\$") Then
					druh = eSqlToken.Retazec
					' The tag, such as "$$" or "$body$", must appear again after the opening tag,
					' or the string runs to the end of the text.
					Dim oznacenie As String = Regex.Match(pSql.Substring(i), "^\$(?:[A-Za-z_][A-Za-z_0-9]*)?\$").Value
					Dim koniec As Integer = pSql.IndexOf(oznacenie, i + oznacenie.Length, StringComparison.Ordinal)
					If koniec < 0 Then
						i = pSql.Length
					Else
						i = koniec + oznacenie.Length
					End If
				ElseIf Char.IsLetterOrDigit(c) OrElse "_@$".Contains(c) Then
					' Digits also start a word, so numbers come out as Slovo tokens, and outside
					' PostgreSQL dollar quoting "$" belongs to a word.
					druh = eSqlToken.Slovo
					i += 1
					While i < pSql.Length AndAlso (Char.IsLetterOrDigit(pSql(i)) OrElse "_@$".Contains(pSql(i)))
						i += 1
					End While
				Else
					i += 1
				End If
				result.Add(New SqlToken With {.Zaciatok = zaciatok, .Dlzka = i - zaciatok, .Druh = druh, .Text = pSql.Substring(zaciatok, i - zaciatok)})
			End While
			Return result
		End Function

#Region "Údržba SQL textu"

		''' <summary>
		''' Splitting on single spaces gives one uppercase keyword per element.
		''' </summary>
		Public Shared ReadOnly KlucoveSlova As String() = "SELECT FROM WHERE JOIN LEFT RIGHT INNER OUTER FULL CROSS ON AS AND OR NOT NULL IS IN EXISTS BETWEEN LIKE ORDER BY GROUP HAVING DISTINCT TOP LIMIT OFFSET FETCH UNION ALL WITH INSERT INTO VALUES UPDATE SET DELETE CREATE ALTER DROP TABLE VIEW INDEX PROCEDURE FUNCTION TRIGGER BEGIN END CASE WHEN THEN ELSE COMMIT ROLLBACK TRANSACTION START DECLARE EXEC EXECUTE CALL RETURN RETURNS PRIMARY FOREIGN KEY REFERENCES DEFAULT CONSTRAINT UNIQUE CHECK DATABASE SCHEMA IF USE SHOW EXPLAIN ANALYZE ASC DESC TRUNCATE REPLACE GRANT REVOKE OVER PARTITION ROWS RANGE PRINT GO DELIMITER".Split(" "c)

#End Region

	End Class

#End Region

End Class
