' Written from its callers (KontrolaSaldoHk.ZodpovedaMaske): tests one account number (Pattern)
' against account masks made of digits, * (any run of characters) and ? (one character).
Imports System.Text.RegularExpressions

Public Class AccountMaskMatcher

    ''' <summary>The account number that the masks are tested against.</summary>
    Public Property Pattern As String

    ''' <summary>True when the whole account number fits the mask; blanks around the mask are ignored.</summary>
    Public Function MatchesMask(ByVal mask As String) As Boolean
        If Pattern Is Nothing OrElse mask Is Nothing Then Return False
        Dim vzor As String = "^" & Regex.Escape(mask.Trim()).Replace("\*", ".*").Replace("\?", ".") & "$"
        Return Regex.IsMatch(Pattern.Trim(), vzor)
    End Function

End Class
