' Shows serial-number records (tVyrobneCislo) in a read-only grid form. The constructors only pass
' their arguments to the base form and build the designer components. On load, a unit of work over
' the application data feeds a server-mode collection source, which the grid panel uses as its
' parent data.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class GridVyrobnychCiselPolozky

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
    End Sub

    Private Sub GridVyrobnychCiselPolozky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Returns early in the designer, so no data connection is opened there.
        If Systemove.IsDesignMode = True Then
            Exit Sub
        End If

        ' Vytvorenie spojenia s data servrom a namapovanie na typ, ktorý je používaný ako záznamy v Gride. 
        Dim oUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpDataSources As New XPServerCollectionSourceSun(oUow, GetType(tVyrobneCislo))

        ' Turns off editing before the panel is bound to its source.
        UPanelGridVyrobneCislaPolozky.ZakazEdit = True
        UPanelGridVyrobneCislaPolozky.InitAsParent(xpDataSources, Nothing, AplikaciaWin, True, False)


    End Sub
End Class
End Namespace
