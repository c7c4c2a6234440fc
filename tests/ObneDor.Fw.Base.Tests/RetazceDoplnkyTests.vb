''' <summary>
''' Pins the Slovak text helpers: amounts in words, incrementing the numbers inside codes,
''' shortening, wrapping and inserting text, and the random Sys3 string.
''' </summary>
Public Class RetazceDoplnkyTests

    <Fact>
    Public Sub SumaSlovom_PoSlovensky()
        Assert.Equal("tisícdvestotridsaťštyri", DecimalSlovom(1234D))
        ' Cents are added as "a 50/100" after the words for the whole part.
        Assert.Equal("dvetisícpäťsto a 50/100", DecimalSlovom(2500.5D))
        Assert.Equal("jedenmiliónsto", DecimalSlovom(1000100D))
        Assert.Equal("nula", DecimalSlovom(0D))
        Assert.Equal("mínus dva", DecimalSlovom(-2D))
    End Sub

    <Fact>
    Public Sub Cisla_VKodochSaZvysujuSoSirkou()
        ' The digits keep their width when they can ("0099" to "0100") and grow when they overflow
        ' ("9" to "10"); a code with no digits gets a 1 added.
        Assert.Equal("A0100", StringIncrement("A0099"))
        Assert.Equal("K10", StringIncrement("K9"))
        Assert.Equal("AB1", StringIncrement("AB"))
        Assert.Equal("0100", NumericIncrement("0099", True))
        ' With False the leading zeros are dropped from the result.
        Assert.Equal("100", "0099".NumericIncrement(False))
    End Sub

    <Fact>
    Public Sub Texty_SkratenieZalomenieVlozenie()
        ' The result is exactly as long as the limit: seven characters and three dots for a limit
        ' of 10.
        Assert.Equal("abcdefg...", SkratText("abcdefghijklmn", 10))
        Assert.Equal("krátky", SkratText("krátky", 10))
        Assert.Equal("jedna dva" & vbCrLf & "tri", "jedna dva tri".ZalomText(9))
        Assert.Equal("SK31 1200 0000 1987", InsertSubstring("SK31 12000000 1987", " ", 4, True))
        Assert.Equal("a, b, c", ZotriedeniePrvkovVRetazci("c, a,b"))
        Assert.Equal("Bratislava", RetazecBezCisel("Bratislava 2"))
        Assert.Equal(12.5D, SkonvertujNaDec("12,5"))
        Assert.Equal("x = 5", "x = {0}".Inject(5))
        Assert.Equal({"a@b.sk"}, VratLenSpravneEmaily({" a@b.sk ", "zla adresa"}))
        ' A negative span reads as overdue, and the leftover ten seconds are not written.
        Assert.Equal("po termíne 1 deň 2 hodiny", RozdielCasuSlovomTermin(-New TimeSpan(1, 2, 0, 10)))
    End Sub

    <Fact>
    Public Sub Sys3_KazdeVolanieIne()
        ' Two calls in a row must differ, and each gives eight characters.
        Dim prve = Sys3(), druhe = Sys3()
        Assert.Equal(8, prve.Length)
        Assert.NotEqual(prve, druhe)
    End Sub
End Class
