' Sets up a sortable grid panel from an application and grid view, or from an existing grid panel,
' where a tPamZrazky collection is narrowed to the parent object.
Imports DevExpress.Data.Filtering

Public Class FormOrders

    Public Sub New(oAplikaciaWin As AplikaciaWin, lbogridview As bGridViewSort)
        MyBase.New(oAplikaciaWin)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        UPanelSortGrid1.initPanel(oAplikaciaWin, lbogridview)
    End Sub

    Public Sub New(luPanelGrid As uPanelGrid)
        MyBase.New(luPanelGrid.oAplikaciaWin)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        UPanelSortGrid1.initPanel(luPanelGrid)
        Dim CollectionXPBase = DirectCast(DirectCast(UPanelSortGrid1.DataBindings.Control, uPanelSortGrid).gridView1.DataSource, DevExpress.Xpo.XPBaseCollection)
        If Not IsNothing(CollectionXPBase) Then
            If CollectionXPBase.GetObjectClassInfo.ClassType.Name = "tPamZrazky" Then
                ' The ? placeholder binds the parent's Oid as a parameter, so only rows whose
                ' Zamestnanec equals it stay loaded.
                CollectionXPBase.Criteria = CriteriaOperator.Parse("Zamestnanec=?", luPanelGrid.ParentObject.Oid)
            End If
        End If
    End Sub

End Class
