Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
Partial Public Class VelviVikRennolor
    Inherits UctZavierka

#Region "Vytvorenie riadkov do zavierky"

    Private Sub VytvorRiadky1()

    End Sub


#End Region

End Class
End Namespace
