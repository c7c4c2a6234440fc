' Shows money-journal records in a parent grid fed by a server-side collection of tPenaznyDennik,
' with a child grid showing their Rozuctovanie entries.
Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikPol
    Dim PDCol As Fw.Data.XPServerCollectionSourceSun
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Peňažný denník položky", True)
        Dim Uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        PDCol = New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(Data.tPenaznyDennik))

        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)
        ' The child panel is attached to the parent grid panel, so the parent must be initialised
        ' first.
        UPanelGridRozuctovanie.InitAsChildPanel(UPanelGridPokDok, "Rozuctovanie", GetType(EditPenaznyDennik), AplikaciaWin, False, False)

    End Sub


End Class
End Namespace
