' Shows a form with a master grid of catering invoices and a detail grid of their items, both
' filled through one unit of work opened when the form loads.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class GridPamVlastneStravovacieZariadenie

    Inherits bXtraForm
    Dim uow As UnitOfWorkEcosunPam

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor, so the components exist before the grid parameters and
        ' form mode are set.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPamVlastneStravovacieZariadenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        uow = New ObneDor.EcoSun.Data.UnitOfWorkEcosunPam(AplikaciaData)

        ' The parent panel must be set up first, because the child panel below is bound to it and
        ' lists each invoice's items through "Polozky".
        Me.UPanelGridFaktury1.InitAsParent(New XPCollectionSun(uow, GetType(tPamStravovanieFaktura)), GetType(EditPamStravovanieFaktura), Me.AplikaciaWin, False, False, Nothing)
        Me.UPanelGridPolozky1.InitAsChildPanel(Me.UPanelGridFaktury1, "Polozky", GetType(EditPamStravovaniePolozka), Me.AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
