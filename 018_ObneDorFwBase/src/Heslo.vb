''' <summary>
''' Checks a password against fixed rules. It fails when it is null, empty or shorter than 7
''' characters. Otherwise it needs at least one uppercase letter, one lowercase letter, one digit
''' and one of the characters in SpecialneZnaky. For example, "Abcdef1" fails because it has no
''' special character, while "Abcde1#" passes.
''' </summary>
Public Module Heslo

    Private SpecialneZnaky As String = ".,-_*#@"

    ''' <summary>
    ''' Vrati True ak spĺňa heslo podmienky
    ''' </summary>
    Public Function JePlatneHeslo(ByVal heslo As String) As Boolean

        Dim Vysledok As Boolean = True

        If String.IsNullOrEmpty(heslo) Then
            Vysledok = False
        ElseIf heslo.Length < 7 Then
            Vysledok = False
        Else
            Dim pole As Char() = heslo.ToCharArray
            If Not pole.Any(Function(x) Char.IsUpper(x)) Then
                Vysledok = False
            ElseIf Not pole.Any(Function(x) Char.IsLower(x)) Then
                Vysledok = False
            ElseIf Not pole.Any(Function(x) Char.IsDigit(x)) Then
                Vysledok = False
            ElseIf Not pole.Any(Function(x) SpecialneZnaky.IndexOf(x) <> -1) Then
                Vysledok = False
            End If
        End If

        Return Vysledok

    End Function

End Module
