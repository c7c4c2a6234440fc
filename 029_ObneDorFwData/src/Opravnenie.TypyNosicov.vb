''' <summary>
''' Written from its callers (041 KonverzieEcoSun): the kinds of carriers (TypNosica) the rights are given for,
''' filled by the application's conversion from its data (AldeRixData.TypyNosicov).
''' </summary>
Partial Public Class Opravnenie

    ''' <summary> The carrier kinds of the running application; Nothing until the conversion fills them. </summary>
    Public Shared Property TypyNosicov As List(Of TypNosica)
End Class
