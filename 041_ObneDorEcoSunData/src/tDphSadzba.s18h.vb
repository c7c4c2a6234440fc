' s18h: written from its caller (002's EditWebObchod, the other version's web-shop window, which names the fields it
' binds, sorts and filters by through these constants): the name of each such property of tDphSadzba.
Partial Public Class tDphSadzba

    Public Const cnPercento As String = NameOf(Percento)

End Class
