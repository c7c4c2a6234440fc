Imports System.Runtime.CompilerServices

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s14g002k: FormCalririo asks <c>Typ.In(a, b)</c>: whether a value is one of the given values.
    ''' </summary>
    Public Module RozsirenieIn
        <Extension>
        Public Function [In](Of T)(hodnota As T, ParamArray hodnoty As T()) As Boolean
            Return hodnoty IsNot Nothing AndAlso hodnoty.Contains(hodnota)
        End Function
    End Module
End Namespace
