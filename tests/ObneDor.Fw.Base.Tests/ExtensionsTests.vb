Public Class ExtensionsTests

    <Fact>
    Public Sub RetazecNaCislo_CiarkaAjBodka_ZlyVstupDaNulu()
        Assert.Equal(1.5D, "1,5".ToDecimal())
        Assert.Equal(1.5D, " 1.5 ".ToDecimal())
        Assert.Equal(0D, "1.234,5".ToDecimal())
        Assert.Equal(0, "1.5".ToInteger())
        Assert.True("   ".IsEmpty())
    End Sub

End Class
