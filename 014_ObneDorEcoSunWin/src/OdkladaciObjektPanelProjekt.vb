''' <summary>
''' Holds three settings values, a Guid and two Boolean flags, as plain get/set properties on top of
''' the Nastavenia base.
''' </summary>
Public Class OdkladaciObjektPanelProjekt
    Inherits ObneDor.Fw.Base.Nastavenia

    Private _kategoria As Guid
    ''' <summary>
    ''' Both flags start as False until a setter runs.
    ''' </summary>
    Private _showPreviewKomentar As Boolean
    Private _showSkryta As Boolean

    Public Property Kategoria As Guid
        Get
            Return _kategoria
        End Get
        Set(value As Guid)
            _kategoria = value
        End Set
    End Property

    Public Property ShowPreviewKomentar As Boolean
        Get
            Return _showPreviewKomentar
        End Get
        Set(value As Boolean)
            _showPreviewKomentar = value
        End Set
    End Property

    Public Property ShowSkryta As Boolean
        Get
            Return _showSkryta
        End Get
        Set(value As Boolean)
            _showSkryta = value
        End Set
    End Property
End Class
