' Read-only form that lists the tSuvisiacaOrganizacia records whose Organizacia is the given
' organization, queried through the organization's own session, with its name shown in the
' caption.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Public Class GridPripadAkoUcastnik
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun
    Private Organizacia As tOrganizacia
    Private Uow As UnitOfWorkSelneRix

    Sub New(ByVal pOrganizacia As tOrganizacia, pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        Organizacia = pOrganizacia
        ' The query in Load uses this unit of work, so it runs in the same session that holds the
        ' organization.
        Uow = pOrganizacia.Session
    End Sub

    Private Sub GridPripadAkoUcastnik_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stops here in the designer, so no query is built.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Dim infServer As Fw.Data.XPServerCollectionSourceSun
        ' The organization is passed as the parameter that fills the single "?" placeholder.
        infServer = New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(tSuvisiacaOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", Organizacia), False)

        uPanelGridPripadyAkoUcastnik.NovyDisabled = True
        uPanelGridPripadyAkoUcastnik.OpravaDisabled = True
        uPanelGridPripadyAkoUcastnik.VymazDisabled = True
        ' The three flags above disable new, edit and delete, so the grid only displays records.
        uPanelGridPripadyAkoUcastnik.InitAsParent(infServer, Nothing, AplikaciaWin, False, False)

        Me.Text = String.Format(My.Resources.Pro_GridPripadAkoUcastnik_0ObchodnePripadyKdeJeAkoSucastnik, Organizacia.Nazov)
    End Sub

End Class
End Namespace
