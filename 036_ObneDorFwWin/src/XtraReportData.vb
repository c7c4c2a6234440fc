Public Class XtraReportData

    Private Uow As Fw.Data.UnitOfWorkSun

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal panel As uPanelGrid, Optional ByVal lVybrate As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitData(panel, lVybrate)
    End Sub

    Private Sub InitData(ByVal panel As uPanelGrid, ByVal lVybrate As Boolean)
        ' Inicializácia zdroja dát reportu

        Uow = panel.Uow

        Dim XPCollection As Fw.Data.XPCollectionSun
        ' Only the rows selected in the grid, in selection order; with no selection the report is
        ' empty.
        If lVybrate Then
            XPCollection = New Fw.Data.XPCollectionSun(panel.Uow, panel.ObjectType, False)
            Dim RowArray As Integer() = panel.GridView.GetSelectedRows() ' Vybraté položky v gride
            Dim RowHandle As Integer
            Dim XPObjectDetail As Fw.Data.XPObjectObneDor
            For Each RowHandle In RowArray
                XPObjectDetail = panel.GridView.GetRow(RowHandle)
                XPCollection.Add(XPObjectDetail)
            Next
        Else
            XPCollection = New Fw.Data.XPCollectionSun(panel.Uow, panel.ObjectType, panel.Criteria)
        End If

        ' Applied in both cases, so the selected rows also follow the grid's filter and sort.
        Me.ApplyGridFilterSortToXPC(panel.GridView, XPCollection)

        MyBase.DataSource = XPCollection

    End Sub

End Class
