''' <summary>
''' Holds one string setting, Rozsah, on top of the Nastavenia base, kept in a private backing
''' field.
''' </summary>
Public Class OdkladaciObjektPanelFile : Inherits ObneDor.Fw.Base.Nastavenia
    Private _Rozsah As String

    Public Property Rozsah As String
        Get
            Return _Rozsah
        End Get
        Set(ByVal value As String)
            _Rozsah = value
        End Set
    End Property
End Class
