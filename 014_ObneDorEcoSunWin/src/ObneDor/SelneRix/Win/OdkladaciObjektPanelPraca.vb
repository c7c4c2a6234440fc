' Settings object for a panel: a loaded flag, an employee category key and a date filter type.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class OdkladaciObjektPanelPraca
    Inherits Fw.Base.Nastavenia

    Public mamNacitane As Boolean = False
    Public Property KategoriaZamestnanec As Guid
    Public Property TypFilterDatum As String
End Class
End Namespace
