''' <summary>
''' Checks PomocneFunkcie.Modulo11: it returns an empty string for a passing or empty number, and a
''' message for a failed check, including a non-digit character.
''' </summary>
Public Class Modulo11Testy

    <Fact>
    Public Sub CisloUctu_KontrolaModulo11()
        Assert.Equal(String.Empty, PomocneFunkcie.Modulo11("2000145399", True))
        Assert.Equal(String.Empty, PomocneFunkcie.Modulo11("19", False))
        Assert.Equal(String.Empty, PomocneFunkcie.Modulo11("", True))
        Assert.NotEqual(String.Empty, PomocneFunkcie.Modulo11("2000145398", True))
        Assert.NotEqual(String.Empty, PomocneFunkcie.Modulo11("1234567", False))
        Assert.NotEqual(String.Empty, PomocneFunkcie.Modulo11("12a", True))
    End Sub
End Class
