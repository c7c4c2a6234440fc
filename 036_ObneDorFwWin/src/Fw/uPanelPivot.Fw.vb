Partial Public Class uPanelPivot
    ''' <summary>The panel's data environment, as the column helpers read it.</summary>
    Public Property Aplikaciadata As AplikaciaData Implements IPanelStlpce.Aplikaciadata
        Get
            Return oAplikaciaData
        End Get
        Set(value As AplikaciaData)
            oAplikaciaData = value
        End Set
    End Property
End Class
