' s15g002o: Clm*: the property names 002's EditShopZakaznickaKarta (the customer card) binds by, as constants.
' No version of these classes holds them.

Partial Public Class tZakaznickaKarta
    Public Const ClmCislo As String = NameOf(Cislo)
    Public Const ClmPopis As String = NameOf(Popis)
    Public Const ClmDatumVystavenia As String = NameOf(DatumVystavenia)
    Public Const ClmNeplatna As String = NameOf(Neplatna)
    Public Const ClmTyp As String = NameOf(Typ)
    Public Const ClmOsoba As String = NameOf(Osoba)
    Public Const ClmOrganizacia As String = NameOf(Organizacia)
End Class

Partial Public Class tZakaznickaKartaTyp
    Public Const ClmPopis As String = NameOf(Popis)
End Class

Partial Public Class tOsoba
    Public Const ClmMeno As String = NameOf(Meno)
    Public Const ClmPriezvisko As String = NameOf(Priezvisko)
    Public Const ClmCeleMeno As String = NameOf(CeleMeno)
End Class

Partial Public Class tOrganizacia
    Public Const ClmNazov As String = NameOf(Nazov)
End Class
