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
    Public Sub PrazdnyAleboZlyZaznam()
        Assert.False(SmsBulkGateNastavenia.ZoZaznamu("").Povolene)
        Assert.False(SmsBulkGateNastavenia.ZoZaznamu(New SmsBulkGateNastavenia().Serializuj()).Chybne)
        Assert.True(SmsBulkGateNastavenia.ZoZaznamu("{nie je json").Chybne)
        Assert.True(SmsBulkGateNastavenia.ZoZaznamu("{""povolene"":true,""application_id"":0}").Chybne)
    End Sub
End Class
