' Shows tDokladPE records in a read-only parent grid, with their "Polozky" items in a linked child
' grid. On load, a unit of work feeds a server-side collection source into the parent panel, which
' opens EditPE for editing. The child panel is then bound to that parent. Each time the child data
' refreshes, the QR barcode is updated from the current parent record. The shared criteria give
' callers two filters: all matching records, or only those not yet downloaded by scan.
Namespace EcoSun.Win.Fenrevel

Public Class GridPelvinoPE
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.ECO_Pelvino

    ''' <summary>
    ''' Matches rows where either DL or VyradenyZoSkladu is true.
    ''' </summary>
    Private Shared ReadOnly CriteriaDL As DevExpress.Data.Filtering.CriteriaOperator = 
    DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = True) Or ({1} = True)", "DL", "VyradenyZoSkladu"))

    ' Podmienka pre zobrazenie iba dokladov, ktore niesu uz vysklidnene.
    Private Shared ReadOnly CriteriaNestiahnute As DevExpress.Data.Filtering.CriteriaOperator = 
    DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) Or (IsNull({1}))", "StiahnutyScanStav", "StiahnutyScanStav"), Data.tDoklad.eStavStiahnutyScan.Nedefinovany)

    Public Shared ReadOnly Property CriteriaDokladyVsetky As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL
        End Get
    End Property

    Public Shared ReadOnly Property CriteriaDokladyNeskontrolovane As DevExpress.Data.Filtering.CriteriaOperator
        Get
            ' Combines both filters with And, so a row must pass CriteriaDL and also have an
            ' undefined or null scan state.
            Return CriteriaDL And CriteriaNestiahnute
        End Get
    End Property

    Private ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return DirectCast(Me.AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub GridPelvinoPE_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer, no data session is opened and no panels are wired.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        Dim l_uow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim l_csDoklady As New Fw.Data.XPServerCollectionSourceSun(l_uow, GetType(Data.tDokladPE))

        uPanelGridPolozky.NechcemOznacX = True
        uPanelGridPolozky.NovyDisabled = True
        uPanelGridPolozky.VymazDisabled = True
        uPanelGridPolozky.VypniEdit = True
        uPanelGridPolozky.NechcemNovyDvojklik = True
        uPanelGridPolozky.NieBaseGridDvojklik = True
        UPanelGridPE.DC_Postfix = "PelvinoDORRATIX_PE"

        ' The parent panel is initialized first because the child panel takes it as its parent.
        UPanelGridPE.InitAsParent(l_csDoklady, GetType(EditPE), Me.AplikaciaWin, False, False)
        uPanelGridPolozky.InitAsChildPanel(UPanelGridPE, "Polozky", Nothing, Me.AplikaciaWin, False, False)

        InicializaciaDesign()
    End Sub

    Private Sub UPanelGridPE_RefreshChildData() Handles UPanelGridPE.RefreshChildData
        AktualizujQR()
    End Sub


    Private Sub InicializaciaDesign()
        Dim col = UPanelGridPE.GridView.Columns("Cislo")

        If col IsNot Nothing Then
            ' Batches the sort reset and the new sort, so the grid refreshes once.
            UPanelGridPE.GridControl.BeginUpdate()

            ' Clearing first leaves Cislo descending as the only sort, so the newest numbers come
            ' first.
            UPanelGridPE.GridView.ClearSorting()
            col.SortOrder = DevExpress.Data.ColumnSortOrder.Descending

            UPanelGridPE.GridControl.EndUpdate()
        End If
    End Sub

    Private Sub AktualizujQR()
        ' With no current record, the barcode text is emptied and its layout content is hidden.
        If UPanelGridPE.EditDoklad Is Nothing Then
            BarCodeControlPE.Text = String.Empty
            BLayoutControlItemQR.ContentVisible = False
        Else
            BarCodeControlPE.Text = UPanelGridPE.EditDoklad.CisloDokladuPreScan
            BLayoutControlItemQR.ContentVisible = True
        End If
    End Sub
End Class
End Namespace
