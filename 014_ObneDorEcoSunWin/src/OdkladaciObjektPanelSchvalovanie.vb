' Keeps a loaded flag and an approval-state filter type string on top of the inherited Nastavenia
' settings.
Imports ObneDor.Fw.Base

Public Class OdkladaciObjektPanelSchvalovanie
    Inherits Nastavenia
    Public mamNacitane As Boolean = False

    Private _typFilterStavSchvalovania As String

    Public Property TypFilterStavSchvalovania() As String
        Get
            Return _typFilterStavSchvalovania
        End Get
        Set(ByVal Value As String)
            _typFilterStavSchvalovania = Value
        End Set
    End Property

End Class
