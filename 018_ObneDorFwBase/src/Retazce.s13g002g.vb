' Written from its caller (002 uPanelGridKarta: shops taken off a card's ", " list of web shops), the counterpart of ZlucenieSlov.
Partial Public Module Retazce

    ''' <summary>
    ''' The words of povodne (separated by oddelovac; spaces around a word ignored) without those of odobrat, in their order;
    ''' each word once, empty words left out. ("A, B, C", "B", ", ") gives "A, C".
    ''' </summary>
    Public Function OdstranenieSlov(ByVal povodne As String, ByVal odobrat As String, ByVal oddelovac As String) As String
        Dim sep As String = If(String.IsNullOrEmpty(oddelovac), ",", oddelovac)
        Dim delic As String = sep.Trim()
        If delic.Length = 0 Then delic = sep
        Dim prec As New List(Of String)
        If Not String.IsNullOrEmpty(odobrat) Then
            For Each slovo In odobrat.Split({delic}, StringSplitOptions.RemoveEmptyEntries)
                prec.Add(slovo.Trim())
            Next
        End If
        Dim slova As New List(Of String)
        If Not String.IsNullOrEmpty(povodne) Then
            For Each slovo In povodne.Split({delic}, StringSplitOptions.RemoveEmptyEntries)
                Dim s As String = slovo.Trim()
                If s.Length > 0 AndAlso Not prec.Contains(s) AndAlso Not slova.Contains(s) Then slova.Add(s)
            Next
        End If
        Return String.Join(sep, slova)
    End Function
End Module
