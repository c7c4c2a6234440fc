' s17g002cl: another version's name of the parameter's code (002's uPanelGridKatalog hands it to the card with the parameter).
Partial Public Class tParameterPolozka

    ''' <summary>The parameter's code (KodParameter).</summary>
    Public ReadOnly Property Idparam As String
        Get
            Return KodParameter
        End Get
    End Property

End Class
