' Written from its caller (041 KonverzieEcoSun.NaplnTypyNosicov fills it during the conversion of an
' AldeRix agenda): the carrier types (TypNosica) the carrier permissions are built for.
Partial Public Class Opravnenie

    Public Shared Property TypyNosicov As List(Of TypNosica) = New List(Of TypNosica)

End Class
