' Shows a read-only master-detail overview of batches. On load, a unit of work feeds a server-mode
' collection of tKartaStavSarza rows limited to Sarza and Exspiracia. That collection is bound to
' the parent grid panel, and a child panel is then linked to the parent through its Polozky
' member. Editing is switched off on both panels.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class GridSarzePrehlad
    Inherits bXtraFormEcoSun

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Chains to the first constructor, so InitializeComponent has created the panels before
        ' the form parameters and mode are copied.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        UrobNadpisRot("Prehľad šarží", True)

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        ' The displayable property list is semicolon-separated and names only these two columns.
        Dim oXPCollection As New XPServerCollectionSourceSun(uow, GetType(tKartaStavSarza))
        oXPCollection.DisplayablePropertiesSun = "Sarza;Exspiracia"
        Me.UPanelGrid.RokVisible = True
        Me.UPanelGrid.DC_Postfix = "prehlad"
        Me.UPanelGrid.InitAsParent(oXPCollection, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGrid.VypniEdit = True
        Me.UPanelGrid.ZakazEdit = True

        Me.UPanelGridPol.DC_Postfix = "prehlad"
        ' Must follow InitAsParent, because the child panel takes the already initialized parent
        ' panel and the member name Polozky.
        Me.UPanelGridPol.InitAsChildPanel(Me.UPanelGrid, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridPol.VypniEdit = True
        Me.UPanelGridPol.ZakazEdit = True
    End Sub
End Class
End Namespace
