Imports System.IO.Compression
Imports System.Xml.Linq

''' <summary>
''' The program's own spreadsheet viewer, used for an Excel export when no Excel is installed
''' (Systemove.ExcelVerzia 0): OpenXlsFile shows the first sheet of an .xlsx file in a grid;
''' any other file is shown as tab-separated text.
''' </summary>
Public Class FormExcel
    Inherits Form

    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Friend WithEvents Tabulka As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .ColumnHeadersVisible = False, .RowHeadersVisible = False}

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
        Size = New Size(900, 600)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(Tabulka)
    End Sub

    Public Sub OpenXlsFile(ByVal lSubor As String)
        Dim riadky As List(Of List(Of String))
        Try
            riadky = CitajXlsx(lSubor)
        Catch ex As IO.InvalidDataException
            riadky = IO.File.ReadAllLines(lSubor).Select(Function(r) r.Split(ControlChars.Tab).ToList()).ToList()
        End Try
        Tabulka.Rows.Clear()
        Tabulka.Columns.Clear()
        Dim pocet As Integer = If(riadky.Count = 0, 0, riadky.Max(Function(r) r.Count))
        For c As Integer = 0 To pocet - 1
            Tabulka.Columns.Add("C" & c, "")
        Next
        For Each r In riadky
            If pocet > 0 Then Tabulka.Rows.Add(r.Cast(Of Object).ToArray())
        Next
    End Sub

    ''' <summary>Cells of the workbook's first sheet by row and column reference (shared, inline and number cells).</summary>
    Private Shared Function CitajXlsx(ByVal lSubor As String) As List(Of List(Of String))
        Dim ns As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Dim vysledok As New List(Of List(Of String))
        Using zip = ZipFile.OpenRead(lSubor)
            Dim zdielane As New List(Of String)
            Dim ss = zip.GetEntry("xl/sharedStrings.xml")
            If ss IsNot Nothing Then
                Using st = ss.Open()
                    zdielane = XDocument.Load(st).Descendants(ns + "si").Select(Function(si) String.Concat(si.Descendants(ns + "t").Select(Function(t) t.Value))).ToList()
                End Using
            End If
            Dim sheet = zip.GetEntry("xl/worksheets/sheet1.xml")
            If sheet Is Nothing Then Return vysledok
            Using st = sheet.Open()
                For Each row In XDocument.Load(st).Descendants(ns + "row")
                    Dim riadok As New List(Of String)
                    For Each c In row.Elements(ns + "c")
                        Dim ref As String = If(c.Attribute("r")?.Value, "")
                        Dim stlpec As Integer = 0
                        For Each ch As Char In ref.TakeWhile(Function(x) Char.IsLetter(x))
                            stlpec = stlpec * 26 + (AscW(Char.ToUpperInvariant(ch)) - AscW("A"c) + 1)
                        Next
                        stlpec = If(stlpec = 0, riadok.Count, stlpec - 1)
                        While riadok.Count < stlpec : riadok.Add("") : End While
                        Dim typ As String = c.Attribute("t")?.Value
                        Dim hodnota As String
                        If typ = "inlineStr" Then
                            hodnota = String.Concat(c.Descendants(ns + "t").Select(Function(t) t.Value))
                        ElseIf typ = "s" Then
                            hodnota = zdielane(CInt(c.Element(ns + "v").Value))
                        Else
                            hodnota = If(c.Element(ns + "v")?.Value, "")
                        End If
                        riadok.Add(hodnota)
                    Next
                    vysledok.Add(riadok)
                Next
            End Using
        End Using
        Return vysledok
    End Function

End Class
