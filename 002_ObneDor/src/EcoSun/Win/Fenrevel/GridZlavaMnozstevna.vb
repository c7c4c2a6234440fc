' Form that loads tZlavaMnozstevna records through a server collection source into a parent grid
' panel, then links a child grid panel to it, giving each panel its own edit form type.
Namespace EcoSun.Win.Fenrevel
Public Class GridZlavaMnozstevna
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Táto metóda je vyžadovaná Návrhárom systému Windows.
        InitializeComponent()
        ' Inicializácie po InitializeComponent().
    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim uow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim ConlSource As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tZlavaMnozstevna))

        UPanelGridPredaj.InitAsParent(ConlSource, GetType(EditZlavaMnozstevna1), AplikaciaWin, False, False)
        ' Called after InitAsParent, so the parent panel handed in here is already bound to the
        ' source; the child panel receives it along with the "Polozky" member name.
        UPanelGridPol.InitAsChildPanel(UPanelGridPredaj, "Polozky", GetType(EditZlavaMnozstevnaPol), AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
