' Sets up a grid panel that shows a detail collection of a parent persistent object, and tears
' that panel down when it is disposed. The collection can be shown as a plain child list, a 1:N
' relation, an M:N relation through a link type, or a child list narrowed by extra criteria. Each
' Init routine runs the same steps in order: store the application objects, hook the parent edit
' form's layout event, and hide the tab and stop if it is not visible. It then records the parent
' object, its session and the filter, calls PredInit, binds the child data source and columns, and
' calls PoInit. Disposal saves state, detaches the event handlers the panel attached, and drops or
' disposes its references.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Bands
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Drawing
Imports DevExpress.DashboardWin

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

    'Kolekcia prvkov, ktore sa pridavaju na dlazku

    'Ak vravne jedna gr je ich viac

    'Zobrazovanie obrazkov

    'Object ktotemu

    ' najdené vybrany

    'predefinovane sutpy pre povodny sposob

#Region " Properties "
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses follow whatever instance is assigned;
    ''' Page_Disposed disposes it and sets it to Nothing.
    ''' </summary>
    Private WithEvents timerHladanie As bTimer

#End Region


    'Spolocny append
    'zatvorám povodnú cestu[
    Public Sub InitAsChildEdit(editObject As XPObjectObneDor, detailMember As String, Optional editForm As System.Type = Nothing,
                               Optional lAplikaciaWin As AplikaciaWin = Nothing, Optional Reload As Boolean = True,
                               Optional FilterCriteria As CriteriaOperator = Nothing, Optional lJeChildpanel As Boolean = True)
        ' Setup is skipped only when the panel is already loaded and the caller passed Reload
        ' False; with the default True, every call redoes the whole setup.
        If PanelLoaded And Not Reload Then Exit Sub

        Me.oAplikaciaWin = lAplikaciaWin
        ' Precondition: although lAplikaciaWin is optional, its AplikaciaData is read here at
        ' once, so the argument must be supplied.
        Me.oAplikaciaData = oAplikaciaWin.AplikaciaData

        If TypeOf (Me.ParentForm) Is _frmEditDetail Then
            ' Hooked before the visibility check, so PoInitAsChild is attached even when the tab
            ' is about to be hidden; Page_Disposed detaches it.
            AddHandler CType(Me.ParentForm, _frmEditDetail).PoNacitaniRozlozenia, AddressOf PoInitAsChild
        End If

        ' A hidden tab gets no data source, no mode and no cursor change; the method ends right
        ' after hiding it.
        If Not ViditelnaZalozka Then
            SkryZalozku()
            Exit Sub
        End If

        Dim currCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Me.Rezim = ePanelRezim.ChildEdit
        Me.DetailMember = detailMember
        Me.ParentObject = editObject
        ' Child objects are loaded and edited in the parent object's own session.
        Me.Uow = ParentObject.Session
        Me.detailFilter = FilterCriteria
        SetEditForm(editForm)
        Me.jeChildpanel = lJeChildpanel

        BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' With GridStatusBar 0, the status item is shown only for the two analysis application
        ' types; any other GridStatusBar value leaves BarStatic as it is.
        If Me.GridStatusBar = 0 Then
            If oAplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.Analyza Or oAplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.CRMAnalyza Then
                BarStatic.Visible = True
            Else
                BarStatic.Visible = False
            End If
        End If

        PredInit()
        If Not Information.IsNothing(detailMember) Then
            Dim vDSource = Me.Data.GetChildDataSource(Me)
            If TypeOf vDSource Is XPServerCollectionSourceSun Then
                FixCriteria = DirectCast(vDSource, XPServerCollectionSourceSun).FixedFilterCriteria
            End If
            NastavDataSourceAStlpce(vDSource)
        End If
        PoInit()
        System.Windows.Forms.Cursor.Current = currCursor

        ' This checks the panel's DataSource rather than vDSource, so the block also runs when no
        ' detail member was given, using whatever FixCriteria already holds.
        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            DirectCast(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = FixCriteria
            ' The toolbar's criteria display is refreshed only after the fixed filter has been
            ' written back, so it can reflect that filter.
            NastavCriteriaToolbarVyber()
        End If
    End Sub
    'Spolocny append
    Public Sub InitAsRelacia1N(editObject As XPObjectObneDor, detailMember As String, editForm As System.Type, lAplikaciaWin As AplikaciaWin, Optional Reload As Boolean = True, Optional FilterCriteria As CriteriaOperator = Nothing)
        If PanelLoaded And Not Reload Then Exit Sub

        Me.oAplikaciaWin = lAplikaciaWin
        Me.oAplikaciaData = oAplikaciaWin.AplikaciaData
        If TypeOf (Me.ParentForm) Is _frmEditDetail Then
            AddHandler CType(Me.ParentForm, _frmEditDetail).PoNacitaniRozlozenia, AddressOf PoInitAsChild
        End If

        If Not ViditelnaZalozka Then
            SkryZalozku()
            Exit Sub
        End If

        Dim currCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Me.Rezim = ePanelRezim.ChildEdit
        Me.DetailMember = detailMember
        Me.ParentObject = editObject
        Me.Uow = ParentObject.Session
        Me.detailFilter = FilterCriteria
        SetEditForm(editForm)
        ' Unlike InitAsChildEdit, this mode always marks the panel as not being a child panel.
        Me.jeChildpanel = False

        BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        If Me.GridStatusBar = 0 Then
            ' Here the status item is always shown when GridStatusBar is 0, whatever the
            ' application type.
            BarStatic.Visible = True
        End If
        PredInit()
        If Not Information.IsNothing(detailMember) Then
            ' No fixed-criteria capture or restore is done in this mode, unlike InitAsChildEdit.
            NastavDataSourceAStlpce(Me.Data.GetChildDataSource(Me))
        End If
        PoInit()
        System.Windows.Forms.Cursor.Current = currCursor
    End Sub

    'Spolocny append
    Public Sub InitAsRelaciaMN(editObject As XPObjectObneDor, detailMember As String, editForm As System.Type, lRelacnyObjektType As System.Type, lRelacnyObjektMember As String, lRelacnyObjektParent As String, lAplikaciaWin As AplikaciaWin, Optional Reload As Boolean = True, Optional FilterCriteria As CriteriaOperator = Nothing, Optional multi As Boolean = False)
        If PanelLoaded And Not Reload Then Exit Sub

        Me.oAplikaciaWin = lAplikaciaWin
        Me.oAplikaciaData = oAplikaciaWin.AplikaciaData
        If TypeOf (Me.ParentForm) Is _frmEditDetail Then
            AddHandler CType(Me.ParentForm, _frmEditDetail).PoNacitaniRozlozenia, AddressOf PoInitAsChild
        End If

        If Not ViditelnaZalozka Then
            SkryZalozku()
            Exit Sub
        End If

        ' Called only after the visibility check, so hidden tabs never get these bar items.
        NastavVyberBarItems()
        Dim currCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Me.Rezim = ePanelRezim.ChildEdit
        Me.DetailMember = detailMember
        Me.ParentObject = editObject
        ' These record the link object type and the names of its member and parent properties;
        ' RelacnyVyberMulti decides whether several objects can be chosen at once.
        Me.RelacnyObjektType = lRelacnyObjektType
        Me.RelacnyObjektMember = lRelacnyObjektMember
        Me.RelacnyObjektParent = lRelacnyObjektParent
        Me.RelacnyVyberMulti = multi
        Me.Uow = ParentObject.Session
        Me.detailFilter = FilterCriteria
        SetEditForm(editForm)
        Me.jeChildpanel = False

        BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' In M:N mode the New button shows a link glyph in default style, and the Edit button is
        ' hidden.
        BarButtonItemNovy.ButtonStyle = BarButtonStyle.Default
        BarButtonItemNovy.Glyph = My.Resources.Resources.MenuBar_Link
        BarButtonItemOprava.Visibility = BarItemVisibility.Never

        If Me.GridStatusBar = 0 Then
            BarStatic.Visible = True
        End If

        PredInit()
        If Not Information.IsNothing(detailMember) Then
            NastavDataSourceAStlpce(Me.Data.GetChildDataSource(Me))
        End If
        PoInit()
        System.Windows.Forms.Cursor.Current = currCursor
    End Sub

    'Spolocny append
    Public Sub InitAsChildEditCriteria(editObject As XPObjectObneDor, detailMember As String, editForm As System.Type,
                                       lAplikaciaWin As AplikaciaWin, Optional Reload As Boolean = True,
                                       Optional FilterCriteria As CriteriaOperator = Nothing,
                                       Optional DataSourceCriteria As CriteriaOperator = Nothing)
        ' InitAsChildEdit is called with lJeChildpanel left at its default True, so this panel
        ' counts as a child panel; it binds the plain child source first.
        InitAsChildEdit(editObject, detailMember, editForm, lAplikaciaWin, Reload, FilterCriteria)
        ' Checked again because InitAsChildEdit only returns when the tab is hidden; without this
        ' check the rebinding below would still run.
        If Not ViditelnaZalozka Then
            Exit Sub
        End If
        Dim vDetail As XPBaseCollection
        Dim vDSource As XPCollectionSun
        ' If GetChildDataSource returns Nothing, the grid keeps the binding set by
        ' InitAsChildEdit; otherwise that binding is replaced by the child collection wrapped with
        ' DataSourceCriteria.
        vDetail = Data.GetChildDataSource(Me)
        If Not vDetail Is Nothing Then
            vDSource = New XPCollectionSun(vDetail, DataSourceCriteria)
            NastavDataSourceAStlpce(vDSource)
        End If
    End Sub

    Private Sub BarButtonItemKategorie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKategorie.ItemClick
        ' The category tree opens only when a category helper exists; otherwise the click does
        ' nothing.
        If ObjektKategorieHelper IsNot Nothing Then
            ObjektKategorieHelper.ZobrazKategoriaStrom(True)
        End If
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' In the designer no Init has run, so there is nothing to save or detach.
        If Base.Systemove.IsDesignMode Then Exit Sub

        ' State is saved first, while the grid, data and forms are still referenced; everything
        ' after this clears them.
        CloseAndSave(False)

        If Not Information.IsNothing(RefreshTimer) Then
            RemoveHandler RefreshTimer.Tick, AddressOf OnSearchTimerTick
        End If

        If Not Information.IsNothing(Me.ParentForm) Then
            If TypeOf (Me.ParentForm) Is _frmEditDetail Then
                RemoveHandler CType(Me.ParentForm, _frmEditDetail).PoNacitaniRozlozenia, AddressOf PoInitAsChild
            End If

            RemoveHandler Me.ParentForm.Load, AddressOf ParentFormLoad
        End If

        Dim child As XPObjectObneDor
        If Not Information.IsNothing(FocusedDataObjects) Then
            ' Every element must be an XPObjectObneDor, or the loop variable throws
            ' InvalidCastException.
            For Each child In FocusedDataObjects
                ' An event source holds a reference to its handler's target, so these objects
                ' would keep this panel alive unless their handlers are removed.
                RemoveHandler child.DeleteOznam, AddressOf Me.ZobrazenieVystrahyDelete
                RemoveHandler child.NajdeneReferencie, AddressOf Me.ZobrazenieObjectvo
            Next
        End If

        If Not Information.IsNothing(Me.ParentPanel) Then
            RemoveHandler ParentPanel.Load, AddressOf ParentFormLoad
        End If
        If oStlpceHelper IsNot Nothing Then
            oStlpceHelper.Dispose()
            oStlpceHelper = Nothing
        End If

        ' Each handler is removed by the same method reference that was added; removing a handler
        ' that was never attached has no effect.
        If Not Information.IsNothing(GridView) Then
            RemoveHandler GridView.RowCountChanged, AddressOf RowCountChanged
            RemoveHandler GridView.CustomColumnDisplayText, AddressOf GridView_CustomColumnDisplayText
            RemoveHandler GridView.CustomDrawFooter, AddressOf GridView_CustomDrawFooter
            RemoveHandler GridView.DataSourceChanged, AddressOf GridView_DataSourceChanged
            RemoveHandler GridView.CustomSummaryExists, AddressOf GridView_CustomSummaryExists
            RemoveHandler GridView.EndSorting, AddressOf GridView_EndSorting
            RemoveHandler GridView.FocusedRowChanged, AddressOf GridView_FocusedRowChanged
            RemoveHandler GridView.GotFocus, AddressOf GridView_GotFocus
            RemoveHandler GridView.Layout, AddressOf GridView_Layout
            RemoveHandler GridView.MouseDown, AddressOf GridView_MouseDown
            RemoveHandler GridView.MouseUp, AddressOf GridView_MouseUp
            RemoveHandler GridView.SelectionChanged, AddressOf GridView_SelectionChanged
            RemoveHandler GridView.StartGrouping, AddressOf GridView_StartGrouping
            RemoveHandler GridView.StartSorting, AddressOf GridView_StartSorting
            RemoveHandler GridView.CustomRowCellEdit, AddressOf GridView1_CustomRowCellEdit
            RemoveHandler GridView.PopupMenuShowing, AddressOf GridView1_ShowGridMenu
            ' ColumnSorting exists only on bGridView, so it is detached only for that view type.
            If TypeOf GridView Is bGridView Then
                RemoveHandler DirectCast(GridView, bGridView).ColumnSorting, AddressOf OnColumnSorting
            End If
        End If


        If Not Information.IsNothing(GridControl) Then
            RemoveHandler GridControl.DoubleClick, AddressOf GridControl_DoubleClick
            RemoveHandler GridControl.KeyDown, AddressOf GridControl_KeyDown
            RemoveHandler GridControl.KeyUp, AddressOf GridControl_KeyUp
            RemoveHandler GridControl.Load, AddressOf GridControl_Load
        End If

        If Not Information.IsNothing(itemLink) Then itemLink = Nothing
        If Not Information.IsNothing(Bar2) Then Bar2 = Nothing
        PomObj = Nothing

        ParentObject = Nothing
        ParentPanel = Nothing
        oAplikaciaData = Nothing
        oAplikaciaWin = Nothing
        MainView = Nothing
        ChildPanels = Nothing
        _Uow = Nothing
        ' The reference held by Data is cleared before the panel releases Data itself.
        If Me.Data IsNot Nothing Then
            Me.Data.p = Nothing
        End If
        repositoryItemHyperLinkEdit = Nothing
        If BarManagerGrid IsNot Nothing Then
            ' The bar manager is detached from its form before the panel lets go of it.
            BarManagerGrid.Form = Nothing
        End If
        BarManagerGrid = Nothing

        BPopupMenuGrid = Nothing
        Me.Data = Nothing
        EditForm = Nothing
        oPomocnyObjekt = Nothing
        AktualnyRiadok = Nothing
        ' The layout manager is disposed, not just dereferenced.
        If Me.SpravcaRozlozeni IsNot Nothing Then Me.SpravcaRozlozeni.Dispose()
        Me.SpravcaRozlozeni = Nothing

        DataSource = Nothing
        BPopupMenuMail = Nothing
        BPopupMenuNovyCopy = Nothing
        GridView = Nothing
        GridControl = Nothing
        ToolbarVyberPrvky = Nothing
        Me.PivotForm = Nothing
        VybranyObject = Nothing
        VybranyObjectMulti = Nothing
        ColSpecialnePreTlac = Nothing
        Me.Data = Nothing
        FormatConditionsList = Nothing
        oSunMapaGridHelper = Nothing
        ' From here on, objects the panel created are disposed through a null-conditional call, so
        ' members that were never created are skipped; the rest are only set to Nothing.
        RefreshTimer?.Dispose()
        RefreshTimer = Nothing
        linkform = Nothing
        downHitInfo = Nothing
        FocusedObjectBeforeFind = Nothing
        PomObj = Nothing
        CommonPrintReports = Nothing
        PrintReports = Nothing
        CommonSNAPReports = Nothing
        SnapReports = Nothing
        itemLink?.Dispose()
        itemLink = Nothing
        timerHladanie?.Dispose()
        timerHladanie = Nothing
        oFwObrazkovyHelper = Nothing
        SuperToolTipCriteria?.Dispose()
        SuperToolTipCriteria = Nothing
        SuperToolTipFixCriteria?.Dispose()
        SuperToolTipFixCriteria = Nothing
        ToolTipTitleItemCriteria?.Dispose()
        ToolTipTitleItemCriteria = Nothing
        ToolTipTitleItemFixCriteria?.Dispose()
        ToolTipTitleItemFixCriteria = Nothing
        ColumnImageList?.Dispose()
        ColumnImageList = Nothing

    End Sub

    ''' <summary>
    ''' Each Init routine calls this before binding data; an override that does not call the base
    ''' version loses the hyperlink repository setup.
    ''' </summary>
    Public Overridable Sub PredInit()
        Me.InitHyperlinkRepository()
    End Sub
    ''' <summary>
    ''' Inicializuje repozitarj na dostupne hyperlinky
    ''' </summary>
    Public Sub InitHyperlinkRepository()
        ' The Nothing check means repeated Init calls add only one repository item to the grid's
        ' RepositoryItems; disposal resets the field.
        If repositoryItemHyperLinkEdit Is Nothing Then
            repositoryItemHyperLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
            repositoryItemHyperLinkEdit.Name = "EmailRepoIHLE"
            GridControl.RepositoryItems.Add(repositoryItemHyperLinkEdit)
        End If
    End Sub

    Private Sub ZmenFormatStlcov(ByVal nasilu As Boolean)
        ' Columns are reformatted when the application-wide column version differs from the one
        ' this panel last applied, or when nasilu forces it. Example: the panel holds 3 and the
        ' application holds 4, so the columns are formatted and 4 is stored; the next call with
        ' nasilu False skips formatting.
        If GridColumnVersion <> oAplikaciaData.SpolocneAppData.GridColumnVersion Or nasilu Then
            If FormatColumnsDict IsNot Nothing Then
                doplnFormatStlpcov()
            End If
            ' The version is stored even when FormatColumnsDict is Nothing, so formatting is not
            ' tried again until the application version changes or nasilu is True.
            GridColumnVersion = oAplikaciaData.SpolocneAppData.GridColumnVersion
        End If
        ' The summary row is switched on at every call, whether or not the columns were
        ' reformatted.
        ZapniSumarnyRiadok()
    End Sub

    Public Overridable Sub SetBarBackgroundColor()
        ' The default bar background is transparent; derived panels can override this to set their
        ' own color.
        BarBackgroundColor = Color.Transparent
    End Sub

End Class
