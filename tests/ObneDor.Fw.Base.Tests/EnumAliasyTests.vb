''' <summary>
''' Pins how the enum helpers treat members that share one value: NazovHodnoty gives one fixed name
''' per value (Plain gives "PlainText", HTMLformat gives "Html"), and HodnotyEnumu and NazvyEnumu
''' list each value once under that name, leaving out values marked Browsable(False).
''' </summary>
Public Class EnumAliasyTests

    <Fact>
    Public Sub HodnotaSViacerymiMenami_MaMenoPrvehoClena()
        Assert.Equal("PlainText", NazovHodnoty(eMailyFormatTela.Plain))
        Assert.Equal("Html", NazovHodnoty(eMailyFormatTela.HTMLformat))
        Assert.Equal("Pam", NazovHodnoty(eAplikaciaTyp.PAMAG))
    End Sub

    <Fact>
    Public Sub ZoznamHodnot_KazdaRaz_BezMienBezVlastnejVolby()
        Dim formaty = HodnotyEnumu(GetType(eMailyFormatTela)).Cast(Of eMailyFormatTela)().ToArray()
        Assert.Equal({eMailyFormatTela.PlainText, eMailyFormatTela.Html, eMailyFormatTela.Rtf}, formaty)
        Assert.Equal({"PlainText", "Html", "Rtf"}, NazvyEnumu(GetType(eMailyFormatTela)))
        ' Actions other files name that are no choice of their own (Browsable(False)) are not offered.
        Dim akcie = HodnotyEnumu(GetType(eTypCoTlacak)).Cast(Of Integer)().ToList()
        Assert.Contains(CInt(eTypCoTlacak.UlozPNG), akcie)
        Assert.DoesNotContain(100, akcie)
        Assert.Equal(akcie.Distinct().Count(), akcie.Count)
    End Sub
End Class
