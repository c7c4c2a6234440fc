' Holds a category name and a date filter type as plain string properties on a settings base
' class, with no validation, defaults or change notification.
Namespace EcoSun.Win.Fenrevel
Public Class OdkladaciObjektPanelHC
    Inherits Fw.Base.Nastavenia


    ''' <summary>
    ''' Starts False, and nothing in this class ever sets it.
    ''' </summary>
    Public mamNacitane As Boolean = False
    Private _kategoriaMena As String

    Public Property KategoriaMena As String
        Get
            Return _kategoriaMena
        End Get
        Set(value As String)
            _kategoriaMena = value
        End Set
    End Property

    Private _typFilterDatum As String
    Public Property TypFilterDatum As String
        Get
            Return _typFilterDatum
        End Get
        Set(value As String)
            _typFilterDatum = value
        End Set
    End Property

End Class
End Namespace
