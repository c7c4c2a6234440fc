' Maps six numbered slots, pol1 to pol6, each in three forms by suffix: the n and t forms read as
' String and the l form reads as Boolean. dat_zmen and kod_zmen are mapped as well. Every property
' is read-only and returns the inherited getter's result for its field name. There is no indexed
' access, so code walking the six slots must name each property.
Namespace EcoSun.Dbf.Import

Public Class Par_Doklady
    Inherits VfpDbf

    ''' <summary>
    ''' pol1n to pol6n are String reads. A seventh slot would need a new property in each of the
    ''' three groups.
    ''' </summary>
    Public Overridable ReadOnly Property pol1n As String
        Get
            Return GetRowString("pol1n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol2n As String
        Get
            Return GetRowString("pol2n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol3n As String
        Get
            Return GetRowString("pol3n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol4n As String
        Get
            Return GetRowString("pol4n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol5n As String
        Get
            Return GetRowString("pol5n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol6n As String
        Get
            Return GetRowString("pol6n")
        End Get
    End Property

    ''' <summary>
    ''' pol1l to pol6l go through GetRowBoolean into a value-type Boolean, so each is always True or
    ''' False.
    ''' </summary>
    Public Overridable ReadOnly Property pol1l As Boolean
        Get
            Return GetRowBoolean("pol1l")
        End Get
    End Property
    Public Overridable ReadOnly Property pol2l As Boolean
        Get
            Return GetRowBoolean("pol2l")
        End Get
    End Property
    Public Overridable ReadOnly Property pol3l As Boolean
        Get
            Return GetRowBoolean("pol3l")
        End Get
    End Property
    Public Overridable ReadOnly Property pol4l As Boolean
        Get
            Return GetRowBoolean("pol4l")
        End Get
    End Property
    Public Overridable ReadOnly Property pol5l As Boolean
        Get
            Return GetRowBoolean("pol5l")
        End Get
    End Property
    Public Overridable ReadOnly Property pol6l As Boolean
        Get
            Return GetRowBoolean("pol6l")
        End Get
    End Property

    ''' <summary>
    ''' pol1t to pol6t are String reads like the n group. The class keeps no link between the n, l
    ''' and t columns that share a number.
    ''' </summary>
    Public Overridable ReadOnly Property pol1t As String
        Get
            Return GetRowString("pol1t")
        End Get
    End Property
    Public Overridable ReadOnly Property pol2t As String
        Get
            Return GetRowString("pol2t")
        End Get
    End Property
    Public Overridable ReadOnly Property pol3t As String
        Get
            Return GetRowString("pol3t")
        End Get
    End Property
    Public Overridable ReadOnly Property pol4t As String
        Get
            Return GetRowString("pol4t")
        End Get
    End Property
    Public Overridable ReadOnly Property pol5t As String
        Get
            Return GetRowString("pol5t")
        End Get
    End Property
    Public Overridable ReadOnly Property pol6t As String
        Get
            Return GetRowString("pol6t")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmen and kod_zmen use the same field names and getters as in the other row views,
    ''' declared separately here.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

End Class

End Namespace
