''' <summary>
''' A form that lists data environment records in a grid panel, loaded by a server-mode collection
''' source bound to its own unit of work. Load names the shown columns, hands the management object
''' to the panel and sets EditDatoveProstredieN as its edit form. Load relies on Uow and
''' DatoveProstredia, which only the constructor taking SpravaDatovehoProstredia creates.
''' </summary>
Public Class GridDatoveProstredia
    Inherits bXtraForm
    Dim Uow As Data.UnitOfWorkSun

    Dim DatoveProstredia As Data.XPServerCollectionSourceSun
    Private oSpravaDatovehoProstredia As SpravaDatovehoProstredia

    Public Sub New()

        ' This call is required by the windows form designer
        InitializeComponent()

        ' Add any initialization after the InitializeComponent call.

    End Sub

    Public Sub New(lAplikaciaWin As Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByRef OdkazSpravaDatovehoProstredia As Win.SpravaDatovehoProstredia)
        MyBase.New(OdkazSpravaDatovehoProstredia.oAplikaciaWin)
        Me.oSpravaDatovehoProstredia = OdkazSpravaDatovehoProstredia
        ' The collection source and the later commit share this unit of work, so changes to grid
        ' items are saved through it.
        Me.Uow = New Data.UnitOfWorkSun(Me.AplikaciaData)

        Me.DatoveProstredia = New Data.XPServerCollectionSourceSun(Me.Uow, GetType(Data.tDatoveProstredie))

        ' This call is required by the windows form designer
        InitializeComponent()

        ' Add any initialization after the InitializeComponent call.

    End Sub

    Private Sub GridVE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' XpoProvider must stay in this list, since its column is looked up by name below.
        Me.DatoveProstredia.DisplayablePropertiesSun = "Nazov;XpoProvider;Server;Databaza;DbUzivatel;Prednastaveny"

        Me.UPanelGridDatoveProstredia1.oSpravaDatovehoProstredia = Me.oSpravaDatovehoProstredia

        Me.UPanelGridDatoveProstredia1.InitAsParent(Me.DatoveProstredia, GetType(EditDatoveProstredieN), Me.AplikaciaWin, False)

        Me.UPanelGridDatoveProstredia1.GridView.Columns("XpoProvider").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Item As Data.tDatoveProstredie

        ' Every listed record is cleared first, so after the commit only the focused record keeps
        ' Prednastaveny set.
        For Each Item In TryCast(Me.UPanelGridDatoveProstredia1.GridView.DataSource, DevExpress.Data.IListServer)
            Item.Prednastaveny = False
        Next

        Dim itemFocused As Data.tDatoveProstredie = CType(Me.UPanelGridDatoveProstredia1.Data.GetFocusedDataObject(Me.UPanelGridDatoveProstredia1.GridView), Data.tDatoveProstredie)

        itemFocused.Prednastaveny = True

        Me.Uow.CommitChanges()

        Me.UPanelGridDatoveProstredia1.RefreshGrid()
    End Sub
End Class
