#Region "Imports"
Imports ObneDor.Fw.Win
#End Region

Namespace EcoSun.Win.Pam
''' <summary>
''' Grid info o člnovi  pre 3 krajiny do karty EU
''' </summary>
Public Class GridInfoKartaObcan3Krajin
    Inherits bXtraForm
End Class
End Namespace
