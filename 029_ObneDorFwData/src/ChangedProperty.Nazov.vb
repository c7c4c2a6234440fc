''' <summary>
''' Written from its callers (041 tKatalog: which properties a change touched): the changed property's name.
''' </summary>
Partial Public Class ChangedProperty

    ''' <summary> The name of the changed property (Nothing when no member is known). </summary>
    Public ReadOnly Property PropertyName As String
        Get
            Return PropertyMember?.Name
        End Get
    End Property
End Class
