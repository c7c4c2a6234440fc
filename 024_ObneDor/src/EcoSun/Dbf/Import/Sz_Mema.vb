' Reads one table row as eight read-only string properties, each getter handing a fixed column
' literal to the inherited GetRowString. The result is returned with no conversion, and this class
' caches nothing.
Namespace EcoSun.Dbf.Import
Public Class Sz_Mema
    Inherits VfpDbf

    ''' <summary>
    ''' Empty constructor. The base parameterless constructor runs implicitly, and nothing is read
    ''' until a property is used.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Overridable ReadOnly Property zaz_szx As String
        Get
            Return GetRowString("zaz_szx")
        End Get
    End Property
    ''' <summary>
    ''' Each pop_ column is mapped by its own property, so adding one needs a new getter with its
    ''' own literal.
    ''' </summary>
    Public Overridable ReadOnly Property pop_zavady As String
        Get
            Return GetRowString("pop_zavady")
        End Get
    End Property
    Public Overridable ReadOnly Property pop_preber As String
        Get
            Return GetRowString("pop_preber")
        End Get
    End Property
    Public Overridable ReadOnly Property pop_prislu As String
        Get
            Return GetRowString("pop_prislu")
        End Get
    End Property
    Public Overridable ReadOnly Property pop_odovzd As String
        Get
            Return GetRowString("pop_odovzd")
        End Get
    End Property
    Public Overridable ReadOnly Property pop_pozn_z As String
        Get
            Return GetRowString("pop_pozn_z")
        End Get
    End Property
    Public Overridable ReadOnly Property pop_dopln As String
        Get
            Return GetRowString("pop_dopln")
        End Get
    End Property
    Public Overridable ReadOnly Property pop_moment As String
        Get
            Return GetRowString("pop_moment")
        End Get
    End Property


End Class
End Namespace
