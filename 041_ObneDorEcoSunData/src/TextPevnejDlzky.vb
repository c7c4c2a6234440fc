''' <summary>
''' Written from its callers (tDokladFS, tPolFS: the text of a document for a receipt/fixed-width print): columns of
''' a fixed width. Text is left-aligned and cut or filled to the width, a number is formatted and right-aligned
''' (it is never cut), a heading is centred between fill characters.
''' </summary>
Public Module TextPevnejDlzky

    Public Function PevnaDlzka(text As String, dlzka As Integer, vypln As Char) As String
        If dlzka <= 0 Then Return String.Empty
        text = If(text, String.Empty)
        If text.Length >= dlzka Then Return text.Substring(0, dlzka)
        Return text.PadRight(dlzka, vypln)
    End Function

    Public Function PevnaDlzka(cislo As Decimal, format As String, dlzka As Integer, vypln As Char) As String
        Return cislo.ToString(format).PadLeft(Math.Max(dlzka, 0), vypln)
    End Function

    Public Function PevnaDlzkaNadpis(text As String, dlzka As Integer, vypln As Char) As String
        If dlzka <= 0 Then Return String.Empty
        text = If(text, String.Empty).Trim()
        If text.Length = 0 Then Return New String(vypln, dlzka)
        text = " " & text & " "
        If text.Length >= dlzka Then Return text.Substring(0, dlzka)
        Dim vlavo As Integer = (dlzka - text.Length) \ 2
        Return New String(vypln, vlavo) & text & New String(vypln, dlzka - text.Length - vlavo)
    End Function

End Module
