' s18h: written from its caller (002's EditWebObchod, the other version's web-shop window, which names the fields it
' binds, sorts and filters by through these constants): the name of each such property of tSklad.
Partial Public Class tSklad

    Public Const cnCislo As String = NameOf(Cislo)
    Public Const cnCisloNazov As String = NameOf(CisloNazov)
    Public Const cnNazov As String = NameOf(Nazov)
    Public Const cnOid As String = NameOf(Oid)

End Class
