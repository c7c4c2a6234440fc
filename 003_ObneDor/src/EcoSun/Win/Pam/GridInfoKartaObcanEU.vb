#Region "Imports"
Imports ObneDor.Fw.Win
#End Region

Namespace EcoSun.Win.Pam
''' <summary>
''' Grid info o člnovi do karty EU
''' </summary>
Public Class GridInfoKartaObcanEU
    Inherits bXtraForm
End Class
End Namespace
