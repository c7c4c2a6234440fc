' Read-only grid of tNedostatok records that shows the defects of the latest inspection of one
' device. InitAsGridChild takes the device from a parent grid's focused row. InitAsChildEdit takes
' it from a single edited object. Both build the same collection, apply the look and the read-only
' flags after InitAsParent, and then filter through KriteriumPrePoslednuPrehliadku.
' ConnectPanelDataSource and DisconnectPanelDataSource later swap only the collection's Criteria.
' The GridView's row-count and focus changes are re-raised as panel events.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZoznamNedostatkovV3

    ''' <summary>
    ''' Stays Nothing until one of the Init methods runs. The connect and disconnect methods only
    ''' change its Criteria, and the grid stays bound to the same instance.
    ''' </summary>
    Private zoznamNedostatkov As ObneDor.Fw.Data.XPCollectionSun

#Region "Felter, konstruktor a dispose"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Inicializácia"

    ''' <summary>
    ''' Shadows hides the base member, so this version runs only when called through this type.
    ''' ParentPanel must be set first because the collection is created in the parent's Uow.
    ''' </summary>
    Public Shadows Sub InitAsGridChild(ByVal parent As ObneDor.Fw.Win.uPanelGrid, ByVal aplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        Me.ParentPanel = parent
        ' Guard keeps repeated initialisation from registering the panel twice.
        If Not Me.ParentPanel.ChildPanels.Contains(Me) Then
            Me.ParentPanel.ChildPanels.Add(Me)
        End If
        ' Starts with the Guid.Empty criterion. The final ConnectPanelDataSource call replaces it
        ' with one based on the parent's focused row.
        zoznamNedostatkov = New ObneDor.Fw.Data.XPCollectionSun(Me.ParentPanel.Uow,
                                                  GetType(ObneDor.EcoSun.Data.tNedostatok),
                                                  PrazdneKriterium())
        Me.Rezim = ObneDor.Fw.Win.ePanelRezim.Prechadzanie
        Me.ZobrazitBarNadpis = False
        MyBase.InitAsParent(zoznamNedostatkov, Nothing, aplikaciaWin, False, True, Nothing)
        NastavVzhladChildPanelu()
        NastavLenNaPrezeranie()
        ConnectPanelDataSource(Me.ParentPanel)


    End Sub

    ''' <summary>
    ''' Unlike InitAsGridChild, this sets no ParentPanel and never calls ConnectPanelDataSource, so
    ''' the criterion chosen here stays in place. An editObject that is not an IVtzZariadenie keeps
    ''' the Guid.Empty criterion.
    ''' </summary>
    Public Sub InitAsChildEdit(ByVal editObject As ObneDor.Fw.Data.XPObjectObneDor, ByVal aplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        Dim zariadenie As IVtzZariadenie
        zariadenie = TryCast(editObject, IVtzZariadenie)
        Dim kriterium As DevExpress.Data.Filtering.CriteriaOperator = PrazdneKriterium()
        If Not zariadenie Is Nothing Then
            kriterium = KriteriumPrePoslednuPrehliadku(zariadenie)
        End If
        zoznamNedostatkov = New ObneDor.Fw.Data.XPCollectionSun(editObject.Session,
                                                  GetType(ObneDor.EcoSun.Data.tNedostatok),
                                                      kriterium)

        Me.Rezim = ObneDor.Fw.Win.ePanelRezim.PrazdnaEdit
        Me.ParentObject = editObject
        Me.ZobrazitBarNadpis = False
        MyBase.InitAsParent(zoznamNedostatkov, Nothing, aplikaciaWin, False, True, Nothing)
        NastavVzhladChildPanelu()
        NastavLenNaPrezeranie()

    End Sub


#End Region


    Private Sub NastavVzhladChildPanelu()

        Me.BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.GridView.ClearGrouping()
        Me.GridView.OptionsCustomization.AllowGroup = False

    End Sub

#Region "Pripojenie dat"

    Public Overrides Sub ConnectPanelDataSource(ByVal panelGrid As ObneDor.Fw.Win.uPanelGrid)

        ' Before either Init method has run there is nothing to filter, so the call does nothing.
        If zoznamNedostatkov Is Nothing Then Exit Sub

        Dim zariadenie As IVtzZariadenie = Nothing

        ' Focus is read only from a live parent that has data. A null, disposed or disposing
        ' parent falls back to the Guid.Empty criterion.
        If Not panelGrid Is Nothing AndAlso Not panelGrid.IsDisposed AndAlso Not panelGrid.Disposing AndAlso
                Not panelGrid.Data Is Nothing Then
            zariadenie = TryCast(panelGrid.Data.GetFocusedDataObject(panelGrid.GridView), IVtzZariadenie)
        End If
        If zariadenie Is Nothing Then
            zoznamNedostatkov.Criteria = PrazdneKriterium()
        Else
            zoznamNedostatkov.Criteria = KriteriumPrePoslednuPrehliadku(zariadenie)

        End If

        MyBase.DataSource = zoznamNedostatkov

        ' Rebinds the grid only when it is bound to something else, so repeated connects do not
        ' reassign the same source.
        If Not GridControl.DataSource Is zoznamNedostatkov Then GridControl.DataSource = zoznamNedostatkov
        ConnectedDataSource = True

        ObnovStatusBar()

    End Sub

    Public Overrides Sub DisconnectPanelDataSource(ByVal panelGrid As ObneDor.Fw.Win.uPanelGrid)

        ' A disconnected panel keeps its collection, but with the Guid.Empty criterion instead of
        ' a device filter.
        If Not zoznamNedostatkov Is Nothing Then zoznamNedostatkov.Criteria = PrazdneKriterium() 'vypnem kriterium v odpojenych paneloch

        ConnectedDataSource = False

    End Sub

    Private Shared Function PrazdneKriterium() As DevExpress.Data.Filtering.CriteriaOperator

        Return New BinaryOperator("Oid", Guid.Empty)

    End Function


    ''' <summary>
    ''' Takes the newest inspection dated today or earlier that has at least one defect. For
    ''' example, inspections from tomorrow (3 defects), yesterday (2) and last week (0) give
    ''' yesterday's. Comparing Datum.Date lets an inspection later today still count.
    ''' </summary>
    Private Shared Function KriteriumPrePoslednuPrehliadku(zariadenie As IVtzZariadenie) As CriteriaOperator

        Dim prehliadka As tPrehliadka
        prehliadka = (From p As tPrehliadka In zariadenie.Prehliadky
                     Where p.Datum.Date <= Date.Today AndAlso p.Nedostatky.Count > 0
                     Order By p.Datum Descending).FirstOrDefault

        If prehliadka Is Nothing Then
            Return PrazdneKriterium()
        Else
            ' Filters defects by the "Prehliadka.Oid" property path.
            Return New BinaryOperator(String.Format("{0}.{1}", "Prehliadka", "Oid"), prehliadka.Oid)
        End If


    End Function

#End Region

    Private Sub NastavLenNaPrezeranie()

        Me.ZakazEdit = True
        Me.jePrezeraciMod = True
        Me.VypniEdit = True
        Me.NechcemNovyDvojklik = True
        Me.NovyDisabled = True
        Me.OpravaDisabled = True
        Me.VymazDisabled = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.VypniNovyCopy()
        Me.VypniOprava()
        Me.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemPrehladDatSnap.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemDash.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


    ''' <summary>
    ''' Printing is overridden to do nothing, matching the print submenu hidden in
    ''' NastavLenNaPrezeranie.
    ''' </summary>
    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)

    End Sub

#Region "Udalosti"


    Public Event ZmenaRiadkovGridu(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Passes the GridView's sender and arguments through unchanged.
    ''' </summary>
    Public Sub VyvolajZmenaRiadkovGridu(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.RowCountChanged

        RaiseEvent ZmenaRiadkovGridu(sender, e)

    End Sub

    Public Event ZmenaRiadku(ByVal PanelGrid As uPanelGridZoznamNedostatkovV3)

    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged

        RaiseEvent ZmenaRiadku(Me)

    End Sub

#End Region

End Class



End Namespace
