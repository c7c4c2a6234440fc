' Extends Base.Nastavenia with a public loaded flag, an Integer property and a Boolean property.
Imports DevExpress.XtraReports.UserDesigner


Public Class OdkladaciObjektDashUni
    Inherits Base.Nastavenia

    Public mamNacitane As Boolean = False
    Public Property akyReport As Integer
    Public Property lenOzna As Boolean

End Class
