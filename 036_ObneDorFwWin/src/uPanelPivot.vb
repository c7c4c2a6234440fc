' Hosts a DevExpress pivot grid (BPivotGrid) and a chart bound to it (ChartControl1), fed either
' by a DataTable (the BI mode) or by an XPO or LINQ collection held in XpoDataSource. A caller
' sets XpoDataSource, Filter and the application objects, then calls SetDataSource to bind and
' configure fields and uPanelPivotInit to build the caption, the layout manager and the chart.
' Field sets come from StlpceHelper or NacitanieStlpcov; NacitajStlpce then rebinds the grid to an
' XPView holding only the pivot columns. Layouts are saved through SpravcaRozlozeniPivot when the
' parent form closes and when the control is disposed, and default field layouts go to
' DC_PG_<type>[_postfix].xml files. Context menu items carry StruMenuPom or CoRobField tags that
' RevidujStlpceGV and MenuItemClick dispatch on.
Imports DevExpress.Printing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Customization
Imports DevExpress.XtraPivotGrid.Selection
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.Data.PivotGrid
Imports DevExpress.Xpo.Metadata

Public Class uPanelPivot
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPanelRozlozenia, IPanelStlpce


    ''' <summary>
    ''' Copied into SpravcaRozlozeni by uPanelPivotInit, so it must be set before that call; when
    ''' True the manager's TypDefaultCesty is switched to ZoznamNastaveniBIPivot.
    ''' </summary>
    Public RobimVlastny As Boolean = False
    Public Property DataTypeCollection As Type = Nothing Implements IPanelStlpce.DataTypeCollection
    Public Property Oid As String = "" Implements IPanelStlpce.Oid
    ''' <summary>
    ''' When non-empty it replaces the generated caption; if there is no data source it is shown
    ''' after the Analýza_dát resource text.
    ''' </summary>
    Public NapdisAnalyzy As String
    ''' <summary>
    ''' ZmenFormatStlcov applies column formats only when this differs from
    ''' SpolocneAppData.GridColumnVersion (or when forced) and then stores the current version here.
    ''' </summary>
    Public GridColumnVersion As String = "" ' verzia stlpcov vo view ktore sme aktualizovali
    Public VypnutGraf As Boolean = False
    ''' <summary>
    ''' Set by every GridLayout event and reset to False at the end of uPanelPivotInit, so layout
    ''' changes made during setup are not counted.
    ''' </summary>
    Public IsModified As Boolean
    ''' <summary>
    ''' Carries the chart type index and the four chart checkbox states between SaveControls and
    ''' RestoreControls.
    ''' </summary>
    Dim PomObj As New OdkladaciObjektPivot
    Private _layoutNacitany As Boolean
    ''' <summary>
    ''' Middle column of the printed page header; printing overwrites it with the current definition
    ''' file name whenever SpravcaRozlozeni has one.
    ''' </summary>
    Public HeaderMiddleColumn As String = My.Resources.Prehľad_dát
    Public RestoreLayout As Boolean = True
    Public Property PomObjectType As Type Implements IPanelStlpce.PomObjectType 'typ pod ktoreho je viazany xml subor s rozlozenim
    ''' <summary>
    ''' Declared WithEvents so that assigning it in uPanelPivotInit hooks FormClosing to
    ''' CloseAndSave.
    ''' </summary>
    Dim WithEvents oParentForm As bXtraForm
    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku
    Public Property oAplikaciaData As AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin

    ''' <summary>
    ''' Its runtime type selects the mode: a DataTable makes BI True, an XPServerCollectionSource is
    ''' replaced by an XPCollectionSun in SetDataSource, and a LINQ server-mode source gets a fixed
    ''' caption and RetrieveFields.
    ''' </summary>
    Public XpoDataSource As Object
    ''' <summary>
    ''' ANDed with the fixed criteria of a server collection source when SetDataSource converts it
    ''' into an XPCollectionSun.
    ''' </summary>
    Public Filter As DevExpress.Data.Filtering.CriteriaOperator
    Public SpravcaRozlozeni As SpravcaRozlozeniPivot
    ''' <summary>
    ''' Set in uPanelPivotInit and printed as the left header column.
    ''' </summary>
    Dim FormCaption As String
    Public Property MaSumary As Boolean = False Implements IPanelStlpce.MaSumary
    Public Property IsLinqDatasource As Boolean = False Implements IPanelStlpce.IsLinqDatasource
    ''' <summary>
    ''' Consumed once by doplnFormatStlpcov, which clears it and sets it to Nothing.
    ''' </summary>
    Public Property FormatColumnsDict As Dictionary(Of String, String) Implements IPanelStlpce.FormatColumnsDict
    Public Property ChangeColumnsDict As Dictionary(Of String, ChangeSunColumn) Implements IPanelStlpce.ChangeColumnsDict
    Public XmlNastavenieFileName As String = ""

    Public GrwXmlSubor As String
    Public GrwXmlNastaveniaSubor As String
    ''' <summary>
    ''' Column definitions for BI mode; UpravBiStlpce matches their StlpecSQL against DataTable
    ''' column captions, so it must be filled before that call.
    ''' </summary>
    Public BiStlpce As DevExpress.Xpo.XPCollection(Of ObneDor.Fw.Data.tStlpec)

    ''' <summary>
    ''' Created on demand in SetDataSource; while it is Nothing the column dialogs fall back to
    ''' NacitanieStlpcov and the admin-only menu item is not offered.
    ''' </summary>
    Private lStlpceHelper As StlpceHelper

    ''' <summary>
    ''' Shown in BarStaticText when non-empty and printed both in the header and in the footer.
    ''' </summary>
    Friend FilterString As String

    ''' <summary>
    ''' Appended after an underscore to default layout file names, e.g. type Item with postfix A
    ''' gives DC_PG_Item_A.xml; empty means no suffix.
    ''' </summary>
    Dim _dC_Postfix As String = ""

    Public Property DC_Postfix As String
        Get
            Return _dC_Postfix
        End Get
        Set(value As String)
            _dC_Postfix = value
        End Set
    End Property

    Private _StlpcePostFix As String

    Public Property StlpcePostFix As String Implements IPanelStlpce.StlpcePostFix
        Get
            Return _StlpcePostFix
        End Get
        Set(value As String)
            _StlpcePostFix = value
        End Set
    End Property

    ''' <summary>
    ''' Re-evaluated on each read, so replacing XpoDataSource with a non-DataTable immediately
    ''' leaves BI mode.
    ''' </summary>
    Public ReadOnly Property BI As Boolean
        Get
            Return TypeOf XpoDataSource Is DataTable
        End Get
    End Property

    Public ReadOnly Property lpanelName As String
        Get
            Return Me.Name
        End Get
    End Property

    Public Property LayoutNacitany As Boolean
        Get
            Return _layoutNacitany
        End Get
        Set(value As Boolean)
            _layoutNacitany = value
        End Set
    End Property

    ''' <summary>
    ''' Binds BPivotGrid in one of two ways: BI mode binds the DataTable and lets the grid create a
    ''' field per column, while the XPO path lets the helper configure fields first and then binds
    ''' the collection, converting a server source on the way.
    ''' </summary>
    Public Sub SetDataSource()

        Dim PocetPasov As Integer = 1

        If BI Then
            BiStlpce = BiStlpce
            Dim lDataSource As DataTable = CType(XpoDataSource, DataTable)
            BPivotGrid.DataSource = lDataSource
            BPivotGrid.RetrieveFields() 'zoberie vsetky polia
            ' The helper is created only once per panel; later calls reuse it even if
            ' XpoDataSource has changed.
            If lStlpceHelper Is Nothing Then
                lStlpceHelper = New StlpceHelper(BPivotGrid, XpoDataSource, oAplikaciaWin, Me)
            End If
        Else
            If lStlpceHelper Is Nothing Then
                lStlpceHelper = New StlpceHelper(BPivotGrid, XpoDataSource, oAplikaciaWin, Me)
            End If
            ' Fields are configured before the data source is attached so the grid binds to the
            ' prepared field set.
            lStlpceHelper.SetPivotTableColumns()
            Dim KontrolaVelkosti As Boolean = True

            ' A server-mode source is replaced by an XPCollectionSun on the same session, object
            ' type and fixed criteria, with Filter ANDed into its FilterCriteria; XpoDataSource
            ' itself is overwritten, so later reads see the collection, not the server source.
            If TypeOf XpoDataSource Is XPServerCollectionSource Then
                Dim lDataSource As XPServerCollectionSource = CType(XpoDataSource, XPServerCollectionSource)
                Dim XpoColResult As New XPCollectionSun(lDataSource.Session, lDataSource.ObjectType, lDataSource.FixedFilterCriteria)
                XpoColResult.FilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(XpoColResult.FilterCriteria, Filter)
                XpoDataSource = XpoColResult
            End If
            BPivotGrid.DataSource = XpoDataSource
        End If

    End Sub

    ''' <summary>
    ''' Created lazily from oAplikaciaData on first read and then reused by every
    ''' SetXpViewDataSource call, so oAplikaciaData must be set before it is first used.
    ''' </summary>
    Public ReadOnly Property UnitofworkSun As UnitOfWorkSun
        Get
            If _unitofwork Is Nothing Then
                _unitofwork = New UnitOfWorkSun(oAplikaciaData)
            End If
            Return _unitofwork
        End Get
    End Property
    Private _unitofwork As UnitOfWorkSun
    ''' <summary>
    ''' Keeps the last fixed criteria taken from a server source; when the grid is not bound to one,
    ''' the previous value (Nothing at first) is used again.
    ''' </summary>
    Private CriteriaXPview As CriteriaOperator
    Private XpviewDataSource As XPView

    ''' <summary>
    ''' Rebinds the grid to an XPView that holds only the columns flagged PivotTable, built by
    ''' SqlSelectHelper for the helper's object type and CriteriaXPview. Does nothing in BI mode and
    ''' needs lStlpceHelper to exist otherwise.
    ''' </summary>
    Private Sub SetXpViewDataSource()

        If BI Then Exit Sub

        Dim lValue As IEnumerable(Of tStlpec) = lStlpceHelper.ZoznamStlpcov.Stlpce.Where(Function(x) x.PivotTable)

        Dim lSelectHelper As New SqlSelectHelper(oAplikaciaData)
        lSelectHelper.Uow = UnitofworkSun
        If TypeOf BPivotGrid.DataSource Is XPServerCollectionSource Then
            CriteriaXPview = CType(BPivotGrid.DataSource, XPServerCollectionSource).FixedFilterCriteria
        End If

        XpviewDataSource = lSelectHelper.GetXpView(lStlpceHelper.TypNacitavanehoObjektu, lValue, CriteriaXPview, False)

        ' The column list is cast to XPObjectObneDor to reach its unit of work, and pending
        ' changes to the column definitions are committed before the grid rebinds.
        Dim lz As XPObjectObneDor = CType(lStlpceHelper.ZoznamStlpcov, XPObjectObneDor)
        lz.Uow.CommitChanges()

        ' Binding is asynchronous and replaces the grid's DataSource with the XPView, so
        ' afterwards RefreshPivot matches neither reload branch and only calls RefreshData.
        BPivotGrid.SetDataSourceAsync(XpviewDataSource)

    End Sub

    ''' <summary>
    ''' Finishes setup after SetDataSource: sets the form caption, creates the layout manager, hides
    ''' toolbar items that need a data source, prepares the grid and chart, and wires the parent
    ''' form. ParentForm must already exist because its Text is set here.
    ''' </summary>
    Public Sub uPanelPivotInit()
        If XpoDataSource IsNot Nothing Then
            Dim Value As String
            ' Caption suffix by source: a LINQ server source gets the Neidentifikovaný resource, a
            ' DataTable gets nothing and hides the column settings button, and any other source
            ' must implement IXpoCollectionSun so its table name can be looked up.
            If TypeOf (XpoDataSource) Is DevExpress.Data.Linq.LinqServerModeSource Then
                Value = My.Resources.Neidentifikovaný
            ElseIf TypeOf (XpoDataSource) Is DataTable Then
                BarButtonItemNastavenieStlpcov.Visibility = BarItemVisibility.Never
                Value = ""
            Else
                Value = oAplikaciaData.NazovTabulky(CType(XpoDataSource, IXpoCollectionSun).iSession, CType(XpoDataSource, IXpoCollectionSun).iObjectClassInfo.ClassType, eTypSlova.Zakladny)
            End If
            ' With NapdisAnalyzy empty and a DataTable source, the caption is just the
            ' Analýza_dát_tabuľky resource text with an empty suffix.
            If String.IsNullOrEmpty(NapdisAnalyzy) Then
                FormCaption = My.Resources.Analýza_dát_tabuľky & Value
            Else
                FormCaption = NapdisAnalyzy
            End If
            Me.ParentForm.Text = FormCaption
        Else
            ' With no data source, the form keeps its existing caption unless NapdisAnalyzy
            ' supplies one.
            If String.IsNullOrEmpty(NapdisAnalyzy) Then
                FormCaption = Me.ParentForm.Text
            Else
                FormCaption = My.Resources.Analýza_dát & NapdisAnalyzy
            End If
        End If

        ' The manager receives this panel; in BI mode it uses its special default name.
        SpravcaRozlozeni = New SpravcaRozlozeniPivot(Me)
        SpravcaRozlozeni.RobimVlastny = RobimVlastny
        If BI Then SpravcaRozlozeni.SpecialnyDefaultNazov = True
        If SpravcaRozlozeni.RobimVlastny Then SpravcaRozlozeni.TypDefaultCesty = Base.Cesty.eTypDefault.ZoznamNastaveniBIPivot

        If XpoDataSource Is Nothing Then
            BarEditItemRozlozenie.Visibility = BarItemVisibility.Never
            BarButtonItemNastavenieStlpcov.Visibility = BarItemVisibility.Never
        End If

        Info.Cakaj(True, My.Resources.Nastavujem_polia)
        ' Tags are cleared so the later "BI" and "Prip" markers start from a clean set of fields.
        ClearTags()

        SetPivot()
        ' NastavGraf fills the chart type list and selects Bar, which also applies the first chart
        ' view through SelectedIndexChanged.
        NastavGraf()

        oParentForm = ParentForm
        ' Only LINQ server-mode sources get their fields created here; the other modes got them in
        ' SetDataSource.
        If TypeOf XpoDataSource Is Data.LinqServerModeSourceSun Then
            BPivotGrid.RetrieveFields()
        ElseIf BI Then
        Else
        End If

        ' The manager fills the layout lookup editor and is handed to the parent form as its
        ' helper manager.
        If SpravcaRozlozeni IsNot Nothing Then
            SpravcaRozlozeni.NastavLookUpRozlozeni(RepositoryLookUpEditRozlozenia, BarEditItemRozlozenie)
            oParentForm.PomocnySpravcaRozlozeni = SpravcaRozlozeni
        End If
        ShowFilterString(FilterString)
        IsModified = False

        If BI Then
            BPivotGrid.SortFilterArea()
        End If

        ' Paired with the Info.Cakaj(True, ...) call earlier in this method.
        Info.Cakaj(False, "Pracujem")
    End Sub


    Public Sub ZapniParam()
        If BI Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Reconciles the grid's fields with the DataTable columns in BI mode: missing fields are added
    ''' to the filter area, captions and numeric formats come from BiStlpce, every matched field is
    ''' tagged "BI", and then every field without that tag is removed.
    ''' </summary>
    Public Sub UpravBiStlpce()
        If Not BI Then Exit Sub
        Dim ldt As DataTable = CType(XpoDataSource, DataTable)

        For Each col As DataColumn In ldt.Columns
            ' Fields are looked up by the column caption, so a caption differing from any existing
            ' field name creates a new field.
            Dim lnazovCol As PivotGridField = BPivotGrid.Fields(col.Caption)

            If lnazovCol Is Nothing Then
                lnazovCol = New PivotGridField(col.Caption, PivotArea.FilterArea)
                BPivotGrid.Fields.Add(lnazovCol)

                ' A newly added field stays visible only when its DataType is Decimal or Integer.
                If Not (lnazovCol.DataType Is GetType(Decimal) Or lnazovCol.DataType Is GetType(Integer)) Then
                    lnazovCol.Visible = False
                End If
            End If
            Dim Stlpec As tStlpec = BiStlpce.FirstOrDefault(Function(x) x.StlpecSQL = col.Caption)
            If Not (Stlpec Is Nothing) Then
                lnazovCol.Caption = Stlpec.Nazov

                ' Only definitions whose TypPola is exactly "System.Decimal" get the numeric
                ' format from FormatPola.
                If Stlpec.TypPola = "System.Decimal" Then
                    lnazovCol.CellFormat.FormatType = FormatType.Numeric
                    lnazovCol.CellFormat.FormatString = Stlpec.FormatPola
                End If

            End If
            lnazovCol.Tag = "BI"
        Next


        ' Fields to drop are collected first because removing from Fields while enumerating it
        ' would break the enumeration; keys are field names, so two untagged fields sharing a
        ' FieldName make Add throw.
        Dim ltoRemove As New Dictionary(Of String, PivotGridField)
        For Each nazovCol As PivotGridField In BPivotGrid.Fields
            If nazovCol.Tag <> "BI" Then ltoRemove.Add(nazovCol.FieldName, nazovCol)
        Next
        For Each nazovCol As KeyValuePair(Of String, PivotGridField) In ltoRemove
            BPivotGrid.Fields.Remove(nazovCol.Value)
        Next

    End Sub
    ''' <summary>
    ''' An empty or Nothing filter leaves BarStaticText exactly as it was.
    ''' </summary>
    Private Sub ShowFilterString(FilterString As String)
        If Not String.IsNullOrEmpty(FilterString) Then
            BarStaticText.Visibility = BarItemVisibility.Always
            BarStaticText.Caption = FilterString
        End If
    End Sub
    ''' <summary>
    ''' Empty in this class; being Overridable, a derived panel can supply the behaviour.
    ''' </summary>
    Public Overridable Sub ZobrazPopupOknomRozhodni(ByRef shouldReturn As Boolean, ByVal lColumnFieldName As String, ByVal lPointToScreen As Point, lViewGetRow As Object)
        'Do Nothing
    End Sub

    ''' <summary>
    ''' Copies the chart's current pivot options into the checkboxes; setting Checked raises each
    ''' CheckedChanged handler, which writes the same value back.
    ''' </summary>
    Private Sub NastavPrvkyPoLoade()
        BCheckEditOnlySelection.Checked = ChartControl1.PivotGridDataSourceOptions.SelectionOnly
        BCheckEditRowGT.Checked = ChartControl1.PivotGridDataSourceOptions.RetrieveRowGrandTotals
        BCheckEditColumnGT.Checked = ChartControl1.PivotGridDataSourceOptions.RetrieveColumnGrandTotals
        ' This checkbox is the inverse of RetrieveDataByColumns, matching its CheckedChanged
        ' handler.
        BCheckEditDataByColumns.Checked = Not ChartControl1.PivotGridDataSourceOptions.RetrieveDataByColumns
    End Sub

    ''' <summary>
    ''' Clears the chart series, binds the chart to the pivot grid so series are generated from it,
    ''' and fills the chart type combo with every ViewType not in the excluded list.
    ''' </summary>
    Private Sub NastavGraf()
        ChartControl1.Series.Clear()
        ChartControl1.DataSource = BPivotGrid

        Dim unsupportedViewTypes() As ViewType = New ViewType() {ViewType.PolarArea, ViewType.PolarLine, ViewType.SideBySideGantt, ViewType.Bubble, ViewType.SideBySideRangeBar, ViewType.RangeBar, ViewType.Gantt, ViewType.PolarPoint, ViewType.Stock, ViewType.CandleStick, ViewType.SideBySideFullStackedBar, ViewType.SideBySideFullStackedBar3D, ViewType.SideBySideStackedBar, ViewType.SideBySideStackedBar3D}

        'filling the list of supported view types
        For Each lViewType As ViewType In System.Enum.GetValues(GetType(ViewType))
            If Array.IndexOf(unsupportedViewTypes, lViewType) >= 0 Then
            Else
                ' Items are appended without clearing the list first, so each call adds another
                ' full set of chart types.
                comboChartType.Properties.Items.Add(lViewType)
            End If
        Next lViewType
        comboChartType.SelectedItem = ViewType.Bar

        NastavPrvkyPoLoade()
    End Sub

    ''' <summary>
    ''' Odstráni z Pivota všetky polia, ktoré nemajú Tag
    ''' </summary>
    Private Sub ClearRemovedFields()
        ' Runs from the last index down so removing a field does not shift the ones still to be
        ' checked.
        For i = BPivotGrid.Fields.Count - 1 To 0 Step -1
            If BPivotGrid.Fields(i).Tag Is Nothing Then
                BPivotGrid.Fields.Remove(BPivotGrid.Fields(i))
            End If
        Next
    End Sub
    Private Sub SetPivot()
        BPivotGrid.Appearance.GrandTotalCell.BackColor = Color.WhiteSmoke

    End Sub

    ''' <summary>
    ''' Stores the chart type as the combo's SelectedIndex, so a restore only matches if the combo
    ''' holds the same list in the same order; an empty AkySubor saves nothing.
    ''' </summary>
    Public Sub SaveControls(ByVal AkySubor As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.TypGraf = comboChartType.SelectedIndex
            PomObj.Check1 = Me.BCheckEditOnlySelection.Checked
            PomObj.Check2 = Me.BCheckEditRowGT.Checked
            PomObj.Check3 = Me.BCheckEditColumnGT.Checked
            PomObj.Check4 = Me.BCheckEditDataByColumns.Checked
            PomObj.Subor = SpravcaRozlozeni.GetSuborHodnot(AkySubor)

            PomObj.Uloz()
        End If
    End Sub

    ''' <summary>
    ''' Restores only when the file from GetSuborHodnot exists; setting the index and the checkboxes
    ''' raises their change handlers, which reapply the chart view and pivot options.
    ''' </summary>
    Public Sub RestoreControls(ByVal AkySubor As String)
        If Not String.IsNullOrEmpty(AkySubor) Then


            PomObj.Subor = SpravcaRozlozeni.GetSuborHodnot(AkySubor)
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                PomObj.Nacitaj()
                comboChartType.SelectedIndex = PomObj.TypGraf
                Me.BCheckEditOnlySelection.Checked = PomObj.Check1
                Me.BCheckEditRowGT.Checked = PomObj.Check2
                Me.BCheckEditColumnGT.Checked = PomObj.Check3
                Me.BCheckEditDataByColumns.Checked = PomObj.Check4

            End If
        End If
    End Sub

    Private Sub ClearTags()
        For Each column As PivotGridField In Me.BPivotGrid.Fields
            column.Tag = Nothing
        Next
    End Sub

    ''' <summary>
    ''' The BI table is reloaded first so that RefreshPivot then shows the new rows.
    ''' </summary>
    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick
        urobRefresbTableZAdapteru()

        RefreshPivot()


    End Sub

    ''' <summary>
    ''' Acts only in BI mode: a RawDataHelper built from the table's SqlVyraz and TypTabulky is
    ''' handed the existing table through PripravDataTable.
    ''' </summary>
    Public Sub urobRefresbTableZAdapteru()
        If BI Then
            ' Only a prireNexTable can be reloaded from its SQL.
            If TypeOf XpoDataSource Is prireNexTable Then
                Dim laData As prireNexTable = CType(XpoDataSource, prireNexTable)
                Dim helper As New RawDataHelper(oAplikaciaData, laData.SqlVyraz, laData.TypTabulky, False)
                helper.rozsahVsetky = 1
                helper.PripravDataTable(laData)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the collection when the grid is bound to one of the two XPO collection types, then
    ''' always refreshes the grid's data.
    ''' </summary>
    Public Sub RefreshPivot()
        If TypeOf BPivotGrid.DataSource Is XPServerCollectionSource Then
            CType(BPivotGrid.DataSource, XPServerCollectionSource).Reload()
        ElseIf TypeOf BPivotGrid.DataSource Is XPCollectionSun Then
            CType(BPivotGrid.DataSource, XPCollectionSun).Reload()
        End If

        BPivotGrid.RefreshData()

    End Sub

    ''' <summary>
    ''' Saves the current layout file and the selected layout value; it runs both from FormClosing
    ''' and from Disposed, so it can run twice for one panel.
    ''' </summary>
    Public Sub CloseAndSave()
        If SpravcaRozlozeni IsNot Nothing Then
            SpravcaRozlozeni.SaveToXml(SpravcaRozlozeni.AktualnyXmlSubor, False)
            SpravcaRozlozeni.SavetoVybranuHodnotu()
        End If
    End Sub


    ''' <summary>
    ''' Prints the grid and the chart into one document through a CompositeLink, grid first, chart
    ''' zoomed to fit. It reads SpravcaRozlozeni without a check, so uPanelPivotInit must have run
    ''' first.
    ''' </summary>
    Private Sub BarButtonTlac_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTlac.ItemClick
        If BPivotGrid.IsPrintingAvailable = False Then
            Info.Zakaz(My.Resources.Chýba_knižnica_DevExpress_Xtra)
            Exit Sub
        End If
        Dim ps As New PrintingSystem()
        Dim lComposit As New CompositeLink(ps)

        Dim plLink As New PrintableComponentLink(ps)
        Dim pltLink As New PrintableComponentLink(ps)

        plLink.Component = BPivotGrid

        ChartControl1.OptionsPrint.SizeMode = DevExpress.XtraCharts.Printing.PrintSizeMode.Zoom
        pltLink.Component = ChartControl1

        TlacoveFunkcie.NastavPapier(lComposit)


        ' Header columns are caption, layout name and today's date; footer columns are the filter
        ' text, empty, and the page number resource.
        Dim Hlavicka1 As String = FormCaption
        Dim hlavcika2 As String = Now.ToShortDateString
        Dim Hlavicka3 As String = FilterString
        Dim Paticka1 As String = Hlavicka3
        Dim Paticka2 As String = ""
        Dim Paticka3 As String = My.Resources.Strana_Strana_z
        With CType(lComposit.PageHeaderFooter, PageHeaderFooter)
            If Not SpravcaRozlozeni.AktualnyDefinicnySubor Is Nothing Then
                HeaderMiddleColumn = SpravcaRozlozeni.AktualnyDefinicnySubor.File
            End If
            .Header.Content.Clear()
            .Header.Content.AddRange(New String() {Hlavicka1, HeaderMiddleColumn, hlavcika2})
            .Footer.Content.AddRange(New String() {Paticka1, Paticka2, Paticka3})
        End With


        lComposit.Links.Add(plLink)
        lComposit.Links.Add(pltLink)
        lComposit.CreateDocument()
        lComposit.ShowPreview()

    End Sub


    ''' <summary>
    ''' Shows the rows behind the double-clicked cell in a modal read-only grid with multi-row
    ''' selection; the form is disposed once the dialog closes.
    ''' </summary>
    Private Sub BPivotGrid_CellDoubleClick_1(sender As Object, e As PivotCellEventArgs) Handles BPivotGrid.CellDoubleClick
        Dim f As New bXtraForm()

        f.Text = My.Resources.Zdrojové_dáta_k_vybranej_bunke
        Dim l As New GridControl()
        l.Parent = f
        l.Dock = DockStyle.Fill
        l.DataSource = e.CreateDrillDownDataSource
        Dim lV As New GridView()
        l.MainView = lV

        lV.OptionsView.EnableAppearanceEvenRow = True
        lV.Appearance.EvenRow.BackColor = Color.WhiteSmoke

        lV.Appearance.EvenRow.Options.UseBackColor = True
        l.ShowOnlyPredefinedDetails = True
        lV.OptionsView.ShowGroupPanel = False
        lV.OptionsBehavior.Editable = False
        lV.OptionsSelection.MultiSelect = True
        lV.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        lV.OptionsBehavior.AllowIncrementalSearch = True
        lV.OptionsView.ColumnAutoWidth = False
        ' Column widths are fitted to the drill-down data before the form is shown.
        lV.BestFitColumns()

        f.ShowDialog()

        f.Dispose()

    End Sub


    Private Sub BarButtonVyberPoli_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyberPoli.ItemClick
        BPivotGrid.FieldsCustomization()
    End Sub

    Private Sub BarButtonItemNastavenieStlpcov_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavenieStlpcov.ItemClick
        ZobrazNastavenia(Nothing)
    End Sub

    ''' <summary>
    ''' Formats are applied at most once per change of the shared GridColumnVersion unless nasilu
    ''' forces it; the version is stored even when there is no dictionary to apply.
    ''' </summary>
    Private Sub ZmenFormatStlcov(nasilu As Boolean)
        If GridColumnVersion <> oAplikaciaData.SpolocneAppData.GridColumnVersion Or nasilu Then
            If FormatColumnsDict IsNot Nothing Then
                doplnFormatStlpcov()
            End If
            GridColumnVersion = oAplikaciaData.SpolocneAppData.GridColumnVersion
        End If
    End Sub

    ''' <summary>
    ''' Sets the cell format string of each field named by a dictionary key and skips keys with no
    ''' matching field; the dictionary is then cleared and dropped, so the formats are applied only
    ''' once.
    ''' </summary>
    Private Sub doplnFormatStlpcov()
        Dim lField As PivotGridField = Nothing
        Dim lNazovFieldu As String = ""
        For Each kvp As KeyValuePair(Of String, String) In FormatColumnsDict
            lField = BPivotGrid.Fields(kvp.Key)
            If lField IsNot Nothing Then
                lField.CellFormat.FormatString = kvp.Value
            End If
        Next
        ' Clear empties the dictionary instance itself, so any other holder of the same dictionary
        ' sees it empty as well.
        FormatColumnsDict.Clear()
        FormatColumnsDict = Nothing
    End Sub


    ''' <summary>
    ''' Opens the column settings for the panel after the parent form saves the panel's layout;
    ''' KohoNajdi names the field to focus, or Nothing. ParentForm must be a bXtraForm, because the
    ''' CType throws otherwise.
    ''' </summary>
    Public Sub ZobrazNastavenia(ByVal KohoNajdi As String)
        Dim ln As New NacitanieStlpcov(oAplikaciaData)
        ln.JePivot = True
        Dim lTypDokladu As Type = GetCollectionObjectType(XpoDataSource)

        Dim oForm As bXtraForm
        oForm = CType(ParentForm, bXtraForm)
        oForm.LayNew.UlozPanel(Me)
        ' With a helper, its dialog runs and the fields are reloaded through NacitajStlpce;
        ' without one, NacitanieStlpcov's dialog is used and fields are rebuilt only when it
        ' returns OK.
        If Not lStlpceHelper Is Nothing Then
            lStlpceHelper.ZobrazKBFormStlpcov(True, KohoNajdi)
            ZmenaRozlozenia(True)
            NacitajStlpce()
        Else
            Dim lDiag As DialogResult = ln.DefinovanieStlpcovForm(lTypDokladu, True, KohoNajdi, oAplikaciaWin, BPivotGrid, Me)
            If lDiag = Windows.Forms.DialogResult.OK Then
                ' The Ctrl state is read once, right after the dialog closes, and decides both
                ' upracStlpce calls below.
                Dim ctrl As Boolean = ModifierKeys.HasFlag(Keys.Control)
                ZmenaRozlozenia(True)
                If ctrl Then upracStlpce(True)
                Info.Cakaj(True, My.Resources.Nastavujem_polia)

                NacitanieStlpcov.SetPivotTableColumns(BPivotGrid, XpoDataSource, oAplikaciaData, Me)

                Info.Cakaj(False, "Pracujem")
                ZmenFormatStlcov(True)
                If ctrl Then upracStlpce(True)

            End If
        End If
    End Sub

    ''' <summary>
    ''' With priprava True every current field is tagged "Prip"; with False every field still
    ''' carrying that tag is removed, so a mark, reload, remove sequence drops the fields the reload
    ''' left untouched.
    ''' </summary>
    Private Sub upracStlpce(priprava As Boolean)
        If priprava Then
            For Each col As PivotGridField In BPivotGrid.Fields
                col.Tag = "Prip"
            Next
        Else
            Dim lField As PivotGridField
            Dim lList As New List(Of PivotGridField)
            For Each col As PivotGridField In BPivotGrid.Fields
                lField = col
                ' Tag is checked for Nothing first because fields may carry no tag or other
                ' markers such as "BI".
                If lField.Tag IsNot Nothing Then
                    If lField.Tag = "Prip" Then
                        lList.Add(lField)
                    End If
                End If
            Next
            ' Removal happens after the scan so the Fields collection is not changed while it is
            ' being enumerated.
            For Each lf As PivotGridField In lList
                BPivotGrid.Fields.Remove(lf)
            Next
            lList.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Notifies the hosting bXtraForm that the layout changed, trying ParentForm first and then
    ''' FindForm; when neither is a bXtraForm nothing happens.
    ''' </summary>
    Private Sub ZmenaRozlozenia(value As Boolean)
        Dim pform As System.Windows.Forms.Control = ParentForm
        If TypeOf pform Is bXtraForm Then
            CType(pform, bXtraForm).MenilRozlozenie()
        Else
            pform = FindForm()
            If TypeOf pform Is bXtraForm Then
                CType(pform, bXtraForm).MenilRozlozenie()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For header menus outside BI mode it adds the totals toggle and two remove items tagged with
    ''' CoRobField codes 1 (this field) and 2 (all fields); ZobrazPopupMenu then adds its own items
    ''' for every menu type.
    ''' </summary>
    Private Sub pivotGridControl1_ShowMenu(sender As Object, e As DevExpress.XtraPivotGrid.PopupMenuShowingEventArgs) Handles BPivotGrid.PopupMenuShowing
        If e.MenuType = PivotGridMenuType.Header And Not BI Then
            HandleHeaderShowMenu(e)

            Dim item1 As New DXMenuItem(My.Resources.Odstrániť_pole, New EventHandler(AddressOf MenuItemClick))

            Dim lDodatok As New CoRobField(1, e.Field)
            item1.Tag = lDodatok
            item1.BeginGroup = True
            e.Menu.Items.Add(item1)

            item1 = New DXMenuItem(My.Resources.Odstrániť_všetky_polia, New EventHandler(AddressOf MenuItemClick))
            lDodatok = New CoRobField(2, e.Field)
            item1.Tag = lDodatok
            e.Menu.Items.Add(item1)
        End If
        ZobrazPopupMenu(sender, e)
    End Sub
    ''' <summary>
    ''' The clicked item's caption must equal a PivotSummaryDisplayType member name exactly,
    ''' otherwise Enum.Parse throws; the target field comes from the item's Tag.
    ''' </summary>
    Private Sub NastavenieSumarov(sender As Object, e As EventArgs)

        Dim item As DevExpress.Utils.Menu.DXMenuItem = TryCast(sender, DevExpress.Utils.Menu.DXMenuItem)
        Dim Field As PivotGridField = TryCast(item.Tag, PivotGridField)
        Field.SummaryDisplayType = CType([Enum].Parse(GetType(PivotSummaryDisplayType), item.Caption), PivotSummaryDisplayType)

    End Sub

    ''' <summary>
    ''' Boxed into each menu item's Tag; CoRobitTyp selects the action in RevidujStlpceGV: 66 field
    ''' chooser, 200 column parameters, 100 property form, 6 table settings, 5 restore default, 1
    ''' remove, 2 remove and delete definition, 4 save default, 3 reset.
    ''' </summary>
    Private Structure StruMenuPom
        Public Stlpec As PivotGridField
        Public CoRobitTyp As Integer
    End Structure

    ''' <summary>
    ''' Adds the field chooser item for every menu; outside BI mode it adds column property items,
    ''' the table settings item and a Správa_stĺpcov submenu whose entries depend on the header
    ''' under the mouse.
    ''' </summary>
    Public Sub ZobrazPopupMenu(sender As Object, e As DevExpress.XtraPivotGrid.PopupMenuShowingEventArgs)

        Dim view As bPivotGridControl = CType(sender, bPivotGridControl)
        Dim hi As PivotGridHitInfo = view.CalcHitInfo(e.Point)
        Dim CoRobitTyp As Integer
        Dim MenuTypes As PivotGridMenuType = e.MenuType
        Dim menuSumItem As DXSubMenuItem = Nothing
        Dim lolozka As DXMenuItem
        Dim Stlpec As PivotGridField
        Dim lclick As New EventHandler(AddressOf RevidujStlpceGV)
        With e.Menu
            lolozka = New DXMenuItem(My.Resources.Výber_poli, lclick, My.Resources.dbTableFieldChooser)
            Dim StruPom As New StruMenuPom
            StruPom.CoRobitTyp = 66
            lolozka.Tag = StruPom
            .Items.Add(lolozka)

            Stlpec = hi.HeaderField
            If Not BI Then
                If Not Stlpec Is Nothing Then
                    lolozka = New DXMenuItem(My.Resources.Vlastnosti_stĺpca, lclick, My.Resources.dbTableFieldEdit)
                    StruPom = New StruMenuPom
                    StruPom.Stlpec = Stlpec
                    StruPom.CoRobitTyp = 200
                    lolozka.Tag = StruPom
                    .Items.Add(lolozka)
                End If


                lolozka = New DXMenuItem(My.Resources.Nastavenie_tabuľky_Shift_F2, lclick, My.Resources.View_16x16)
                StruPom = New StruMenuPom
                StruPom.CoRobitTyp = 6
                lolozka.Tag = StruPom
                .Items.Add(lolozka)

                menuSumItem = New DevExpress.Utils.Menu.DXSubMenuItem(My.Resources.Správa_stĺpcov)
                .Items.Add(menuSumItem)

                ' Holding Ctrl or Alt while the menu opens over a header removes that field at
                ' once and returns; Ctrl is checked first, so Ctrl+Alt takes the plain removal,
                ' and items added so far stay in the menu.
                If ModifierKeys.HasFlag(Keys.Control) Then
                    If Not Stlpec Is Nothing Then
                        VymazStlpce(BPivotGrid, Stlpec, False)
                        Exit Sub
                    End If
                End If

                If ModifierKeys.HasFlag(Keys.Alt) Then
                    If Not Stlpec Is Nothing Then
                        VymazStlpce(BPivotGrid, Stlpec, True)
                        Exit Sub
                    End If
                End If


                lolozka = New DXMenuItem(My.Resources.Obnoviť_rozloženie_stĺpcov, lclick, My.Resources.dbTableFieldChooser)
                StruPom = New StruMenuPom
                StruPom.CoRobitTyp = 5
                lolozka.Tag = StruPom
                Dim ndx As Integer = menuSumItem.Items.Add(lolozka)

                If Not Stlpec Is Nothing Then
                    lolozka = New DXMenuItem(My.Resources.Nastaviť_vlastnosti_stĺpca, lclick, My.Resources.dbTableFieldEdit)
                    StruPom = New StruMenuPom
                    StruPom.Stlpec = Stlpec
                    StruPom.CoRobitTyp = 100
                    lolozka.Tag = StruPom
                    menuSumItem.Items.Add(lolozka)

                    lolozka = New DXMenuItem(My.Resources.Odstrániť_sĺpec_z_pohľadu_Ctrl, lclick, My.Resources.dbTableFieldRemove)
                    StruPom = New StruMenuPom
                    StruPom.Stlpec = Stlpec
                    StruPom.CoRobitTyp = 1
                    lolozka.Tag = StruPom
                    menuSumItem.Items.Add(lolozka)

                    ' The null-conditional yields Nothing when there is no helper, which If turns
                    ' into False, so the item needs both a helper and admin rights.
                    If If(lStlpceHelper?.MamAdminPrava, False) Then
                        lolozka = New DXMenuItem(My.Resources.Odstrániť_a_vypnúť_stĺpec_Alt_, lclick, My.Resources.dbTableFieldDelete)
                        StruPom = New StruMenuPom
                        StruPom.Stlpec = Stlpec
                        StruPom.CoRobitTyp = 2
                        lolozka.Tag = StruPom
                        menuSumItem.Items.Add(lolozka)
                    End If

                    If Systemove.IsDebugMode Then
                        lolozka = New DXMenuItem(My.Resources.Save_default_columns, lclick, My.Resources.dbTableFieldSave)
                        StruPom = New StruMenuPom
                        StruPom.CoRobitTyp = 4
                        lolozka.Tag = StruPom
                        menuSumItem.Items.Add(lolozka)
                    End If

                End If

                lolozka = New DXMenuItem(My.Resources.Reset_stĺpcov, lclick, My.Resources.dbTableFieldReset)
                StruPom = New StruMenuPom
                StruPom.CoRobitTyp = 3
                lolozka.Tag = StruPom
                menuSumItem.Items.Add(lolozka)
            Else
            End If
        End With

    End Sub


    ''' <summary>
    ''' Removes the given field, then looks for other fields bound to the same FieldName; if Info.Yn
    ''' returns True they are removed one by one and counted. E.g. three fields on one name: one is
    ''' removed first, the loop removes two, and 2 is reported.
    ''' </summary>
    Private Sub VymazStlpce(gridView As PivotGridControl, lgridColumn As PivotGridField, AjzTabulkStlpcov As Boolean)

        If Not lgridColumn Is Nothing Then
            Dim nazovStlpca As String = lgridColumn.FieldName
            gridView.Fields.Remove(lgridColumn)


            Dim PivotGridColumn As PivotGridField = Nothing
            PivotGridColumn = gridView.Fields(nazovStlpca)
            If Not PivotGridColumn Is Nothing Then
                If Info.Yn(My.Resources.Odstrániť_aj_ostatné_stĺpce_pr & nazovStlpca) Then
                    Dim pocet As Integer = 0
                    While True
                        If (PivotGridColumn Is Nothing) Then
                            Exit While
                        End If
                        pocet += 1
                        gridView.Fields.Remove(PivotGridColumn)
                        PivotGridColumn = gridView.Fields(nazovStlpca)
                    End While
                    If pocet > 0 Then
                        Info.Oznam(My.Resources.Odstránených & pocet.ToString & My.Resources._stĺpcov_poľa & nazovStlpca)
                    End If
                End If
            End If

            ' With AjzTabulkStlpcov the stored column definitions for that field are also deleted
            ' for the source's object type.
            If AjzTabulkStlpcov Then
                Dim TypNacitavanehoObjektu As Type = GetCollectionObjectType(XpoDataSource)
                NajdiVzoznameStlpcov(TypNacitavanehoObjektu, nazovStlpca)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Deletes every tStlpec whose list table equals the type's full name and whose Stlpec equals
    ''' the field name, in its own unit of work, and returns True whether or not any matched. The
    ''' type must not be Nothing because ToString is called on it.
    ''' </summary>
    Private Function NajdiVzoznameStlpcov(ByVal TypNacitavanehoObjektu As Type, ByVal lnazovFieldu As String) As Boolean
        Using uow1 As New UnitOfWorkSun(oAplikaciaData)
            Dim t = New XPCollectionSun(Of tStlpec)(uow1, CriteriaOperator.Parse("[ZoznamStlpcov.Tabulka] = ?  and Stlpec=?", TypNacitavanehoObjektu.ToString, lnazovFieldu))
            If Not t Is Nothing Then
                If t.Count > 0 Then
                    ' Matches are copied into a list before Delete is called so the XPO collection
                    ' is not enumerated while it changes.
                    Dim lList As New List(Of tStlpec)
                    For Each l As tStlpec In t
                        lList.Add(l)
                    Next
                    For Each l As tStlpec In lList
                        l.Delete()
                    Next
                    uow1.CommitChanges()
                End If
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    ''' <summary>
    ''' Dispatches a context menu click by the CoRobitTyp stored in the item's Tag; the Tag must be
    ''' a StruMenuPom, and unboxing gives a copy of it.
    ''' </summary>
    Private Sub RevidujStlpceGV(sender As Object, e As EventArgs)
        Dim loregisnastrochou As DXMenuItem = CType(sender, DXMenuItem)

        If Not loregisnastrochou.Tag Is Nothing Then
            Dim Stru As StruMenuPom = CType(loregisnastrochou.Tag, StruMenuPom)
            Dim CoRobit As Integer = Stru.CoRobitTyp
            If CoRobit = 0 Then
                ZobrazNastavenia(Stru.Stlpec.FieldName)
            ElseIf CoRobit = 100 Then
                ' Opens a non-modal property form on the selected field.
                Dim lForm As New PropertyFormSun(oAplikaciaWin, Stru.Stlpec)
                lForm.Show()

            ElseIf CoRobit = 200 Then
                ParametreStlpca(Stru.Stlpec)
            ElseIf CoRobit = 1 Then
                VymazStlpce(BPivotGrid, Stru.Stlpec, False)
            ElseIf CoRobit = 2 Then
                VymazStlpce(BPivotGrid, Stru.Stlpec, True)
            ElseIf CoRobit = 3 Then
                MenuResetGridColumns()
            ElseIf CoRobit = 4 Then
                MenuSaveDefaultGridColumns()
            ElseIf CoRobit = 5 Then
                MenuRestoreDefaultGridColumns()
            ElseIf CoRobit = 6 Then
                ZobrazNastavenia(Nothing)
            ElseIf CoRobit = 66 Then
                BPivotGrid.FieldsCustomization()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only when SpolocneAppData.NoveStlpce is True and a helper exists; otherwise the click
    ''' does nothing.
    ''' </summary>
    Private Sub ParametreStlpca(lgridColumn As PivotGridField)
        If Not oAplikaciaData.SpolocneAppData.NoveStlpce Then
        Else
            If Not lStlpceHelper Is Nothing Then
                lStlpceHelper.OpravaZaznamuGTitlePG(lgridColumn)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reloads the fields first so the default layout file is applied to a current field set.
    ''' </summary>
    Private Sub MenuRestoreDefaultGridColumns()
        NacitajStlpce()
        RestoreDefaultGridColumns(BPivotGrid, True)
    End Sub

    Private Sub MenuSaveDefaultGridColumns()
        SaveDefaultGridColumns(BPivotGrid, True)


    End Sub


    Private _optPivot As DevExpress.Utils.OptionsLayoutGrid

    ''' <summary>
    ''' Built once and shared by saving and restoring, so both use the same option set; the layout
    ''' is stamped with the application's product version and stores options, appearance and data
    ''' settings.
    ''' </summary>
    Private ReadOnly Property optPivot As DevExpress.Utils.OptionsLayoutGrid
        Get
            If _optPivot Is Nothing Then
                _optPivot = New DevExpress.Utils.OptionsLayoutGrid()
                _optPivot.LayoutVersion = Application.ProductVersion
                _optPivot.StoreAllOptions = True
                _optPivot.StoreVisualOptions = True
                _optPivot.StoreDataSettings = True
                _optPivot.Columns.StoreAllOptions = True
                _optPivot.Columns.StoreLayout = True
                _optPivot.Columns.AddNewColumns = True
                _optPivot.Columns.RemoveOldColumns = False
                _optPivot.Columns.StoreAppearance = True
            End If
            Return _optPivot
        End Get
    End Property

    ''' <summary>
    ''' Writes the grid layout to DC_PG_&lt;type&gt;[_postfix].xml in the default pivot settings
    ''' directory, creating the directory when needed. Does nothing without a data source.
    ''' </summary>
    Public Sub SaveDefaultGridColumns(oView As bPivotGridControl, Optional Oznamovat As Boolean = False)
        If oView.DataSource Is Nothing Then Exit Sub


        Dim lDir As Base.EnumDefDir = Base.EnumDefDir.NastaveniaPouzivatela
        ' The user settings directory is the default; when the Pravnik or Bukna flag is set,
        ' Info.VyberDirDef picks the directory instead.
        If oAplikaciaData.SpolocneAppData.Pravnik Or oAplikaciaData.SpolocneAppData.Bukna Then
            lDir = Info.VyberDirDef(oAplikaciaWin)
        End If

        Dim lTypDokladu As Type = GetCollectionObjectType(oView.DataSource)
        Dim NazovTypuObjektu As String = ""
        ' When the source's object type cannot be determined, the TypeName property supplies the
        ' name part of the file.
        If lTypDokladu Is Nothing Then
            NazovTypuObjektu = TypeName
        Else
            NazovTypuObjektu = lTypDokladu.Name
        End If

        Dim lDirDef As String = oAplikaciaData.Cesty.DefaultDir(Base.Cesty.eTypDefault.ZoznamNastaveniaPivot, lDir)

        If Not My.Computer.FileSystem.DirectoryExists(lDirDef) Then
            My.Computer.FileSystem.CreateDirectory(lDirDef)
        End If

        Dim SuborLay As String
        Dim ReadOnlyX As Boolean = False

        Dim lPostfix As String = ""
        If Not String.IsNullOrEmpty(DC_Postfix) Then lPostfix = "_" & DC_Postfix
        ' The directory string is concatenated directly, so DefaultDir must end with a separator:
        ' dir plus type Item plus postfix A gives dirDC_PG_Item_A.xml.
        SuborLay = String.Format("{0}DC_PG_{1}{2}.xml", lDirDef, NazovTypuObjektu, lPostfix)

        If My.Computer.FileSystem.FileExists(SuborLay) Then
            ' A read-only existing file is not overwritten; it is only reported through
            ' Info.OznamSourcesafe.
            If (IO.File.GetAttributes(SuborLay) And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                ReadOnlyX = True
                Info.OznamSourcesafe(SourceSafeReason.NastaveniaDefault, SuborLay, My.Resources.Skúste_odstrániť_tento_zámok)
            End If
        End If

        If Not ReadOnlyX Then
            If Oznamovat Then
                ' With Oznamovat set, holding Ctrl shows the target path before writing.
                If ModifierKeys.HasFlag(Keys.Control) Then Info.Oznam(SuborLay)
            End If
            Try
                oView.SaveLayoutToXml(SuborLay, optPivot)
            Catch ex As Exception
                Info.OznamSourcesafe(SourceSafeReason.ZapisNastaveniaDefault, SuborLay, My.Resources.Nepodarilo_sa_mi_zapísať_defau)
            End Try


        End If



    End Sub

    ''' <summary>
    ''' Name used in default layout file names when the data source's object type cannot be
    ''' determined.
    ''' </summary>
    Public Property TypeName As String
    ''' <summary>
    ''' Builds the default file path into lSuborCesta, with DC_Postfix unless BezPostfixu is set,
    ''' and returns True when that file does not exist and False when it does.
    ''' </summary>
    Private Function NajdiSuborDC(ByVal ColTypeName As String, lEnumDefDir As Base.EnumDefDir, ByRef lSuborCesta As String, Optional BezPostfixu As Boolean = False) As Boolean
        Dim lDir As String = ""
        Dim ret As Boolean = True
        lDir = oAplikaciaData.Cesty.DefaultDir(Base.Cesty.eTypDefault.ZoznamNastaveniaPivot, lEnumDefDir)

        Dim lPostfix As String = ""

        If Not BezPostfixu Then
            If Not String.IsNullOrEmpty(DC_Postfix) Then lPostfix = "_" & DC_Postfix
        End If
        lSuborCesta = String.Format("{0}DC_PG_{1}{2}.xml", lDir, ColTypeName, lPostfix)
        If My.Computer.FileSystem.FileExists(lSuborCesta) Then
            ret = False
        End If
        Return ret

    End Function

    ''' <summary>
    ''' Restores the default field layout, preferring the postfixed file and falling back to the
    ''' unpostfixed one; returns False without restoring when no file qualifies or when loading
    ''' throws. E.g. postfix A with only DC_PG_Item.xml in the user directory: the first lookup
    ''' misses, the second finds it, and that file is loaded.
    ''' </summary>
    Public Function RestoreDefaultGridColumns(oView As bPivotGridControl, Optional Oznamovat As Boolean = False) As Boolean
        Dim ret As Boolean = True

        If oView.DataSource Is Nothing Then
            Return False
        End If

        Dim SuborLay As String = ""
        'Vrati sa iba nazov objektu
        Dim lTypDokladu As Type = GetCollectionObjectType(oView.DataSource)
        Dim NazovTypuObjektu As String = ""
        If lTypDokladu Is Nothing Then
            NazovTypuObjektu = TypeName
        Else
            NazovTypuObjektu = lTypDokladu.Name
        End If

        Dim [Default] As Boolean = True
        ' In this mode the company directory is checked first; an empty DC_Postfix, or no
        ' unpostfixed company file, returns False without restoring anything.
        If oAplikaciaData.SpolocneAppData.Pravnik Or oAplikaciaData.SpolocneAppData.Bukna Then
            [Default] = NajdiSuborDC(NazovTypuObjektu, Base.EnumDefDir.NastaveniaFirmy, SuborLay)
            If String.IsNullOrEmpty(DC_Postfix) Then
                Return False
            End If
            If NajdiSuborDC(NazovTypuObjektu, Base.EnumDefDir.NastaveniaFirmy, SuborLay, True) Then
                Return False
            End If
        End If

        If [Default] Then
            ' An empty DC_Postfix with no user file also returns False, because the unpostfixed
            ' lookup would build the same path again.
            If NajdiSuborDC(NazovTypuObjektu, Base.EnumDefDir.NastaveniaPouzivatela, SuborLay) Then
                If String.IsNullOrEmpty(DC_Postfix) Then
                    Return False
                End If
                If NajdiSuborDC(NazovTypuObjektu, Base.EnumDefDir.NastaveniaPouzivatela, SuborLay, True) Then
                    Return False
                End If
            End If
        End If

        If Oznamovat Then
            If ModifierKeys.HasFlag(Keys.Control) Then Info.Oznam(SuborLay)
        End If

        ' Any exception from reading or applying the XML is caught and reported as False.
        Try
            oView.RestoreLayoutFromXml(SuborLay, optPivot)

            ret = True

        Catch ex As System.Exception
            ret = False
        Finally
        End Try
        Return ret

    End Function

    ''' <summary>
    ''' Rebuilds the pivot fields through NacitanieStlpcov or the helper depending on
    ''' SpolocneAppData.NoveStlpce, then rebinds to the XPView; outside BI mode the rebinding needs
    ''' lStlpceHelper.
    ''' </summary>
    Public Sub NacitajStlpce()
        If oAplikaciaData IsNot Nothing Then
            If Not oAplikaciaData.SpolocneAppData.NoveStlpce Then
                NacitanieStlpcov.SetPivotTableColumns(BPivotGrid, XpoDataSource, oAplikaciaData, Me)
            Else

                If Not lStlpceHelper Is Nothing Then
                    lStlpceHelper.SetGridColumnsPivotGridLitle()
                End If
            End If
            SetXpViewDataSource() ' takto zatial

        End If
    End Sub

    ''' <summary>
    ''' Marks all current fields, reloads, removes the fields still marked, then applies the default
    ''' layout file without a notice.
    ''' </summary>
    Private Sub MenuResetGridColumns()
        upracStlpce(True)

        NacitajStlpce()
        upracStlpce(False)

        RestoreDefaultGridColumns(BPivotGrid)
    End Sub

    ''' <summary>
    ''' Derived from the grid's current DataSource, which after SetDataSource or the XPView
    ''' rebinding can differ from XpoDataSource.
    ''' </summary>
    Public ReadOnly Property ObjectType As Type
        Get
            If BPivotGrid IsNot Nothing Then
                Return GetCollectionObjectType(BPivotGrid.DataSource)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Makes fields visible whose member carries ShowInGridAttribute set to Show; fields with a
    ''' dotted path are skipped, and no field is ever hidden here.
    ''' </summary>
    Public Sub ZobrazStlpcePodlaShowInGrid()
        If ObjectType Is Nothing Then Return
        Dim lClassInfo As XPClassInfo = oAplikaciaData.DictionarySun.GetClassInfo(ObjectType)
        Dim lMember As XPMemberInfo
        For Each lField As PivotGridField In BPivotGrid.Fields
            If lField.FieldName.Contains(".") Then
            Else
                lMember = lClassInfo.FindMember(lField.FieldName)
                If lMember IsNot Nothing Then
                    If lMember.HasAttribute(GetType(ShowInGridAttribute)) Then
                        Dim lAttribut As ShowInGridAttribute = CType(lMember.GetAttributeInfo(GetType(ShowInGridAttribute)), ShowInGridAttribute)
                        If lAttribut.Visible = InGrid.Show Then lField.Visible = True
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' The totals toggle is offered only for headers in the column or row area.
    ''' </summary>
    Private Sub HandleHeaderShowMenu(e As DevExpress.XtraPivotGrid.PopupMenuShowingEventArgs)
        If e.Area = PivotArea.ColumnArea Or e.Area = PivotArea.RowArea Then
            CreateToggleTotalsItem(e)
        End If
    End Sub
    ''' <summary>
    ''' True when no visible field in the same area has a higher AreaIndex; e.g. with indexes 0, 1
    ''' and 2 only the field at 2 is last.
    ''' </summary>
    Private Function IsLastAreaField(pivotGridControl As PivotGridControl, ByVal field As PivotGridField) As Boolean
        For i = 0 To pivotGridControl.Fields.Count - 1
            If pivotGridControl.Fields(i).Visible AndAlso pivotGridControl.Fields(i).Area = field.Area AndAlso pivotGridControl.Fields(i).AreaIndex > field.AreaIndex Then
                Return False
            End If
        Next i
        Return True
    End Function
    ''' <summary>
    ''' The caption reflects the field's current totals state and the field travels in the item's
    ''' Tag to the click handler.
    ''' </summary>
    Private Sub CreateToggleTotalsItem(ByVal e As DevExpress.XtraPivotGrid.PopupMenuShowingEventArgs)
        Dim show As Boolean = Not (e.Field.TotalsVisibility = PivotTotalsVisibility.None)
        Dim item As DXMenuItem
        If show Then
            item = New DXMenuItem(My.Resources.Skryť_súčty, New EventHandler(AddressOf ToggleTotalsMenuItemClick))
        Else
            item = New DXMenuItem(My.Resources.Zobraziť_súčty, New EventHandler(AddressOf ToggleTotalsMenuItemClick))
        End If
        item.BeginGroup = True
        item.Tag = e.Field
        e.Menu.Items.Add(item)
    End Sub

    ''' <summary>
    ''' Code 1 removes the field in the tag and code 2 clears every field, each only when Info.Yn
    ''' returns True.
    ''' </summary>
    Private Sub MenuItemClick(sender As Object, e As EventArgs)
        Dim item As DXMenuItem = CType(sender, DXMenuItem)
        Dim corobim As CoRobField = CType(item.Tag, CoRobField)

        Select Case corobim.Corobim
            Case 1
                If Info.Yn(My.Resources.Naozaj_odstrániť_toto_pole, corobim.PolePivot.Caption) Then
                    BPivotGrid.Fields.Remove(corobim.PolePivot)
                End If
            Case 2
                If Info.Yn(My.Resources.Naozaj_odstrániť_všetky_polia_) Then
                    BPivotGrid.Fields.Clear()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Switches between None and AutomaticTotals, so a field with any other totals setting becomes
    ''' None on the first click.
    ''' </summary>
    Private Sub ToggleTotalsMenuItemClick(sender As Object, e As EventArgs)
        Dim item As DXMenuItem = CType(sender, DXMenuItem)
        Dim thePivotGridField As PivotGridField = CType(item.Tag, PivotGridField)
        If thePivotGridField.TotalsVisibility = PivotTotalsVisibility.None Then
            thePivotGridField.TotalsVisibility = PivotTotalsVisibility.AutomaticTotals
        Else
            thePivotGridField.TotalsVisibility = PivotTotalsVisibility.None
        End If
    End Sub

    ''' <summary>
    ''' Applies the chosen view to the series template; 3D diagrams get runtime rotation, zoom and
    ''' scroll, and pie views get labels with the argument and its share as a whole percent.
    ''' </summary>
    Private Sub comboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboChartType.SelectedIndexChanged
        Dim l As ViewType = comboChartType.SelectedItem

        ChartControl1.SeriesTemplate.ChangeView(l)

        If TypeOf ChartControl1.Diagram Is Diagram3D Then
            Dim diagram As Diagram3D = CType(ChartControl1.Diagram, Diagram3D)
            diagram.RuntimeRotation = True
            diagram.RuntimeZooming = True
            diagram.RuntimeScrolling = True
        End If
        If l = ViewType.Pie Or l = ViewType.Pie3D Then
            For Each lSeries As Series In ChartControl1.Series
                ' Assumes every series label is a PieSeriesLabel once a pie view is chosen; the
                ' BoundDataChanged handler checks the type first.
                Dim lb As PieSeriesLabel = CType(lSeries.Label, PieSeriesLabel)
                lb.TextPattern = "{A}: {VP:P0}"
                lb.LineVisibility = DevExpress.Utils.DefaultBoolean.True
            Next lSeries
        End If
        ' Area, 3D area, radar area and 3D bar views get transparency 135, every other view that
        ' supports transparency gets 0, and the rest are left alone.
        For Each s As Series In ChartControl1.Series
            Dim transparent As ISupportTransparency = TryCast(s.View, ISupportTransparency)
            If transparent Is Nothing Then
            ElseIf (TypeOf s.View Is DevExpress.XtraCharts.AreaSeriesView) OrElse (TypeOf s.View Is DevExpress.XtraCharts.Area3DSeriesView) OrElse (TypeOf s.View Is DevExpress.XtraCharts.RadarAreaSeriesView) OrElse (TypeOf s.View Is DevExpress.XtraCharts.Bar3DSeriesView) Then
                transparent.Transparency = 135
            Else
                transparent.Transparency = 0
            End If
        Next s
    End Sub

    Private Sub BCheckEditOnlySelection_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditOnlySelection.CheckedChanged
        ChartControl1.PivotGridDataSourceOptions.SelectionOnly = BCheckEditOnlySelection.Checked
    End Sub
    Private Sub BCheckEditRowGT_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditRowGT.CheckedChanged
        ChartControl1.PivotGridDataSourceOptions.RetrieveRowGrandTotals = BCheckEditRowGT.Checked
    End Sub

    Private Sub BCheckEditColumnGT_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditColumnGT.CheckedChanged
        ChartControl1.PivotGridDataSourceOptions.RetrieveColumnGrandTotals = BCheckEditColumnGT.Checked
    End Sub

    ''' <summary>
    ''' Inverted: a checked box means RetrieveDataByColumns is False.
    ''' </summary>
    Private Sub BCheckEditDataByColumns_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDataByColumns.CheckedChanged
        ChartControl1.PivotGridDataSourceOptions.RetrieveDataByColumns = Not BCheckEditDataByColumns.Checked
    End Sub

    Private Sub BPivotGrid_GridLayout(sender As Object, e As EventArgs) Handles BPivotGrid.GridLayout
        IsModified = True
    End Sub

    Public ReadOnly Property lparenform As Windows.Forms.Form
        Get
            Return ParentForm
        End Get


    End Property

    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return BBarManager1
        End Get


    End Property

    Private Sub oParentForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles oParentForm.FormClosing
        CloseAndSave()

    End Sub

    ''' <summary>
    ''' Shows the hand cursor only over data cells, hinting at double-click and middle-click.
    ''' </summary>
    Private Sub pivotGridControl1_MouseMove(sender As Object, e As MouseEventArgs) Handles BPivotGrid.MouseMove
        Dim hi As PivotGridHitInfo = BPivotGrid.CalcHitInfo(e.Location)

        If hi.HitTest = PivotGridHitTest.Cell Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A middle click on a cell whose field name is a key in ZoznamLinkov opens the object linked
    ''' to that cell; only the first drill-down row is used, so a cell built from several rows opens
    ''' the object behind the first one.
    ''' </summary>
    Private Sub pivotGridControl1_MouseDown(sender As Object, e As MouseEventArgs) Handles BPivotGrid.MouseDown
        If e.Button = MouseButtons.Middle Then
            ' find out where the user clicked
            Dim hi As PivotGridHitInfo = BPivotGrid.CalcHitInfo(e.Location)
            If (hi.HitTest = PivotGridHitTest.Cell) Then
                If BPivotGrid.ZoznamLinkov.ContainsKey(hi.ValueInfo.Field.FieldName) Then
                    Dim drill As PivotDrillDownDataSource = hi.ValueInfo.CreateDrillDownDataSource
                    ' Lookup the DrillDownDataSource for this particular visible cell.

                    Dim dataRow As PivotDrillDownDataRow = drill(0)
                    Using lPanelPA As New uPanelGrid
                        ' The first value of the drill-down row must be an XPCustomObject, whose
                        ' session the temporary uPanelGrid uses to find the linked object.
                        Dim RowProduct As XPCustomObject = dataRow(0)
                        lPanelPA.oAplikaciaData = oAplikaciaData
                        lPanelPA.oAplikaciaWin = oAplikaciaWin
                        lPanelPA.Uow = RowProduct.Session
                        Dim lObjekt As XPObjectObneDor = lPanelPA.GetLinkobject(BPivotGrid.ZoznamLinkov(hi.ValueInfo.Field.FieldName), RowProduct)

                        If Not lObjekt Is Nothing Then
                            linkform = lPanelPA.OtvorEditFormZLinku(lObjekt)
                            linkform.ShowDialog()
                            lObjekt = Nothing
                        Else
                            ' Without a linked object only the cell's value is shown.
                            MessageBox.Show($"{hi.ValueInfo.Value} ")
                        End If
                    End Using


                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Holds the edit form most recently opened from a cell link.
    ''' </summary>
    Dim linkform As _frmEditDetail = Nothing

    ''' <summary>
    ''' Clears the label when nothing is selected; otherwise shows sum, count and average using the
    ''' resource format string.
    ''' </summary>
    Private Sub UpdateLabel()
        Dim sum As Decimal, average As Decimal
        Dim count As Integer
        GetSummary(sum, count, average)

        If count = 0 Then
            BarStaticSucty.Caption = ""
        Else
            BarStaticSucty.Caption = String.Format(My.Resources.Súčet_0_0_00_Počet_1_Priemer_2, sum, count, average)

        End If
    End Sub

    ''' <summary>
    ''' Count includes every selected cell, but error cells add nothing to the sum, so the average
    ''' divides by all cells: 10, 20 and an error give sum 30, count 3 and average 10. A Nothing
    ''' value converts to 0.
    ''' </summary>
    Private Sub GetSummary(ByRef sum As Decimal, ByRef count As Integer, ByRef average As Decimal)
        Dim cells As ReadOnlyCells = Me.BPivotGrid.Cells.MultiSelection.SelectedCells
        count = cells.Count
        sum = 0
        average = 0

        For Each pt As Point In cells
            Dim val As Object = BPivotGrid.GetCellValue(pt.X, pt.Y)
            If TypeOf val Is PivotErrorValue Then
            Else
                sum += Convert.ToDecimal(BPivotGrid.GetCellValue(pt.X, pt.Y))
            End If
        Next pt

        average = If(count = 0, 0, sum / count)
    End Sub

    Private Sub BPivotGrid_CellSelectionChanged(sender As Object, e As EventArgs) Handles BPivotGrid.CellSelectionChanged
        UpdateLabel()

    End Sub

    ''' <summary>
    ''' Alt without Ctrl toggles column grand totals with O and row grand totals with G;
    ''' Ctrl+Shift+P opens a property form on the grid itself.
    ''' </summary>
    Private Sub BPivotGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles BPivotGrid.KeyDown

        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.O
                    BPivotGrid.OptionsView.ShowColumnGrandTotals = Not BPivotGrid.OptionsView.ShowColumnGrandTotals
                Case Keys.G
                    BPivotGrid.OptionsView.ShowRowGrandTotals = Not BPivotGrid.OptionsView.ShowRowGrandTotals
            End Select
        End If

        If e.Control And e.Shift Then
            If e.KeyCode = Keys.P Then
                Dim lForm As New PropertyFormSun(oAplikaciaWin, BPivotGrid)
                lForm.Show()
                Exit Sub
            End If
        End If


    End Sub

    ''' <summary>
    ''' Skipped at design time; save errors are swallowed so the rest of the cleanup always runs,
    ''' then references are dropped and the helper, manager and grid are disposed.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Systemove.IsDesignMode Then Exit Sub

        Try
            CloseAndSave()
        Catch ex As Exception
        End Try
        PomObj = Nothing

        oAplikaciaData = Nothing
        oAplikaciaWin = Nothing
        If Not lStlpceHelper Is Nothing Then
            lStlpceHelper.Dispose()
            lStlpceHelper = Nothing
        End If

        If Not SpravcaRozlozeni Is Nothing Then
            SpravcaRozlozeni.Dispose()
        End If
        SpravcaRozlozeni = Nothing



        If Not BPivotGrid.DataSource Is Nothing Then
            If BPivotGrid.DataSource.GetType().IsAssignableFrom(GetType(IDisposable)) Then
                BPivotGrid.DataSource.Dispose()
            End If
        End If

        If Not BPivotGrid Is Nothing Then
            BPivotGrid.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Chart series are regenerated when the bound pivot data changes, so the pie label settings
    ''' are applied again, here only to labels that really are PieSeriesLabel.
    ''' </summary>
    Private Sub ChartControl1_BoundDataChanged(sender As Object, e As EventArgs) Handles ChartControl1.BoundDataChanged
        Dim l As ViewType = comboChartType.SelectedItem
        If l = ViewType.Pie Or l = ViewType.Pie3D Then
            For Each lSeries As Series In ChartControl1.Series
                If TypeOf lSeries.Label Is DevExpress.XtraCharts.PieSeriesLabel Then
                    Dim lb As PieSeriesLabel = CType(lSeries.Label, PieSeriesLabel)

                    lb.TextPattern = "{A}: {VP:P0}"
                    lb.LineVisibility = DevExpress.Utils.DefaultBoolean.True
                End If
            Next lSeries
        End If
    End Sub

    Private Sub uPanelPivot_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns "BI" in BI mode and an empty string otherwise.
    ''' </summary>
    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return If(BI, "BI", "")
        End Get
    End Property


End Class
