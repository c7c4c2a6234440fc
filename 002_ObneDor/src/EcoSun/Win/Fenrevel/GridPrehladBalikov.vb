' Parcel overview built on the batch overview form: it reuses the base constructors and grid
' setup, and on load it changes only the title and grid panel settings.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridPrehladBalikov
    Inherits GridSarzePrehlad

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Runs after the base class Load handler, so the base has already initialized UPanelGrid with
    ''' postfix prehlad before these values are set.
    ''' </summary>
    Private Sub Grid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        UrobNadpisRot("Prehľad balíkov", True)

        Me.UPanelGrid.RokVisible = True
        Me.UPanelGrid.DC_Postfix = "baliky"

    End Sub

End Class
End Namespace
