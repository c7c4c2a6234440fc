' Builds a grid form over tZakaznickaKartaTyp records: on load it opens a unit of work, wraps it
' in a server collection source, sets options on the child grid, then binds the parent panel to
' that source with its edit form and binds the child grid under it.
Namespace EcoSun.Win.Fenrevel
Public Class GridShopZakaznickaKartaTyp 

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridShopZakaznickaKartaTyp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim xpcsstlp = New ObneDor.Fw.Data.XPServerCollectionSourceSun(Uow, GetType(ObneDor.EcoSun.Data.tZakaznickaKartaTyp))
        ' The unit of work and collection source are created even in design mode; only the panel
        ' setup is skipped.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = True Then Exit Sub
        uPanelGridMatSkupiny.NechcemOznacX = True
        uPanelGridMatSkupiny.NovyDisabled = True
        uPanelGridMatSkupiny.VymazDisabled = True
        uPanelGridMatSkupiny.VypniEdit = True
        uPanelGridMatSkupiny.NechcemNovyDvojklik = True
        uPanelGridMatSkupiny.NieBaseGridDvojklik = True

        UPanelZakaznickaKartaTyp.InitAsParent(xpcsstlp, GetType(EditShopZakaznickaKartaTyp), AplikaciaWin, False, False)
        ' The parent panel is initialised first, and it is passed here as the child grid's parent.
        uPanelGridMatSkupiny.InitAsChildPanel(UPanelZakaznickaKartaTyp, "Skupiny", Nothing, AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
