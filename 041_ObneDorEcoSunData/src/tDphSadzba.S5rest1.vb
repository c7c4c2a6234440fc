''' <summary>
''' Written from its caller (RemoteDataEcoSun.2.vb, the remote sync's lists of view columns): the
''' constFieldNameOf* names of tDphSadzba's fields, each the name of the field it stands for.
''' </summary>
Partial Public Class tDphSadzba
    Public Const constFieldNameOfOid As String = "Oid"
End Class
