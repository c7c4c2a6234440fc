''' <summary>
''' Written from its caller (RemoteDataEcoSun.2.vb, the remote sync's lists of view columns): the
''' constFieldNameOf* names of tSklad's fields, each the name of the field it stands for.
''' </summary>
Partial Public Class tSklad
    Public Const constFieldNameOfCislo As String = "Cislo"
End Class
