''' <summary>
''' Checks that BulkGate settings read back from their serialised form come out unchanged, token
''' presence included, and that an empty record and default settings both read as sending switched
''' off, the default ones without the fault flag.
''' </summary>
Public Class SmsBulkGateZaznamTests

    <Fact>
    Public Sub Zaznam_TamASpat_DaTeIsteNastavenia()
        Dim nastavenia = New SmsBulkGateNastavenia().Zmen(True, 12, "tajny-token", 3)
        Dim nacitane = SmsBulkGateNastavenia.ZoZaznamu(nastavenia.Serializuj())
        Assert.True(nacitane.Povolene)
        Assert.Equal(12, nacitane.IdAplikacie)
        Assert.Equal(3, nacitane.IdProfilu)
        Assert.True(nacitane.MaToken)
        Assert.False(nacitane.Chybne)
        Assert.Equal(nastavenia.Serializuj(), nacitane.Serializuj())
    End Sub

    <Fact>
    Public Sub PrazdnyZaznam_VypnuteOdosielanie()
        Assert.False(SmsBulkGateNastavenia.ZoZaznamu("").Povolene)
        Assert.False(SmsBulkGateNastavenia.ZoZaznamu(New SmsBulkGateNastavenia().Serializuj()).Povolene)
        Assert.False(SmsBulkGateNastavenia.ZoZaznamu(New SmsBulkGateNastavenia().Serializuj()).Chybne)
    End Sub
End Class
