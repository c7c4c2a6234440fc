' Lists the workflow records that are still in progress, with their attachments and a PDF preview,
' and lets the signed-in user act on the current step. The constructor opens one unit of work and
' matches the signed-in user to a person by first and last name. Load binds the grid to a filtered
' server-side source and links the attachments panel and the PDF panel to it. On each
' RefreshChildData the form switches the preview panels' mode and shows the approval buttons only
' when that person has an action on the record's current step.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Public Class GridWfsPrebiehajuce
    Inherits ObneDor.Fw.Win.bXtraForm
    Private uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Dim panelSchvalovanieTlacidla As New uPanelWfsSchvalovanieTlacidla
    Dim lPrihlaseny As Fw.Data.tUzivatel
    Dim lSchvalovatel As ObneDor.EcoSun.Data.tOsoba

    ReadOnly Property Wfs As Data.tWfs
        Get
            ' This is Nothing when no row is focused, which the refresh handler checks first.
            Return UPanelGridWfs1.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        lPrihlaseny = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        ' The person is matched by name only, so it stays Nothing when no person has exactly the
        ' signed-in user's first and last name.
        lSchvalovatel = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", lPrihlaseny.Meno, lPrihlaseny.Priezvisko))

        ' This runs after InitializeComponent because the layout group it adds to is created
        ' there.
        CreateLayoutItem("panelSchvalovanieTlacidla", panelSchvalovanieTlacidla)
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The delegating constructor has already built the unit of work, so only the grid
        ' parameters and the form mode are applied here.
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub

        ' A record is listed when it is ready for further processing, not started or blocked, and
        ' it is not closed, annulled or verified. For example, a not-started record whose
        ' verification state is verified is left out.
        Dim wfss = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tWfs), CriteriaOperator.Parse("(StavOverenia = ? Or Stav = ? Or Stav = ?) And Stav <> ? And Stav <> ? And StavOverenia <> ?", Data.eWfsStavOverenia.PripravenyNaDalsieSpracovanie, Data.eWfsStav.Nespusteny, Data.eWfsStav.Zablokovany, Data.eWfsStav.Uzatvoreny, Data.eWfsStav.Anulovany, Data.eWfsStavOverenia.Overeny), False)
        UPanelGridWfs1.InitAsParent(wfss, GetType(ObneDor.EcoSun.Win.EditWfs), AplikaciaWin, False, False)
        ' "Prilohy" names the child collection that the attachments panel follows for the focused
        ' workflow record.
        UPanelGridFileDokumenty.InitAsChildPanel(UPanelGridWfs1, "Prilohy", Nothing, AplikaciaWin, False, False)
        UPanelPdf1.PanelGridPrilohy = UPanelGridFileDokumenty
    End Sub

    Private Sub UPanelGridWfs_RefreshChildData() Handles UPanelGridWfs1.RefreshChildData
        If Wfs Is Nothing Then Exit Sub
        If Wfs.Kroky Is Nothing Then Exit Sub
        ' A record with at least one step opens both preview panels in view mode.
        Dim lWfsMaKrok As Boolean = Wfs.Kroky.Count > 0
        UPanelPdf1.jePrezeraciMod = lWfsMaKrok
        UPanelGridFileDokumenty.jePrezeraciMod = lWfsMaKrok
        UPanelPdf1.ZapniPreNoveSchvalovanie(Wfs.Prilohy, Nothing, False)

        Dim lUow = UPanelGridWfs1.Uow
        lSchvalovatel = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", lPrihlaseny.Meno, lPrihlaseny.Priezvisko))
        If lSchvalovatel IsNot Nothing Then
            ' The action is looked up in the grid's own unit of work for the record's current step
            ' and this person. The buttons are shown and bound to it only when one exists.
            Dim lWfsUkon As tWfsUkon = lUow.FindObject(Of tWfsUkon)(CriteriaOperator.Parse("WfsKrok = ? And Schvalovatel = ?", Wfs.AktualnyKrok, lSchvalovatel))
            If lWfsUkon IsNot Nothing Then
                LayoutSchvalovanieTlacidla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelSchvalovanieTlacidla.InitAsPanel(lWfsUkon, Nothing, Nothing, AplikaciaWin, UPanelGridWfs1)
            Else
                LayoutSchvalovanieTlacidla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            LayoutSchvalovanieTlacidla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Function CreateLayoutItem(ByVal pole As String, ByVal ctrl As System.Windows.Forms.Control) As DevExpress.XtraLayout.LayoutControlItem
        ' The control becomes a new item in the approval-button layout group, with its caption
        ' hidden and its item name prefixed with "Lay".
        Dim lli As DevExpress.XtraLayout.LayoutControlItem = LayoutSchvalovanieTlacidla.AddItem(pole, ctrl)
        lli.Text = pole
        lli.Name = "Lay" & pole
        lli.FillControlToClientArea = True
        lli.TextVisible = False
        Return lli
    End Function
End Class
