Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Class TempStav
        Public Property Oid As Guid
        Public Property Stav As Decimal
    End Class

    Class TempPohybPolozky
        Public Property Oid As Guid
        Public Property Sklad As String
        Public Property Nazov As String
        Public Property Cislo As String
        Public Property NazovSkupiny As String
        Public Property HlavnyDodavatel As String
        Public Property PocStavOd As Decimal
        Public Property PocStavDo As Decimal
        Public Property Tpoh As ObneDor.EcoSun.Data.eTpoh
        Public Property SumPrijemBezDPH As Decimal
        Public Property SumVydajBezDPH As Decimal
        Public Property SumVydaj As Decimal
        Public Property SumPrijem As Decimal

    End Class


    Partial Public Class PohybovaKarta
        Public Property Oid As Guid
        Public Property CisloSkladu As String
        Public Property CisloKarty As String
        Public Property EANKarty As String
        Public Property ColnySadzobnik As String
        Public Property NazovKarty As String
        Public Property NazovSkupiny As String
        Public Property HlavnyDodavatel As String

        Public Property Organizacia As String
        Public Property BriletorCislo As String
        Public Property BriletorForma As ObneDor.EcoSun.Data.eBRILETOR
        Public Property Tpoh As ObneDor.EcoSun.Data.eTpoh
        Public Property CisloFaktury As String
        Public Property CisloDodaciehoListu As String

        Public Property DatumDanPlnenia As Date
        Public Property Prijem As Decimal
        Public Property Vydaj As Decimal
        Public Property PocStav As Decimal
        Public Property PocStavVPC As Decimal
        Public Property KonStav As Decimal
        Public Property KonStavVPC As Decimal
        Public Property VE01 As Decimal

    End Class

End Class
End Namespace
