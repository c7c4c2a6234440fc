' Manages a data grid panel: it copies toolbar links into the main bar, runs the column setup and
' pivot dialogs, binds and unbinds a child data source supplied by a parent panel, and merges
' filter criteria from toolbar helper items into whatever data source is bound. It also handles
' keys, builds edit forms for linked objects, and saves layout state on close. Filtering depends
' on call order: ConnectPanelDataSource stores the parent-supplied FixedFilterCriteria in
' FixCriteria before NastavCriteriaToolbarVyber ANDs the helper criteria onto it, so repeated
' refreshes never stack filters. Typing search runs ProcessCmdKey, then a deferred ZapniHladanie,
' then the timer tick, then EditValueChanged, and Escape in GridControl_KeyUp undoes it.
#Region "Imports"

Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

#End Region

Partial Public Class uPanelGrid
    Inherits bPanelData

#Region "Toolbar"


#Region "Zdielane metody a vlastnosti"
    ''' <summary>
    ''' Inserts each link of HelperBar into BarHlavny starting at position i, copying the width,
    ''' paint style and group separator. i moves forward only after an insert, so a skipped link
    ''' leaves the next one compared at the same slot. Example: main links [A,X,Y], helper [X,Z],
    ''' i=1 gives X already at 1 (skipped), then Z inserted at 1, so the result is [A,Z,X,Y].
    ''' itemLink is a class field shared with PridajPolozkuNaHlavnyBar.
    ''' </summary>
    Protected Sub PridajPolozkyNaHlavnyBar(ByVal HelperBar As Bar, Optional ByVal i As Integer = 1)
        If i < 0 Then Exit Sub
        ' The bar manager is initialized first so that BarHlavny.ItemLinks reflects the designed
        ' bars before positions are compared.
        Me.BarManagerGrid.ForceInitialize()
        For Each zdrojLink As BarItemLink In HelperBar.ItemLinks
            If Me.BarHlavny.ItemLinks.Count > i AndAlso Me.BarHlavny.ItemLinks(i).Item Is zdrojLink.Item Then
            Else
                itemLink = Me.BarHlavny.ItemLinks.Insert(i, zdrojLink.Item)
                itemLink.Width = zdrojLink.Width
                itemLink.UserPaintStyle = zdrojLink.UserPaintStyle
                itemLink.BeginGroup = zdrojLink.BeginGroup
                i = i + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Single-item variant: it copies the item's first link, so lBarLink needs at least one
    ''' existing link. For a negative i the Count &gt; i test is always true, so the negative check
    ''' is reached and the method exits; if the same item already sits at i, nothing is inserted.
    ''' </summary>
    Protected Sub PridajPolozkuNaHlavnyBar(ByVal lBarLink As BarItem, Optional ByVal i As Integer = 1)
        Me.BarManagerGrid.ForceInitialize()
        Dim zdrojLink As BarItemLink = lBarLink.Links(0)
        If Me.BarHlavny.ItemLinks.Count > i Then
            If i < 0 Then Exit Sub
            If Me.BarHlavny.ItemLinks(i).Item Is zdrojLink.Item Then Exit Sub
        End If
        itemLink = Me.BarHlavny.ItemLinks.Insert(i, zdrojLink.Item)
        itemLink.Width = zdrojLink.Width
        itemLink.UserPaintStyle = zdrojLink.UserPaintStyle
        itemLink.BeginGroup = zdrojLink.BeginGroup
    End Sub

#End Region

#End Region

#Region "Nastavenia"

#Region "Code"

    ''' <summary>
    ''' Requires the "VolbaDalsie" right at ZobrazitEditovat level, and reapplies row styles after
    ''' the dialog because the set of columns may have changed.
    ''' </summary>
    Private Sub BarButtonItemNastavenieStlpcov_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemNastavenieStlpcov.ItemClick
        If oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.ZobrazitEditovat Then
            Call Me.ZobrazNastavenia("")
            SetRowStyle()
        End If
    End Sub

    ''' <summary>
    ''' For a XPCollectionSun object type, the column definitions come from DataTypeCollection, and
    ''' the method warns and stops when that is missing. The panel layout is saved before either
    ''' dialog opens. With oStlpceHelper present, columns are reloaded whatever the dialog returns,
    ''' and the layout is marked changed only on Yes. Otherwise, the NacitanieStlpcov dialog is used
    ''' and the layout is marked changed on every exit.
    ''' </summary>
    Public Sub ZobrazNastavenia(ByVal KohoNajdi As String)
        Dim PomObjectType As Type = Me.ObjectType
        If PomObjectType.Equals(GetType(XPCollectionSun)) Then
            PomObjectType = Me.DataTypeCollection
            If PomObjectType Is Nothing Then
                Info.Vystraha(My.Resources.Nie_je_definovany_dátovy_typ_k)
                Exit Sub
            End If
        End If

        Me.ParentbXtraForm.LayNew.UlozPanel(Me)

        If Me.oStlpceHelper IsNot Nothing Then
            Me.oStlpceHelper.ZamenaStlpcov(False)
            If Me.oStlpceHelper.TypNacitavanehoObjektu IsNot Nothing Then
                Dim vysledok As DialogResult = Me.oStlpceHelper.ZobrazKBFormStlpcov(True, KohoNajdi)

                If vysledok = DialogResult.Yes Then Me.ZmenaRozlozenia(True)
                NacitajStlpce()
            Else
                Info.Vystraha("Nemam definovaný dátovy typ (PomObjectType)")
            End If
        Else
            Dim Nacitanie As New NacitanieStlpcov(Me.oAplikaciaData)
            If Nacitanie.DefinovanieStlpcovForm(PomObjectType, True, KohoNajdi, Me.oAplikaciaWin, Me.GridView, Me) = DialogResult.OK Then
                ' Ctrl is read when the dialog closes. When held, the current columns are tagged
                ' before the reload and the still-tagged ones are removed afterwards, so the
                ' reloaded set replaces the old one instead of being added to it.
                Dim BolCtrl As Boolean = System.Windows.Forms.Control.ModifierKeys.HasFlag(Keys.Control)
                If BolCtrl Then Call upracStlpce(True)
                NacitajStlpce()
                If BolCtrl Then Call upracStlpce(False)
                Call Me.ZmenFormatStlcov(True)
            End If
            Me.ZmenaRozlozenia(True)
        End If
    End Sub

    ''' <summary>
    ''' With priprava True, every current column's Tag is overwritten with "Prip". With False, every
    ''' column still carrying that tag is removed. Removal goes through a separate list because
    ''' removing from GridView.Columns while enumerating it would break the enumeration.
    ''' </summary>
    Private Sub upracStlpce(ByVal priprava As Boolean)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        If priprava = True Then
            For Each col In GridView.Columns
                col.Tag = "Prip"
            Next
        Else
            Dim pomlist As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
            For Each col In Me.GridView.Columns
                If col.Tag IsNot Nothing Then
                    If col.Tag = "Prip" Then
                        pomlist.Add(col)
                    End If
                End If
            Next
            For Each col2 In pomlist
                GridView.Columns.Remove(col2)
            Next
            pomlist.Clear()
        End If
    End Sub


#End Region

#End Region

#Region "PivotForm"

#Region "Code"


    ''' <summary>
    ''' Marks a layout change on the hosting bXtraForm, trying ParentForm first and then FindForm.
    ''' If neither is a bXtraForm, nothing happens.
    ''' </summary>
    Private Sub ZmenaRozlozenia(ByVal value As Boolean)
        Dim Parent = Me.ParentForm
        If TypeOf (Parent) Is bXtraForm Then
            DirectCast(Parent, bXtraForm).MenilRozlozenie()
        Else
            Parent = Me.FindForm
            If TypeOf (Parent) Is bXtraForm Then
                DirectCast(Parent, bXtraForm).MenilRozlozenie()
            End If
        End If
    End Sub

#End Region

#End Region

#Region "Rezimy aktivacie panela (Stand a ChildPanel)"

#Region "Code"

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        Dim NovyDataSource As Object
        ' The bind is deferred until the parent bXtraForm reports ShownDoEvents, unless
        ' StaryGridDataSourceLoad is set or a forced connect is pending. If the settings chain
        ' yields Nothing, the condition is not True and no deferral happens.
        If Not oAplikaciaData?.NastaveniaFw?.[Global]?.StaryGridDataSourceLoad AndAlso Not ForceConnectPanelDataSource Then
            If TypeOf Me.ParentForm Is bXtraForm Then
                If Not DirectCast(Me.ParentForm, bXtraForm).ShownDoEvents Then Exit Sub
            End If
        End If
        ' The force flag is one-shot and is cleared before binding.
        ForceConnectPanelDataSource = False
        NovyDataSource = PanelGrid.Data.GetChildDataSource(Me)
        Me.DataSource = NovyDataSource
        Me.GridControl.DataSource = NovyDataSource
        ' A focused row left selected from the previous source is unselected after rebinding.
        If GridView.IsRowSelected(GridView.FocusedRowHandle) Then GridView.UnselectRow(GridView.FocusedRowHandle)
        ' In child modes, the parent's server-side fixed filter becomes the base FixCriteria, and
        ' the toolbar criteria are then combined on top of it and written back.
        If TypeOf Me.DataSource Is XPServerCollectionSourceSun And (Me.Rezim = ePanelRezim.ChildPanel Or Me.Rezim = ePanelRezim.ChildEdit) Then
            FixCriteria = DirectCast(Me.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
            NastavCriteriaToolbarVyber()
        End If
        ConnectedDataSource = True
    End Sub

    ''' <summary>
    ''' For a non-collection ObjectType, the panel gets a new XPCollectionSun on the parent's Uow
    ''' and the grid is unbound. For a Nothing or collection ObjectType, only ConnectedDataSource is
    ''' reset.
    ''' </summary>
    Public Overrides Sub DisconnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        If Me.ObjectType IsNot Nothing AndAlso Not Me.ObjectType.IsSubclassOf(GetType(DevExpress.Xpo.XPBaseCollection)) Then
            Me.DataSource = New XPCollectionSun(PanelGrid.Uow, Me.ObjectType, False)
            Me.GridControl.DataSource = Nothing
        End If
        ConnectedDataSource = False
    End Sub

#End Region

#End Region

#Region "Nacítanie Pivotu"

#Region "Code"

    Private Sub BarButtonItemPivot_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemPivot.ItemClick
        If oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.ZobrazitEditovat Then
            Me.SpustiPivotForm()
        End If
    End Sub

    ''' <summary>
    ''' The pivot form receives the current data source, the filter panel text and the active
    ''' criteria. Each call replaces the PivotForm field with a new instance.
    ''' </summary>
    Public Sub SpustiPivotForm()
        PivotForm = New PivotForm(oAplikaciaWin, Me.DataSource, GridView.FilterPanelText, GridView.ActiveFilterCriteria, Me.Name, Me.ParentForm.Name, "", True, Me.StlpcePostFixPivot)
        PivotForm.Show()
    End Sub

#End Region

#End Region

#Region "Toolbar -Vyber"

    ''' <summary>
    ''' The status bar refreshes on every selection change. In VyberPreImportDokl mode, non-refresh
    ''' changes raise SelektovanieGrid with True only for additions, and an added row is unselected
    ''' again when mozemSkocitVyber refuses it.
    ''' </summary>
    Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs) Handles GridView.SelectionChanged
        ObnovStatusBar()
        If VyberPreImportDokl Then
            If e.Action <> CollectionChangeAction.Refresh Then
                RaiseEvent SelektovanieGrid(e.Action = CollectionChangeAction.Add)
                If e.Action = CollectionChangeAction.Add Then
                    If Not mozemSkocitVyber() Then Me.GridView.UnselectRow(e.ControllerRow)
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItemVyber1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick
        If Me.Rezim = ePanelRezim.VyberMulti Then
            Me.UkonciFormVyberomMulti()
        Else
            UkonciFormVyberom()
        End If
    End Sub

    ''' <summary>
    ''' Delegates saving to every toolbar helper, in list order, with the same file name.
    ''' </summary>
    Public Overridable Sub SaveControls(ByVal AkySubor As String)
        For Each Prvok As ToolbarHelper In ToolbarVyberPrvky
            Prvok.SaveControls(AkySubor)
        Next
    End Sub

    Public Overridable Sub RestoreControls(ByVal AkySubor As String)
        For Each Prvok As ToolbarHelper In ToolbarVyberPrvky
            Prvok.RestoreControls(AkySubor)
        Next
    End Sub

    ''' <summary>
    ''' Starts from FixCriteria and ANDs in each helper's CriteriaVyber and then the category
    ''' criteria. The DevExpress combine helpers drop Nothing operands. Example: FixCriteria
    ''' Nothing, with helpers giving [A]=1 and Nothing, yields just [A]=1. The result replaces the
    ''' server source's FixedFilterCriteria or the collection's Filter rather than being added to
    ''' them.
    ''' </summary>
    Public Overridable Sub NastavCriteriaToolbarVyber()
        Dim Kriteria As CriteriaOperator = FixCriteria
        For Each Prvok As ToolbarHelper In ToolbarVyberPrvky
            Kriteria = GroupOperator.Combine(GroupOperatorType.And, Kriteria, Prvok.CriteriaVyber)
        Next
        If ObjektKategorieHelper IsNot Nothing Then Kriteria = CriteriaOperator.And(Kriteria, ObjektKategorieHelper.Criteria)
        If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then
            Dim ServerSource As XPServerCollectionSourceSun = DirectCast(Me.DataSource, XPServerCollectionSourceSun)
            ServerSource.FixedFilterCriteria = Kriteria
        ElseIf TypeOf Me.DataSource Is DevExpress.Xpo.XPBaseCollection Then
            Dim Kolekcia As DevExpress.Xpo.XPBaseCollection = DirectCast(Me.DataSource, DevExpress.Xpo.XPBaseCollection)
            Kolekcia.Filter = Kriteria
        End If
        ' For a LINQ source, the where clause is set and the grid is unbound and rebound so the
        ' query runs again.
        If IsLinqDatasource Then
            QueryHelper.SetWhere(Kriteria)
            Me.GridControl.DataSource = Nothing
            Me.GridControl.DataSource = LinqIFSource
        End If
        ObnovStatusBar()
    End Sub

    ''' <summary>
    ''' An empty file name skips saving. Otherwise, the directory, the fixed filter and the
    ''' selection column state are written through PomObj.
    ''' </summary>
    Public Overridable Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Adresar = NameDir
            PomObj.Subor = AkySubor
            PomObj.FixFilterPrehlad = ActiveFixFilterPrehlad
            PomObj.SelectionColumn = BarCheckSelectionColumn.Checked
            PomObj.Uloz()
        End If
    End Sub

    ''' <summary>
    ''' Restores only when the file exists. Otherwise NameDir, the fixed filter and the check state
    ''' keep their current values.
    ''' </summary>
    Public Overridable Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                PomObj.Nacitaj()
                NameDir = PomObj.Adresar
                ActiveFixFilterPrehlad = PomObj.FixFilterPrehlad
                BarCheckSelectionColumn.Checked = PomObj.SelectionColumn
            End If
        End If
    End Sub

#End Region


#Region "Prepracované Filter Popup"

    ''' <summary>
    ''' Appends "this week", "this month" and "this year" entries to the date filter popup, each
    ''' built as a function operator on the column's field name.
    ''' </summary>
    Private Sub OnShowFilterPopupDate(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FilterPopupDateEventArgs) Handles GridView.ShowFilterPopupDate
        Dim op As FunctionOperator = New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.IsThisWeek _
        , New DevExpress.Data.Filtering.CriteriaOperator() {New DevExpress.Data.Filtering.OperandProperty(e.Column.FieldName)})
        e.List.Add(New DevExpress.XtraEditors.FilterDateElement(My.Resources.Tento_týždeň, "", op))
        op = New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.IsThisMonth _
        , New DevExpress.Data.Filtering.CriteriaOperator() {New DevExpress.Data.Filtering.OperandProperty(e.Column.FieldName)})
        e.List.Add(New DevExpress.XtraEditors.FilterDateElement(My.Resources.Tento_mesiac, "", op))
        op = New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.IsThisYear _
        , New DevExpress.Data.Filtering.CriteriaOperator() {New DevExpress.Data.Filtering.OperandProperty(e.Column.FieldName)})
        e.List.Add(New DevExpress.XtraEditors.FilterDateElement(My.Resources.Tento_rok, "", op))
    End Sub

#End Region

#Region "Events"

#Region "GridView.Load"

    Private Sub uPanelGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, because the parent form and the main MDI window are not
        ' available there.
        If Systemove.IsDesignMode Then Exit Sub
        Me.ParentbXtraForm.JeGridPanel = True
        Me.BarManagerGrid.ForceInitialize()

        If NechcemSpravuFiltrov Then BarButtonSpravaFiltrov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        AddHandler Me.ParentForm.Load, AddressOf Me.ParentFormLoad
        ' The grandparent form is cast directly to bMDIMain, so a different owner type would throw
        ' here.
        If Not IsNothing(Me.ParentForm) AndAlso Not IsNothing(Me.ParentForm.ParentForm) Then
            DirectCast(Me.ParentForm.ParentForm, bMDIMain).SetBarVisibility(BarButtonItemPrehladDatSnap, BarButtonItemDash, False)
            DirectCast(Me.ParentForm.ParentForm, bMDIMain).SetApplyUserPremissions(BarButtonItemVlastnik, barButtonItemCriteriaSetting)
        End If

        Me.GridView.OptionsScrollAnnotations.ShowFocusedRow = DevExpress.Utils.DefaultBoolean.True
        Me.GridView.OptionsScrollAnnotations.ShowSelectedRows = DevExpress.Utils.DefaultBoolean.True
        If Not IsNothing(Me.ParentForm) Then
            ' The form's icon is built from the image registered under the parent form's type
            ' name, and only when such an image exists.
            Dim theImage As Image = bMDIMain.Okno.GetFormImageByFormName(Me.ParentForm.GetType.Name)
            If Not IsNothing(theImage) Then
                Dim ico As Icon = Icon.FromHandle(DirectCast(theImage, Bitmap).GetHicon)
                Me.ParentForm.Icon = ico
            End If
        End If

    End Sub
#End Region

#Region "GridView.RepositoryItem "
    ''' <summary>
    ''' Records field names in _dictionaryOfEditableColumns under the panel's runtime type name.
    ''' Names with no matching column are ignored, and names already recorded are not added twice.
    ''' The first name for a type creates its list.
    ''' </summary>
    Sub SetColumnsEditable(ByVal ColumnsList As List(Of String))
        For Each ColumnName As String In ColumnsList
            Dim oneColumn As GridColumn = GridView.Columns.ColumnByFieldName(ColumnName)
            If Not IsNothing(oneColumn) Then
                If _dictionaryOfEditableColumns.ContainsKey(Me.GetType.ToString) Then
                    If _dictionaryOfEditableColumns(Me.GetType.ToString).Contains(ColumnName) Then
                        Continue For
                    Else
                        _dictionaryOfEditableColumns(Me.GetType.ToString).Add(ColumnName)
                    End If
                Else
                    Dim pomList As New List(Of String)
                    pomList.Add(ColumnName)
                    _dictionaryOfEditableColumns.Add(Me.GetType.ToString, pomList)
                End If
            End If
        Next
    End Sub
#End Region

#Region "Grid - ruzny vzhlad/otvorene dark mode"
    ''' <summary>
    ''' Decimal columns show blank text for zero and for any value that is not a Decimal, such as
    ''' Nothing. Example: 0 shows "" while 12.5 keeps its normal text.
    ''' </summary>
    Private Sub GridView_CustomColumnDisplayText(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        If e.Column.ColumnType Is GetType(Decimal) Then
            Dim meh As Object = e.Value
            If TypeOf (meh) Is Decimal Then
                If meh = 0 Then e.DisplayText = ""
            Else
                e.DisplayText = ""
            End If
        End If
    End Sub

    Private Sub GridView_CustomDrawFooter(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawFooter
    End Sub

    ''' <summary>
    ''' The condition is kept in FormatConditionsList, and OdstranDuplicity is called against the
    ''' view's conditions before the new one is added.
    ''' </summary>
    Public Sub AddFormatCondition(ByVal styleCondition As bStyleFormatConditionStatic)
        FormatConditionsList.Add(styleCondition)
        ExtensionsStyleFormatConditionCollection.OdstranDuplicity(GridView.FormatConditions, styleCondition)
        GridView.FormatConditions.Add(styleCondition)
    End Sub

    ''' <summary>
    ''' Builds a high-priority, whole-row expression condition that sets the background colour,
    ''' registers it, and returns it. criteria must not be Nothing because its ToString is used as
    ''' the expression.
    ''' </summary>
    Protected Function AddStyleConditionExpression(ByVal criteria As CriteriaOperator, ByVal BackColor As Color) As bStyleFormatConditionStatic
        Dim Podmienka As New bStyleFormatConditionStatic
        Podmienka.Appearance.Options.HighPriority = True
        Podmienka.Expression = criteria.ToString
        Podmienka.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        Podmienka.Appearance.BackColor = BackColor
        Podmienka.Appearance.Options.UseBackColor = True
        Podmienka.ApplyToRow = True
        AddFormatCondition(Podmienka)
        Return Podmienka
    End Function

#End Region

#Region "Export do excelu"
    Private Sub BarButtonItemExportExcel_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemExportExcel.ItemClick
        ' Export requires the "ExportDoExcelu" right and passes eAkeZaznamyGridu.Ziadne.
        If oAplikaciaData.AktualnyUzivatel.Pristup("ExportDoExcelu") = ePristup.ZobrazitEditovat Then
            Me.ExportDoExcelu(eAkeZaznamyGridu.Ziadne)
        End If
    End Sub
#End Region

#Region "GridView_KeyUp"

    Private Sub GridControl_KeyUp(sender As Object, e As KeyEventArgs) Handles GridView.KeyUp
        ' Delete removes data only when editing is allowed and the panel is not in browse mode.
        If e.KeyData = Keys.Delete And (Not Me.ZakazEdit AndAlso Not jePrezeraciMod) Then Me.Vymaz()
        ' Escape while the search editor is shown undoes ZapniHladanie and the timer tick. It
        ' stops incremental search, reduces the selection to the focused row, clears and hides the
        ' editor, and turns incremental search off.
        If e.KeyData = Keys.Escape AndAlso BarEditItemHladanie.Visibility = BarItemVisibility.Always Then
            GridView.StopIncrementalSearch()
            GridView.ClearSelection()
            GridView.SelectRow(GridView.FocusedRowHandle)
            BarEditItemHladanie.EditValue = ""
            GridView.OptionsBehavior.AllowIncrementalSearch = False
            BarEditItemHladanie.Visibility = BarItemVisibility.Never
        End If
    End Sub

#Region "Spracovanie kláves nad celým panelom"
    'pri PREDE STLACENI TLACITKA, PRED KONTROLOU ZROBENOU NA FORME A PRED TYM AKO TO SPRACUJE CONTROL

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' When the find panel editor has focus or the grid view does not, keys go straight to the
        ' base class. Only the close-on-Escape flag is set: False for Escape in a selection mode,
        ' True for any other key.
        Dim hladanieEdit As DevExpress.XtraEditors.MRUEdit = TryCast(Me.GridControl.Controls.Find("teFind", True).FirstOrDefault, DevExpress.XtraEditors.MRUEdit)
        If hladanieEdit?.EditorContainsFocus OrElse Not GridView.IsFocusedView Then
            If keyData = Keys.Escape AndAlso (Me.Rezim = ePanelRezim.Vyber Or Me.Rezim = ePanelRezim.VyberMulti) Then
                If Not Me.ParentbXtraForm Is Nothing Then
                    Me.ParentbXtraForm.PovolenyCloseNaEscapePriVybere = False
                End If
            Else
                If Not Me.ParentbXtraForm Is Nothing Then
                    Me.ParentbXtraForm.PovolenyCloseNaEscapePriVybere = True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Select Case keyData
            Case Keys.Back
                ' Backspace on a data row of a read-only column that is not Date or Boolean, with
                ' the search editor hidden, opens typing search. BeginInvoke runs ZapniHladanie
                ' after the current key message is finished.
                If Me.BarEditItemHladanie.Visibility = BarItemVisibility.Never And GridView.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                    If GridView.FocusedColumn.ColumnType <> GetType(Date) And GridView.FocusedColumn.ColumnType <> GetType(Boolean) And Not GridView.FocusedColumn.OptionsColumn.AllowEdit Then
                        Me.BeginInvoke(New InvokeDelegateHladanie(AddressOf ZapniHladanie))
                        msg = New Message
                        Return False  'Zrušíme spracovanie backspace a v timeri nastavíme vyhľadávanie.
                    End If
                End If
            Case Keys.Escape
                ' In selection modes, Escape on the auto filter row sets the close-on-Escape flag
                ' to False, and on any other row to True.
                If Me.Rezim = ePanelRezim.Vyber OrElse Me.Rezim = ePanelRezim.VyberMulti Then
                    If GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                        If Not Me.ParentbXtraForm Is Nothing Then
                            Me.ParentbXtraForm.PovolenyCloseNaEscapePriVybere = False
                        End If
                    Else
                        If Not Me.ParentbXtraForm Is Nothing Then
                            Me.ParentbXtraForm.PovolenyCloseNaEscapePriVybere = True
                        End If
                    End If
                End If

        End Select
        'kvoli tomu, CRITERIA builderu, aby sa tam zo shortcut keys dostalo escape a zrusilo sa
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#End Region

#Region "Hladanie"
    ''' <summary>
    ''' One-shot: the timer stops first. It captions the editor with the focused column, focuses it
    ''' and enables incremental search. The search itself starts from EditValueChanged.
    ''' </summary>
    Private Sub timerHladanie_Tick(sender As Object, e As EventArgs) Handles timerHladanie.Tick
        timerHladanie.Stop()
        Me.BarEditItemHladanie.Caption = String.Format(My.Resources.Hľadať_v_0, GridView.FocusedColumn.Caption)
        Me.BarEditItemHladanie.Links.Item(0).Focus()
        BarEditItemHladanie.EditValue = ""
        GridView.OptionsBehavior.AllowIncrementalSearch = True
    End Sub
    ''' <summary>
    ''' Shows the search editor, creates the timer on first use, and starts it with a 50 ms
    ''' interval, so focusing happens after the bar item has become visible.
    ''' </summary>
    Private Sub ZapniHladanie()
        BarEditItemHladanie.Visibility = BarItemVisibility.Always
        If timerHladanie Is Nothing Then timerHladanie = New bTimer
        timerHladanie.Interval = 50
        timerHladanie.Start()
    End Sub

    Private Sub RepositoryItemTextEditHladanie_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemTextEditHladanie.EditValueChanged
        ' Each change restarts incremental search with the whole current text. A Nothing EditValue
        ' passes Nothing.
        Me.GridView.StartIncrementalSearch(sender.EditValue?.ToString())
    End Sub
    ''' <summary>
    ''' Handles KeyDown. Enter (key code 13) is suppressed and sent on as an Escape keystroke.
    ''' Ctrl+Down (40) and Ctrl+Up (38) move focus to the grid and send the same combination to it.
    ''' </summary>
    Private Sub RepositoryItemTextEditHladanie_KeyUp(sender As Object, e As KeyEventArgs) Handles RepositoryItemTextEditHladanie.KeyDown

        If e.KeyValue = 13 Then
            e.Handled = True
            SendKeys.Send("{ESC}")
        End If

        If e.Control And e.KeyValue = 40 Then
            Me.GridControl.Focus()
            SendKeys.Send("^{DOWN}")
        End If

        If e.Control And e.KeyValue = 38 Then
            Me.GridControl.Focus()
            SendKeys.Send("^{UP}")
        End If
    End Sub
#End Region

#Region "ROZLOZENIE STLPCOV"

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyberStlpcov.ItemClick
        ' The column chooser opens only with the "VolbaDalsie" right at ZobrazitEditovat level.
        If oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.ZobrazitEditovat Then Me.GridView.ColumnsCustomization()
    End Sub

#End Region

#Region "Parent"
    ''' <summary>
    ''' The parent form is converted implicitly to bXtraForm: Nothing stays Nothing, and a parent of
    ''' another form type raises a cast error.
    ''' </summary>
    Public ReadOnly Property ParentbXtraForm As bXtraForm
        Get
            Return Me.ParentForm
        End Get
    End Property

    Public ReadOnly Property lparenform As Form
        Get
            Return Me.ParentForm
        End Get
    End Property

    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return BarManagerGrid
        End Get
    End Property

#End Region

#Region "BarColorController"
#End Region

#Region "Close Save method"

    ''' <summary>
    ''' For a non-child panel in Vyber mode, the first sorted column is written, so at least one
    ''' column must be sorted. Image helpers are then stopped and disposed, and the layout is saved
    ''' to its current XML file and selected value. With Prepinac True, neukladaj is set only after
    ''' that save.
    ''' </summary>
    Sub CloseAndSave(Optional ByVal Prepinac As Boolean = False)
        If Not Me.jeChildpanel Then
            If Me.Rezim = ePanelRezim.Vyber Then SpolFun.WriteStlpceSort(Me.GridView.SortedColumns.Item(0), oAplikaciaData, GlobalData.GetCollectionObjectType(Me.DataSource))
        End If

        If Me.oFwObrazkovyHelper IsNot Nothing Then
            Me.oFwObrazkovyHelper.PanelObrazkov.Koniec()
            Me.oFwObrazkovyHelper.PanelObrazkov.DispoeViewObrazky()
        End If

        If Not Me.SpravcaRozlozeni Is Nothing Then
            Me.SpravcaRozlozeni.SaveToXml(Me.SpravcaRozlozeni.AktualnyXmlSubor, False)
            Me.SpravcaRozlozeni.SavetoVybranuHodnotu()
            If Prepinac Then
                Me.SpravcaRozlozeni.neukladaj = True
            End If
        End If
    End Sub

#End Region

#Region "Edit z linku"

    ''' <summary>
    ''' Returns Nothing when pessimistic locking is on and the object cannot be locked. If the
    ''' linked object has the panel's own type, SetEdpOprava fills the parameters. Otherwise, Commit
    ''' is False only in ChildEdit mode. The form type comes from DajTypOknaPreLink, then
    ''' SpolFun.GetEditForm; a TypEditForm set by event handlers overrides both, and frmEditCiselnik
    ''' is the final fallback. The form is created with Parametre as its only constructor argument
    ''' and returned unshown.
    ''' </summary>
    Public Function OtvorEditFormZLinku(ByVal linkobject As XPObjectObneDor) As _frmEditDetail
        Dim Parametre As New EditDetailParametre
        Parametre.EditMod = EditMod.Oprava
        Parametre.EditObject = linkobject
        Parametre.TypLayout = TypLayout
        If linkobject.GetType Is Me.ObjectType Then
            SetEdpOprava(Parametre, linkobject)
        Else
            If Me.Rezim = ePanelRezim.ChildEdit Then
                Parametre.Commit = False
            Else
                Parametre.Commit = True
            End If
            Parametre.AplikaciaWin = oAplikaciaWin
            Parametre.PanelGrid = Me
            Parametre.PomocnyObjekt = oPomocnyObjekt
        End If
        Parametre.Rok = linkobject.oAplikaciaData.ROT.AppRok.Rok
        If Uow.PesimistickeZamykanie Then
            If Not ZamokWin.Zamkni(linkobject, oAplikaciaData) Then Return Nothing
        End If
        Dim EditForm As _frmEditDetail
        Dim TypOkna As Type = DajTypOknaPreLink(Parametre.EditObject)
        If TypOkna Is Nothing Then TypOkna = SpolFun.GetEditForm(Uow, linkobject.GetType)
        Dim Argumenty As Object()
        RaiseEvent PredEditFormCreateZLinku(Parametre)
        If Parametre.TypEditForm IsNot Nothing Then TypOkna = Parametre.TypEditForm
        Argumenty = New Object() {Parametre}
        If TypOkna Is Nothing Then TypOkna = GetType(frmEditCiselnik)
        EditForm = CType(Activator.CreateInstance(TypOkna, Argumenty), _frmEditDetail)
        Return EditForm
    End Function

    ''' <summary>
    ''' Returning Nothing makes OtvorEditFormZLinku fall back to SpolFun.GetEditForm. Subclasses
    ''' override this to choose a form per object.
    ''' </summary>
    Public Overridable Function DajTypOknaPreLink(ByVal xobjekt As XPObjectObneDor) As Type
        Return Nothing
    End Function

#End Region

#Region "Toolbar"


#End Region

#End Region

End Class
