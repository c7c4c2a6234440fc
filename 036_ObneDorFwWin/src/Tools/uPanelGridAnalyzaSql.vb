Imports System.IO
Imports System.Text

''' <summary>
''' Grid of the statements in an SQL trace (as the SQL monitor records it): one tAnalyzaSql per
''' executed statement, closed by the next "Result" line with its time and row count.
''' </summary>
Public Class uPanelGridAnalyzaSql
    Inherits uPanelGrid

    ''' <summary>Time stamp that starts each line of the trace, followed by a tab.</summary>
    Public Const FormatCasu As String = "dd.MM.yyyy HH:mm:ss.fff"

    Public textStream As String = ""
    Public xpanalyazaSql As New List(Of tAnalyzaSql)

    ''' <summary>
    ''' Reads the whole stream as text and splits it into statements. zobrazit puts them in the grid.
    ''' </summary>
    Public Sub spustAnalyzovanie(lStream As MemoryStream, lAplikaciaWin As AplikaciaWin, zobrazit As Boolean)
        textStream = If(lStream Is Nothing, "", Encoding.UTF8.GetString(lStream.ToArray()))
        Dim lUow As New UnitOfWorkSun(lAplikaciaWin.AplikaciaData)
        xpanalyazaSql = New List(Of tAnalyzaSql)
        Dim lAktualny As tAnalyzaSql = Nothing
        For Each lRiadok In textStream.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim lCas As Date = Now
            Dim lText As String = lRiadok
            Dim lTab = lRiadok.IndexOf(vbTab)
            If lTab > 0 AndAlso Date.TryParseExact(lRiadok.Substring(0, lTab), FormatCasu, Nothing, Globalization.DateTimeStyles.None, lCas) Then lText = lRiadok.Substring(lTab + 1)
            If lText.Trim.Length = 0 Then Continue For
            If lText.StartsWith("Result", StringComparison.OrdinalIgnoreCase) Then
                If lAktualny IsNot Nothing AndAlso Not lAktualny.DatumResult.HasValue Then
                    lAktualny.ResultSql = lText
                    lAktualny.DatumResult = lCas
                    lAktualny.RowCount = CisloZa(lText, "rowcount")
                    lAktualny.Kbytes += Encoding.UTF8.GetByteCount(lText) / 1024D
                End If
                Continue For
            End If
            Const Zaciatok As String = "Executing sql '"
            If lText.StartsWith(Zaciatok, StringComparison.OrdinalIgnoreCase) Then lText = lText.Substring(Zaciatok.Length)
            lAktualny = New tAnalyzaSql(lUow) With {
                .Poradie = xpanalyazaSql.Count + 1,
                .ExecuteSql = lText,
                .DatumExecute = lCas,
                .Kbytes = Encoding.UTF8.GetByteCount(lText) / 1024D}
            xpanalyazaSql.Add(lAktualny)
        Next
        If zobrazit Then
            Me.Uow = lUow
            Me.DataSource = xpanalyazaSql
            GridControl.DataSource = xpanalyazaSql
        End If
    End Sub

    ''' <summary>The whole number after "nazov =" or "nazov:" in the text, 0 without one.</summary>
    Private Shared Function CisloZa(lText As String, lNazov As String) As Integer
        Dim m = System.Text.RegularExpressions.Regex.Match(lText, lNazov & "\s*[=:]\s*(\d+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        If m.Success Then Return CInt(m.Groups(1).Value)
        Return 0
    End Function
End Class
