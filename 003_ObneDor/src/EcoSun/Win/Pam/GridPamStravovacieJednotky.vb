' Lists tPamStravovaciaJednotka records in a parent grid and their "Ceny" in a linked child grid,
' both fed from one unit of work opened when the form loads.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridPamStravovacieJednotky

    Private uow As UnitOfWorkEcosunPam

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        'uschovaj informacie
        GridFormParam = lGridFormParametre
        ' lGridFormParametre must not be Nothing, since its form mode is read right away.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPamStravovacieJednoty_Load(sender As Object, e As EventArgs) Handles Me.Load
        uow = New UnitOfWorkEcosunPam(Me.AplikaciaData)
        UPanelGridJednoty.InitAsParent(New XPCollectionSun(uow, GetType(tPamStravovaciaJednotka)), GetType(EditPamStravovaciaJednotka), AplikaciaWin, False, False, Nothing)
        ' The child panel is set up after the parent because it takes the parent panel as its
        ' source.
        UPanelGridCeny.InitAsChildPanel(UPanelGridJednoty, "Ceny", GetType(EditPamStravovaciaCena), AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
