' Drives a DevExpress grid panel: keyboard actions for find, Escape and row selection, keeping the
' focused row in place across sorting, applying row and selection styles from user settings, and
' binding data and columns when the panel starts as a main or child panel. Initialization runs
' PredInit, then NastavDataSourceAStlpce, which sets the data source and loads columns, then
' toolbar visibility, then PoInit. SetRowStyle and SetSelectionStyle can be called again later, so
' they reset what they set. VfpVlnovkaFind and VykonajEscape share FocusedObjectBeforeFind and
' VfpFind, so Escape can return focus to the row that was current before a find began.
Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.[Base]
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Drawing



Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce
    Implements IBarColorController


    ''' <summary>
    ''' Opens the property editor for this panel's GridView as a non-modal window.
    ''' </summary>
    Private Sub GridPropertySettings()
        Dim pp As New PropertyFormSun(oAplikaciaWin, GridView)
        pp.Show()
    End Sub
    ''' <summary>
    ''' Starts find mode: records the focused object so Escape can restore it, and clears any active
    ''' filter before turning on the filter row. The key argument is optional so menu commands can
    ''' call this too; when a key is given it is consumed so the grid does not also act on it.
    ''' </summary>
    Private Sub VfpVlnovkaFind(Optional e As KeyEventArgs = Nothing)
        VfpFind = True

        FocusedObjectBeforeFind = FocusedObject
        GridView.ActiveFilterCriteria = Nothing
        NastavFilterRiadok(True)
        If e IsNot Nothing Then
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Escape cascade. Each stage that applies consumes the key, and the menu stage at the end runs
    ''' only if none of the earlier stages handled it. Focus is restored by setting
    ''' AktivnyRowGriduOID to the Oid of the remembered object.
    ''' </summary>
    Private Sub VykonajEscape(e As KeyEventArgs)

        If GridView.IsFindPanelVisible Then
            e.Handled = True
            e.SuppressKeyPress = True
            GridView.ShowFindPanel()
        End If
        If GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            e.Handled = True
            e.SuppressKeyPress = True
            If FocusedObjectBeforeFind IsNot Nothing Then
                AktivnyRowGriduOID = FocusedObjectBeforeFind.Oid
            End If
            FocusedObjectBeforeFind = Nothing
        End If

        ' Leaving find mode. If focus is still on the auto-filter row, the filter is dropped.
        ' Otherwise the row the user moved to is kept.
        If VfpFind Then
            e.Handled = True
            e.SuppressKeyPress = True
            If GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                GridView.ActiveFilterCriteria = Nothing
                If FocusedObjectBeforeFind IsNot Nothing Then
                    AktivnyRowGriduOID = FocusedObjectBeforeFind.Oid
                End If
                FocusedObjectBeforeFind = Nothing
            Else
                ' The focused object is captured before the filter is cleared, because clearing
                ' the filter rebuilds the visible rows and can move focus.
                Dim lFocusedObject As XPObjectObneDor = FocusedObject
                GridView.ActiveFilterCriteria = Nothing
                If lFocusedObject IsNot Nothing Then
                    AktivnyRowGriduOID = lFocusedObject.Oid
                End If
            End If
            VfpFind = False
        End If
        ' Only for Parent panels whose user has RightClickMenu enabled. Escape then opens the main
        ' form menu: the last used link if one is stored, otherwise the first visible link of bar
        ' 3.
        If oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu And Not e.Handled And Rezim = ePanelRezim.Parent Then
            e.Handled = True
            e.SuppressKeyPress = True
            AplikaciaWin.MainForm.dajBlankDocument()
            Dim polozka As BarSubItemLink = DirectCast(AplikaciaWin.MainForm.BarManagerMdi.Bars(3).VisibleLinks(0), BarSubItemLink)
            If AplikaciaWin.MainForm.PoslednyLink IsNot Nothing Then
                polozka = AplikaciaWin.MainForm.PoslednyLink
            End If
            polozka.Focus()
            polozka.OpenMenu()
        End If
    End Sub
    ''' <summary>
    ''' Toggles selection of the focused data row. On a group row it only adds that group's child
    ''' rows and never unselects. If checkbox selection is wanted but the selector column is not
    ''' first, the selection style is applied again. SuppressKeyPress is set, but Handled is not.
    ''' </summary>
    Private Sub SelectUnselect(e As KeyEventArgs)
        If CheckBoxRowSelect Then
            If GridView.VisibleColumns(0).FieldName <> "DX$CheckboxSelectorColumn" Then
                SetSelectionStyle()
            End If
        End If
        e.SuppressKeyPress = True
        If GridView.IsGroupRow(GridView.FocusedRowHandle) Then
            SelectChildRows(GridView.FocusedRowHandle)
        Else
            If Not GridView.IsRowSelected(GridView.FocusedRowHandle) Then
                GridView.SelectRow(GridView.FocusedRowHandle)
            Else
                GridView.UnselectRow(GridView.FocusedRowHandle)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Selects the direct children of a group row by index, from 0 to GetChildRowCount - 1. Rows
    ''' that are already selected stay selected.
    ''' </summary>
    Sub SelectChildRows(ByVal groupRowHandle As Integer)
        Dim childCount As Integer = GridView.GetChildRowCount(groupRowHandle)
        For i As Integer = 0 To childCount - 1
            Dim childHandle As Integer = GridView.GetChildRowHandle(groupRowHandle, i)
            GridView.SelectRow(childHandle)
        Next
    End Sub

    ''' <summary>
    ''' Overridable so derived panels can replace the double-click action. By default it runs
    ''' GridDvojklik.
    ''' </summary>
    Protected Overridable Sub GridControl_DoubleClick(sender As [Object], e As EventArgs) Handles GridControl.DoubleClick
        GridDvojklik()

    End Sub

    Private Sub GridView_StartGrouping(sender As Object, e As EventArgs) Handles GridView.StartGrouping

    End Sub

    ''' <summary>
    ''' After grouping, a left-pinned column that became the first group level (GroupIndex 0) is
    ''' unpinned. Other pinned columns keep their pinning. Group summaries are then rebuilt for the
    ''' new grouping.
    ''' </summary>
    Private Sub GridView_EndGrouping(sender As Object, e As EventArgs) Handles GridView.EndGrouping
        Dim lFixed As List(Of GridColumn) = GridView.VisibleColumns.Where(Function(g) g.Fixed = FixedStyle.Left).ToList()
        For Each zamk As GridColumn In lFixed
            If zamk.GroupIndex = 0 Then
                zamk.Fixed = FixedStyle.None
            End If
        Next
        AddGroupSummary()
    End Sub

    Private Sub uPanelGrid_Click(sender As Object, e As EventArgs) Handles Me.Click

    End Sub

    Private Sub uPanelGrid_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop

    End Sub

    Private Sub uPanelGrid_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Passes the visibility change to the data layer so the form's child panels are refreshed.
    ''' </summary>
    Public Overrides Sub OnPanelVisibleChanged(panel As bPanelData)
        Data.RefreshFormChildPanels(panel)
    End Sub
    ''' <summary>
    ''' The wait cursor is set before the NemenitSelection check, so it appears even when the rest
    ''' is skipped. Records the focused row's offset from the top visible row. For example, visible
    ''' index 25 with TopRowIndex 20 gives 5. Group rows have negative handles and leave the
    ''' previous offset unchanged.
    ''' </summary>
    Private Sub GridView_StartSorting(sender As Object, e As EventArgs) Handles GridView.StartSorting
        UseWaitCursor = True
        If NemenitSelection Then Exit Sub
        SaveGridRowPosition(sender)
        Dim handleFocusedRow As Integer
        handleFocusedRow = GridView.FocusedRowHandle
        If handleFocusedRow >= 0 Then
            Dim Riadok As Integer = GridView.GetVisibleIndex(handleFocusedRow)
            If Riadok >= 0 Then
                SortingRiadokIndex = Riadok - GridView.TopRowIndex
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores the saved row position. The scroll fix runs only for Parent or Vyber panels when
    ''' the offset is positive. It is queued with BeginInvoke so it runs after the grid finishes its
    ''' own post-sort layout. The handle check is needed because BeginInvoke fails on a control with
    ''' no window handle.
    ''' </summary>
    Private Sub GridView_EndSorting(sender As Object, e As EventArgs) Handles GridView.EndSorting
        UseWaitCursor = False
        If NemenitSelection Then Exit Sub
        LoadGridRowPosition(sender)
        Dim handleFocusedRow As Integer
        handleFocusedRow = GridView.FocusedRowHandle
        If handleFocusedRow >= 0 AndAlso SortingRiadokIndex > 0 AndAlso (Rezim = ePanelRezim.Parent Or Rezim = ePanelRezim.Vyber) Then
            If ParentForm IsNot Nothing And IsHandleCreated Then
                BeginInvoke(New DelEndSorting(AddressOf EndSorting))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scrolls so the focused row keeps its old distance from the top. For example, if the row is
    ''' now at visible index 40 and the offset is 5, TopRowIndex becomes 35.
    ''' </summary>
    Private Sub EndSorting()
        Dim handleFocusedRow As Integer
        handleFocusedRow = GridView.FocusedRowHandle
        If handleFocusedRow >= 0 Then
            Dim Riadok As Integer = GridView.GetVisibleIndex(handleFocusedRow)
            If Riadok >= 0 Then
                GridView.TopRowIndex = Riadok - SortingRiadokIndex
            End If
        End If
    End Sub


    ''' <summary>
    ''' SetGridStyles is raised by NastavDataSourceAStlpce, so managed panels are set up only after
    ''' a data source was assigned through it. The status bar is refreshed on every data source
    ''' change.
    ''' </summary>
    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        If SetGridStyles Then
            Data.SetManagedPanels()
        End If
        ObnovStatusBar()
    End Sub

    ''' <summary>
    ''' Columns are restored before styling because SetRowStyle builds the group count summary on
    ''' the first column.
    ''' </summary>
    Public Sub obnovGrid()
        RestoreDefaultGridColumns(GridView, False)
        SetRowStyle()
    End Sub
    ''' <summary>
    ''' All changes sit inside a BeginUpdate/BeginDataUpdate pair so the grid repaints once. Every
    ''' option is set in both branches, so repeated calls with changed user settings do not leave
    ''' stale appearance behind.
    ''' </summary>
    Public Overridable Sub SetRowStyle()
        GridView.BeginUpdate()
        GridView.BeginDataUpdate()
        Dim gridSkin As DevExpress.Skins.Skin = GridSkins.GetSkin(GridControl.LookAndFeel)
        If oAplikaciaData.NastaveniaFw.Uzivatel.GridLine Then
            GridView.OptionsView.ShowHorizontalLines = DefaultBoolean.True
            GridView.OptionsView.ShowVerticalLines = DefaultBoolean.True
            GridView.OptionsView.EnableAppearanceEvenRow = False
            NerobSelectedRow = False
        Else
            GridView.OptionsView.ShowHorizontalLines = DefaultBoolean.False
            GridView.OptionsView.ShowVerticalLines = DefaultBoolean.False
            GridView.OptionsView.EnableAppearanceEvenRow = True
            GridView.Appearance.EvenRow.BackColor = gridSkin(GridSkins.SkinGridEvenRow).Color.BackColor
            GridView.Appearance.OddRow.BackColor = gridSkin(GridSkins.SkinGridOddRow).Color.BackColor
        End If
        If oAplikaciaData.NastaveniaFw.Uzivatel.GridFocusedRow Then
            GridView.OptionsSelection.EnableAppearanceFocusedCell = True
            GridView.OptionsSelection.EnableAppearanceFocusedRow = True
            GridView.Appearance.FocusedRow.BackColor = Skin.GetFarbaFocusedRow()
            GridView.Appearance.FocusedRow.Options.UseBackColor = True

            ' On a dark background, a light focus colour (brightness above 0.5) is darkened so the
            ' row text stays readable.
            If TmavePozadie And GridView.Appearance.FocusedRow.BackColor.GetBrightness() > 0.5 Then
                GridView.Appearance.FocusedRow.BackColor = System.Windows.Forms.ControlPaint.Dark(Skin.GetFarbaFocusedRow())
            End If
        Else
            GridView.OptionsSelection.EnableAppearanceFocusedCell = True
            GridView.OptionsSelection.EnableAppearanceFocusedRow = False


            GridView.Appearance.FocusedRow.BackColor = Nothing
            GridView.Appearance.FocusedRow.Options.UseBackColor = False
        End If

        If oAplikaciaData.NastaveniaFw.Uzivatel.GridInvertFocusedRow Then
            GridView.OptionsSelection.InvertSelection = True
        Else
            GridView.OptionsSelection.InvertSelection = False

        End If

        ' Vypnutie sumarov
        GridView.OptionsView.ShowFooter = False
        ' Group summaries are cleared before adding, so repeated calls do not pile up duplicates.
        ' The count on the first column, formatted " ({0})", makes a group row read, for example,
        ' "Bratislava (12)".
        GridView.GroupSummary.Clear()

        ' With no columns there is no field to count, so the summary is skipped.
        If GridView.Columns.Count > 0 Then
            Dim gridSummary As GridSummaryItem = GridView.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, GridView.Columns(0).FieldName)
            gridSummary.DisplayFormat = " ({0})"
        End If
        GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        If oAplikaciaData.NastaveniaFw.Uzivatel.NezobrazovatZoskupeneStlpce Then
            GridView.OptionsBehavior.AlignGroupSummaryInGroupRow = DefaultBoolean.False
        Else
            GridView.OptionsBehavior.AlignGroupSummaryInGroupRow = DefaultBoolean.True
        End If
        AddGroupSummary()
        SetSelectionStyle()

        GridView.FocusRectStyle = DrawFocusRectStyle.RowFocus
        ' The footer and group footers are shown only when the panel has summaries. The footer
        ' height matches the row height.
        If MaSumary Then
            GridView.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
            GridView.FooterPanelHeight = GridView.RowHeight
            GridView.OptionsView.ShowFooter = True
        End If
        GridView.OptionsHint.ShowCellHints = True
        GridView.OptionsFilter.ColumnFilterPopupMode = ColumnFilterPopupMode.Excel

        ' WindowsFormsSettings is static, so the compatibility mode applies to all DevExpress
        ' editors in the application, not just this grid.
        If oAplikaciaData.NastaveniaFw.Uzivatel.StaryAutoFilterRow Then
            WindowsFormsSettings.DefaultSettingsCompatibilityMode = DevExpress.XtraEditors.SettingsCompatibilityMode.v13_1
            GridView.OptionsFilter.AllowAutoFilterConditionChange = DefaultBoolean.Default
        Else
            GridView.OptionsFilter.AllowAutoFilterConditionChange = DefaultBoolean.[True]
        End If


        GridView.EndDataUpdate()
        GridView.EndUpdate()
    End Sub


    ''' <summary>
    ''' Multi-select is always on; CheckBoxRowSelect decides between the checkbox and row-click
    ''' modes. The checkbox column is recognised by its field name "DX$CheckboxSelectorColumn". It
    ''' is tinted with the skin's group panel colour and left out of printing and export.
    ''' </summary>
    Public Sub SetSelectionStyle()
        GridView.OptionsSelection.MultiSelect = True
        If CheckBoxRowSelect Then
            GridView.OptionsSelection.MultiSelectMode = Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

            GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
            GridView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True
            GridView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.False

            GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
            If GridView.VisibleColumns.Count > 0 AndAlso GridView.VisibleColumns(0).FieldName = "DX$CheckboxSelectorColumn" Then
                Dim gridSkin As DevExpress.Skins.Skin = GridSkins.GetSkin(GridControl.LookAndFeel)
                GridView.VisibleColumns(0).AppearanceCell.BackColor = gridSkin(GridSkins.SkinGridGroupPanel).Color.BackColor
            End If
        Else
            GridView.OptionsSelection.MultiSelectMode = Views.Grid.GridMultiSelectMode.RowSelect
            GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = True
        End If
        ' For SVG skins, CustomDrawBar is invoked with empty arguments whenever the selection
        ' style is applied.
        If Skin.IsSvgSkin Then
            CustomDrawBar(Nothing, Nothing, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' True only when the checkbox selector is the first visible column and the checkbox
    ''' multi-select mode is active. Either condition alone is not enough.
    ''' </summary>
    Private Function JeZapnutyMultiSelectCheckBox() As Boolean
        Return GridView.VisibleColumns.Count > 0 AndAlso GridView.VisibleColumns(0).FieldName = "DX$CheckboxSelectorColumn" AndAlso GridView.OptionsSelection.MultiSelectMode = Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
    End Function

    ''' <summary>
    ''' Makes columns visible when their persistent member carries ShowInGridAttribute with Visible
    ''' = InGrid.Nikdy. Other columns are left as they are. Nested paths containing "." are skipped
    ''' because FindMember looks only at the class's own members. Columns with no matching member
    ''' are skipped too. Nothing runs without an ObjectType, or for XPCollectionSun when the
    ''' Bachorik flag is set.
    ''' </summary>
    Public Sub ZobrazStlpcePodlaShowInGrid()
        If ObjectType Is Nothing Then
            Exit Sub
        End If
        If ObjectType Is GetType(XPCollectionSun) Then
            If oAplikaciaData.SpolocneAppData.Bachorik Then
                Exit Sub
            End If
        End If
        Dim lClassInfo As XPClassInfo = oAplikaciaData.DictionarySun.GetClassInfo(ObjectType)
        For Each Stlpec As GridColumn In GridView.Columns
            Dim lponame = Stlpec.FieldName
            If lponame.Contains(".") Then
                Continue For
            End If
            Dim propertyInfo As XPMemberInfo = lClassInfo.FindMember(lponame)
            If propertyInfo Is Nothing Then
                Continue For
            End If
            If propertyInfo.HasAttribute(GetType(ShowInGridAttribute)) Then
                Dim attributeInfo As ShowInGridAttribute = DirectCast(propertyInfo.GetAttributeInfo(GetType(ShowInGridAttribute)), ShowInGridAttribute)
                If attributeInfo.Visible = InGrid.Nikdy Then
                    Stlpec.Visible = True
                End If
            End If
        Next Stlpec

    End Sub

    ''' <summary>
    ''' ForceInitialize makes sure the columns exist before VisibleColumns is iterated. Auto width
    ''' is turned off so columns keep their widths and headers grow in height to fit wrapped text.
    ''' </summary>
    Private Sub NastavWordWrapStlpcov()
        If WordWrapStlpce Then
            GridControl.ForceInitialize()
            GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
            GridView.Appearance.HeaderPanel.TextOptions.WordWrap = Utils.WordWrap.Wrap
            GridView.Appearance.HeaderPanel.TextOptions.Trimming = Utils.Trimming.None
            GridView.OptionsView.ColumnAutoWidth = False
            GridView.OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.[True]


            Dim Stlpec As GridColumn
            For I As Integer = 0 To GridView.VisibleColumns.Count - 1
                Stlpec = GridView.VisibleColumns(I)

                Stlpec.AppearanceHeader.TextOptions.Trimming = Utils.Trimming.None
                Stlpec.AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
            Next I

        End If
    End Sub

    ''' <summary>
    ''' Chooses one of two column loaders by the NoveStlpce flag. The legacy loader runs on every
    ''' call. StlpceHelper is created once and prepares the empty grid only then, so later calls
    ''' reuse it. A LINQ source is set to Nothing and then reassigned to force the grid to bind
    ''' again.
    ''' </summary>
    Public Sub NacitajStlpce()
        If oAplikaciaData IsNot Nothing Then
            If Not oAplikaciaData.SpolocneAppData.NoveStlpce Then
                NacitanieStlpcov.SetGridColumns(GridView, DataSource, oAplikaciaData, Me)
            Else
                If oStlpceHelper Is Nothing Then
                    oStlpceHelper = New StlpceHelper(GridView, DataSource, oAplikaciaWin, Me)
                    oStlpceHelper.DajEmptyGrid()
                End If
            End If
            If IsLinqDatasource Then
                GridControl.DataSource = Nothing
                GridControl.DataSource = LinqIFSource
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid is unbound while columns are loaded. It is rebound here only when the global
    ''' StaryGridDataSourceLoad flag is on; otherwise it stays unbound unless the LINQ branch of
    ''' NacitajStlpce bound it.
    ''' </summary>
    Private Sub NastavDataSourceAStlpce(DataCollection As [Object])

        SetGridStyles = True
        DataSource = DataCollection
        GridControl.DataSource = Nothing
        NacitajStlpce()
        If oAplikaciaData.NastaveniaFw.Global.StaryGridDataSourceLoad Then
            GridControl.DataSource = DataSource
        End If
    End Sub

    ''' <summary>
    ''' Keeps the extra parameters, then runs the full initialization as a plain, non-secondary
    ''' panel.
    ''' </summary>
    Public Overloads Sub InitAsParent(ServerCollection As XPServerCollectionSourceSun, editForm As Type, lAplikaciaWin As AplikaciaWin, lparams As Object)
        oPomocnyObjekt = lparams
        InitAsParent(ServerCollection, editForm, lAplikaciaWin, False, False)
    End Sub
    ''' <summary>
    ''' ParentForm must already be a bXtraForm, since its mode and GridFormParam are read with no
    ''' null check. Panels with no mode yet become Parent.
    ''' </summary>
    Public Overloads Sub InitAsParent(ServerCollection As XPServerCollectionSourceSun, editForm As Type, lAplikaciaWin As AplikaciaWin, Optional lLenPrehlad As Boolean = False, Optional DalsiPanel As Boolean = False)

        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        Uow = CType(ServerCollection.Session, UnitOfWorkSun)
        If oAplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis <> ePruhNadpis.Nezobrazovat AndAlso ZobrazitBarNadpis Then
            BarNadpis.Visible = True
            If oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu And CType(ParentForm, bXtraForm).RezimFormu = eFormRezim.Nedefinovany Then
                BarButtonZavriOkno.Visibility = BarItemVisibility.Always
                BarButtonItemZavrietOkna.Visibility = BarItemVisibility.Always
            End If

        End If
        PredInit()
        If CType(ParentForm, bXtraForm).RezimFormu = eFormRezim.Vyber Then
            NastavVyberBarItems()
        End If
        If Me.Rezim = ePanelRezim.Nedefinovany Then
            Me.Rezim = ePanelRezim.Parent
        End If
        Dim gridparam = CType(ParentForm, bXtraForm).GridFormParam
        If gridparam IsNot Nothing Then
            ' The form's criteria are ANDed into the collection's fixed filter. A text containment
            ' check stops a repeated initialization from adding them twice. For example, "[Stav] =
            ' 1" plus "[Typ] = 2" becomes "[Stav] = 1 And [Typ] = 2", and a second call leaves it
            ' unchanged.
            If gridparam.Criteria IsNot Nothing Then
                If ServerCollection.FixedFilterCriteria Is Nothing Then
                    ServerCollection.FixedFilterCriteria = gridparam.Criteria
                Else
                    If Not ServerCollection.FixedFilterCriteria.ToString().Contains(gridparam.Criteria.ToString()) Then
                        ServerCollection.FixedFilterCriteria = GroupOperator.Combine(GroupOperatorType.[And], ServerCollection.FixedFilterCriteria, gridparam.Criteria)
                    End If
                End If
            End If
        End If

        NastavDataSourceAStlpce(ServerCollection)
        ' Rezim is reassigned to itself after the data source and columns are loaded, so any
        ' setter logic sees the loaded grid.
        Me.Rezim = Me.Rezim
        SetEditForm(editForm)
        jeChildpanel = DalsiPanel
        If Not NechcemNacitavatPohlady Then
            BarEditItemPohlad.Visibility = BarItemVisibility.Always
        Else
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
        End If
        ' A secondary panel always hides the view selector, whatever NechcemNacitavatPohlady says.
        If DalsiPanel Then
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
        End If
        BarButtonItemRefresh.Visibility = BarItemVisibility.Always
        BarSubItemTlac.Visibility = BarItemVisibility.Always
        BarButtonItemFind.Visibility = BarItemVisibility.Always
        If GridStatusBar = Moznosti.Zobrazit Then
            BarStatic.Visible = True
        End If
        BarButtonItemOpravaZleSumovanychStlpcov.Visibility = BarItemVisibility.Always
        ' With no current user, the ?. comparison yields Nothing, which If treats as False, so
        ' these items are hidden.
        If oAplikaciaData.AktualnyUzivatel?.Pristup("VolbaDalsie") = ePristup.PovolenyPristup Then
            BarSubItemDalsie.Visibility = BarItemVisibility.Always
        Else
            BarSubItemDalsie.Visibility = BarItemVisibility.Never
        End If

        If oAplikaciaData.AktualnyUzivatel?.Pristup("ExportDoExcelu") = ePristup.PovolenyPristup Then
            BarButtonItemExportExcel.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemExportExcel.Visibility = BarItemVisibility.Never
        End If

        PoInit()
        CreateTimer()
    End Sub

    ''' <summary>
    ''' Variant for XPBaseCollection. It checks ParentForm for Nothing, but it does not merge
    ''' GridFormParam criteria, and it leaves the print, find, export and Dalsie items as they are.
    ''' </summary>
    Public Overloads Sub InitAsParent(ServerCollection As XPBaseCollection, editForm As Type, lAplikaciaWin As AplikaciaWin, Optional lLenPrehlad As Boolean = False, Optional DalsiPanel As Boolean = False, Optional lparams As Object = Nothing)
        oPomocnyObjekt = lparams
        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        Uow = CType(ServerCollection.Session, UnitOfWorkSun)
        If oAplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis <> ePruhNadpis.Nezobrazovat AndAlso ZobrazitBarNadpis Then
            BarNadpis.Visible = True
            If oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu Then
                BarButtonZavriOkno.Visibility = BarItemVisibility.Always
            End If

        End If
        PredInit()
        If ParentForm IsNot Nothing Then
            If CType(ParentForm, bXtraForm).RezimFormu = eFormRezim.Vyber Then
                NastavVyberBarItems()
            End If
        End If
        If Rezim = ePanelRezim.Nedefinovany Then
            Rezim = ePanelRezim.Parent
        End If
        NastavDataSourceAStlpce(ServerCollection)
        Me.Rezim = Me.Rezim
        SetEditForm(editForm)
        jeChildpanel = DalsiPanel

        If Not NechcemNacitavatPohlady Then
            BarEditItemPohlad.Visibility = BarItemVisibility.Always
        Else
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
        End If
        If DalsiPanel Then
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
        End If
        BarButtonItemRefresh.Visibility = BarItemVisibility.Always
        If GridStatusBar = Moznosti.Zobrazit Then
            BarStatic.Visible = True
        End If
        PoInit()
        CreateTimer()

    End Sub

    ''' <summary>
    ''' A panel whose tab is hidden hides the tab and returns before anything else. It is then not
    ''' registered in the parent's ChildPanels and has no data source. A child shares its parent's
    ''' UnitOfWork. DetailMember is set before GetChildDataSource(Me) is called, which depends on
    ''' that order. No timer is created for a child panel.
    ''' </summary>
    Public Overloads Sub InitAsChildPanel(lParentPanel As uPanelGrid, lDetailMember As String, editForm As Type, lAplikaciaWin As AplikaciaWin, Optional lLenPrehlad As Boolean = False, Optional lBezBarov As Boolean = False)
        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        If Not ViditelnaZalozka Then
            SkryZalozku()
            Exit Sub
        End If
        Rezim = ePanelRezim.ChildPanel
        ParentPanel = lParentPanel
        ParentPanel.ChildPanels.Add(Me)
        DetailMember = lDetailMember
        Uow = ParentPanel.Uow
        LenPrehlad = lLenPrehlad
        BarEditItemPohlad.Visibility = BarItemVisibility.Never
        BarButtonItemRefresh.Visibility = BarItemVisibility.Never
        SetEditForm(editForm)
        PredInit()
        NastavDataSourceAStlpce(ParentPanel.Data.GetChildDataSource(Me))
        SetRowStyle()
        jeChildpanel = True
        BarEditItemPohlad.Visibility = BarItemVisibility.Never
        BezBarov = lBezBarov
        If BezBarov Then
            BarStatic.Visible = False
            BarHlavny.Visible = False
        Else
            ' A child panel shows its status bar only in InfoLic or CRM applications, even when
            ' GridStatusBar asks for it.
            If GridStatusBar = Moznosti.Zobrazit Then
                If oAplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.InfoLic Or oAplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.CRM Then
                    BarStatic.Visible = True
                Else
                    BarStatic.Visible = False
                End If
            End If
        End If
        PoInit()
    End Sub
    ''' <summary>
    ''' Runs the normal child initialization, then wraps the parent-supplied collection in an
    ''' XPCollectionSun filtered by DataSourceCriteria and binds again. The data source and columns
    ''' are therefore loaded twice. Nothing extra happens when the tab is hidden or the child source
    ''' is Nothing.
    ''' </summary>
    Public Overloads Sub InitAsChildPanelCriteria(lParentPanel As uPanelGrid, lDetailMember As String, editForm As Type, lAplikaciaWin As AplikaciaWin, Optional lLenPrehlad As Boolean = False, Optional lBezBarov As Boolean = False, Optional DataSourceCriteria As CriteriaOperator = Nothing)
        InitAsChildPanel(lParentPanel, lDetailMember, editForm, lAplikaciaWin, lLenPrehlad, lBezBarov)
        If ViditelnaZalozka Then
            Dim baseCollection As XPBaseCollection = CType(ParentPanel.Data.GetChildDataSource(Me), XPBaseCollection)
            If baseCollection IsNot Nothing Then
                Dim CollectionSun As New XPCollectionSun(baseCollection, DataSourceCriteria)
                CollectionSun.FixCriteria = DataSourceCriteria
                NastavDataSourceAStlpce(CollectionSun)
            End If
        End If
    End Sub

End Class
