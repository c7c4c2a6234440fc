' s18h: written from its caller (002's EditWebObchod, the other version's web-shop window, which names the fields it
' binds, sorts and filters by through these constants): the name of each such property of tKartaNeskladova.
Partial Public Class tKartaNeskladova

    Public Const cnKatalog As String = NameOf(Katalog)
    Public Const cnSklad As String = NameOf(Sklad)

End Class
