' Reuses the GridCP form in template mode by overriding Predlohy to True. It also sets its own
' name and caption, and passes the "Predlohy CP" heading to UrobNadpisRot when it loads.
Namespace EcoSun.Win.Fenrevel
Public Class GridCpPredlohy
    Inherits GridCP

    Protected Overrides Property Predlohy As Boolean = True

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.Name = "GridCpPredlohy"
        Me.Text = "Predlohy CP"
    End Sub

    Private Sub GridCP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Predlohy CP", True)
    End Sub

End Class
End Namespace
