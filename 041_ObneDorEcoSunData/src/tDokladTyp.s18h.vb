' s18h: written from its caller (002's EditWebObchod, the other version's web-shop window, which names the fields it
' binds, sorts and filters by through these constants): the name of each such property of tDokladTyp.
Partial Public Class tDokladTyp

    Public Const cnKod As String = NameOf(Kod)
    Public Const cnNazov As String = NameOf(Nazov)

End Class
