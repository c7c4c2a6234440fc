' Holds settings for a catalog panel: whether images are shown, plus a loaded flag that the
' constructor starts as False.
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Public Class OdkladaciObjektPanelKatalogu
    Inherits Nastavenia

    Public Sub New()
        mamNacitane = False
    End Sub

    Private _obrazkyZapnute As Boolean
    Public Property ObrazkyZapnute As Boolean
        Get
            Return _obrazkyZapnute
        End Get
        Set(value As Boolean)
            _obrazkyZapnute = value
        End Set
    End Property


    Public mamNacitane As Boolean
End Class
End Namespace
