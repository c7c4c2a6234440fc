' Holds a panel's saved settings on top of Nastavenia: a loaded flag that starts False, a category
' Guid, and two string filter choices.
Imports DevExpress.XtraLayout.Filtering.Templates
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.EcoSunEnums
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.FwEnums
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Vtz
Public Class OdkladaciObjektPanelPrehliadky
    Inherits Nastavenia
    Public mamNacitane As Boolean = False
    Public Property KategoriaZodpovedny As Guid
    Public Property TypFilterDatum As String
    Public Property TypFilterDokoncene As String
End Class
End Namespace
