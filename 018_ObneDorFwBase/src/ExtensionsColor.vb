Imports System.Drawing
Imports System.Runtime.CompilerServices

Public Module ExtensionsColor
    ''' <summary>True for a dark colour (perceived brightness under half), on which light text reads better.</summary>
    <Extension>
    Public Function TmavaFarba(ByVal farba As Color) As Boolean
        Return (farba.R * 299 + farba.G * 587 + farba.B * 114) / 1000 < 128
    End Function
End Module
