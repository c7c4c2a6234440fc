' Variant of GridPosta that sets its own control name and, when built without parameters, chooses
' sent mail (Odoslaná) for display.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridPostaVysla
    Inherits GridPosta

    Private Sub SetName()
        Name = "GridPostaVysla"
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ktoreZobrazit = eTypPostyVyber.Odoslaná
        SetName()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' ktoreZobrazit is not set here, so it keeps the value the base constructor leaves.
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        SetName()
    End Sub
End Class
