Imports System.Globalization

Friend Module Ostatne

    ''' <summary>
    ''' The text without diacritics (á -> a, č -> c, ľ -> l, ...), for 7-bit SMS data: each letter is
    ''' split into its base letter and its marks, and the marks are dropped.
    ''' </summary>
    Public Function BezDiakritiky(retazec As String) As String
        If String.IsNullOrEmpty(retazec) Then Return String.Empty
        Dim sb As New Text.StringBuilder(retazec.Length)
        For Each znak In retazec.Normalize(Text.NormalizationForm.FormD)
            If CharUnicodeInfo.GetUnicodeCategory(znak) <> UnicodeCategory.NonSpacingMark Then sb.Append(znak)
        Next
        Return sb.ToString().Normalize(Text.NormalizationForm.FormC)
    End Function
End Module
