' Form that, on load, binds a master grid of tZlavaObratova records, with its edit form, and a
' child grid showing each record's "Polozky" items.
Namespace EcoSun.Win.Fenrevel
Public Class GridZlavaObratova
    Inherits Fw.Win.bXtraForm

    'Priradenie AplikaciaWin
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridVE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim lUOW As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim lCollectioDu As New Fw.Data.XPServerCollectionSourceSun(lUOW, GetType(Data.tZlavaObratova))
        UPanelGridPredaj.InitAsParent(lCollectioDu, GetType(EditZlavaObratova1), AplikaciaWin, False, False)
        ' The child panel is set up after the parent because it is built from the already
        ' initialized parent panel.
        UPanelGridPol.InitAsChildPanel(UPanelGridPredaj, "Polozky", GetType(EditZlavaObratovPol), AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
