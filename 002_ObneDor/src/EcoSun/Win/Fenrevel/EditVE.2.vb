Option Strict Off
Option Explicit On

Imports Elcomm.NMVS.Client.Api
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Elcomm.NMVS.Client.Api.Model
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny
    Implements EcoSun.Data.iFiscalEcoSunForm

End Class
End Namespace
