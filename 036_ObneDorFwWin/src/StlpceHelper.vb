' Maps a stored column list (a tZoznamStlpcov with its tStlpec rows) onto a DevExpress grid view,
' banded grid view or pivot grid, and edits those rows through dialogs. Each constructor fixes the
' mode and the target control, then Inicializacia resolves the unit of work, the loaded object
' type and its XPO class info, which all later lookups need. DajZoznamStlpcov finds the list in a
' fixed order: the private list, the application-wide KolekciaStlpcov cache, the database,
' restored defaults, and finally rows generated from the type's metadata. SetGridColumns and the
' pivot routines then walk the existing columns or fields and apply captions, formats, editors,
' summaries and permissions; VecNaKoniecGridView finishes with footers, column renames and the
' Linq select. PreverStlpce writes the shared flags JeEnum and JeString and the column setup that
' follows reads them, so each column must be validated before it is set up.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Holds the per-panel state that the column routines share. Dispose releases only the user
''' collection and its own unit of work; the other references are just cleared.
''' </summary>
Public Class StlpceHelper
    Implements IDisposable

    Public SukromyZoznamStlpcov As ObneDor.Fw.Data.tZoznamStlpcov 'nepovinnny parameter
    Public oGridView As GridView
    ''' <summary>
    ''' Kept as Object, so the DisplayableProperties and DisplayablePropertiesSun accesses below are
    ''' late-bound and resolve only at run time against whatever collection was passed in.
    ''' </summary>
    Private ViewXPcol As Object
    Private oAplikaciaData As Data.AplikaciaData
    Private oAplikaciawin As AplikaciaWin
    Public oPanel As IPanelStlpce
    Public TypNacitavanehoObjektu As Type
    ''' <summary>
    ''' Depth limit for generating rows from metadata: the private DoplnPrednastavene starts at 0
    ''' and exits when its counter equals this value. With 1, a reference member raises the counter
    ''' to 1 and the nested call exits at once, so only top-level members get rows; with 2, one
    ''' level of dotted paths such as "Partner.Nazov" is added.
    ''' </summary>
    Public HlbkaVnorenia As Integer = 1
    Public JePivot As Boolean = False
    Public MamAdminPrava As Boolean
    ''' <summary>
    ''' Set by whichever constructor was used: BIPrehlady, Sablony, GridView or PivoGrid.
    ''' </summary>
    Public TypSpravyStlpcov As enumTypSpravyStlpcov
    Public oUpanelgrid As Win.uPanelGrid        'ak tu budu bindingsource... tak...
    Private pEditUnitOfWork As Data.UnitOfWorkSun
    Private _xPCollectionSun1 As Data.XPCollectionSun(Of ObneDor.Fw.Data.tUzivatelBase)
    Private IsLinqQuery As Boolean = False
    ''' <summary>
    ''' Created in Inicializacia only for Linq panels and handed to the Linq source's SetSelect in
    ''' VecNaKoniecGridView.
    ''' </summary>
    Private LinqStlpce As List(Of String) = Nothing
    Public uow As ObneDor.Fw.Data.UnitOfWorkSun         'iny unit of work ako je vo viewXPColection
    Public CommitUow As Boolean = True                  'commitnut uof of work aj kdyz nenasla parameter
    ''' <summary>
    ''' Written ByRef by PreverStlpce and read afterwards by AddColumn, AddColumnBanded and
    ''' NastavVlastnostiStlpca, so they carry the state of the column validated last; the Full and
    ''' pivot routines reset them to False before each validation.
    ''' </summary>
    Private JeEnum As Boolean = False                   'pomocna premenna pri pridavani stlpcov
    Private JeString As Boolean = False                 'pomocna premenna pri pridavani stlpcov
    Public MaSumary As Boolean = False                  'ak sa zisti sa je nejaky sumary stlpec..tak sa nastavi
    ''' <summary>
    ''' Gates, together with _nenasielvDictionary, the deletion of tStlpec rows that have neither
    ''' Stlpec nor TypPola in VecNaKoniecGridView.
    ''' </summary>
    Private PrazdneStlpce As Boolean = False            'niesu zaznamy v tstlpec... preverit este tento stav...zmazat ich
    Public NedavajDotNetPolia As Boolean = False
    Public ZoznamStlpcov As tZoznamStlpcov = Nothing
    ''' <summary>
    ''' True when the list came from the database or from defaults rather than from the cache;
    ''' DajZoznamStlpcov then caches it, and VecNaKoniecGridView allows the empty-row cleanup only
    ''' in this case.
    ''' </summary>
    Private _nenasielvDictionary As Boolean = False
    Public Bi As Boolean = False
    Public Property myXPClassInfo As XPClassInfo = Nothing
    Public JeBandedGrid As Boolean = False
    ''' <summary>
    ''' Shared editors created once in DajEmptyGrid; PridajStlpceDoView assigns the hyperlink one to
    ''' GridLink rows, and PridajPomTstlpec detects GridLink by comparing a column's editor with
    ''' this same instance.
    ''' </summary>
    Dim repositoryItemHyperLinkEdit1 As RepositoryItemHyperLinkEdit
    Dim repositoryEnumEdit As bRepositoryItemImageComboBox
    ''' <summary>
    ''' Columns refused by NemamOpravnenia are collected here during the For Each over
    ''' oGridView.Columns and removed only after the loop, since removing them while enumerating
    ''' would change the collection mid-iteration.
    ''' </summary>
    Private listStlp As List(Of GridColumn) = Nothing

    ''' <summary>
    ''' Used for BI views: no grid is attached, so the object type comes from the panel. uow is set
    ''' before Inicializacia so that the passed unit of work is kept instead of UowStlpce, and
    ''' Inicializacia must run before getZSF because getZSF needs uow and TypNacitavanehoObjektu.
    ''' </summary>
    Public Sub New(plAplikaciawin As AplikaciaWin, plpanel As IPanelStlpce, luow As Data.UnitOfWorkSun, lSukromyZoznamStlpcov As Data.tZoznamStlpcov)
        TypSpravyStlpcov = enumTypSpravyStlpcov.BIPrehlady
        uow = luow
        oAplikaciawin = plAplikaciawin

        oAplikaciaData = oAplikaciawin.AplikaciaData
        oPanel = plpanel
        SukromyZoznamStlpcov = lSukromyZoznamStlpcov
        Inicializacia()
        ' Without a caller list, a copy of the preset list for this type becomes the private list;
        ' if getZSF finds none, SukromyZoznamStlpcov stays Nothing and DajZoznamStlpcov falls
        ' through to the cache and database lookup.
        If SukromyZoznamStlpcov Is Nothing Then SukromyZoznamStlpcov = getZSF()
        ZoznamStlpcov = DajZoznamStlpcov(False)
        ' DajZoznamStlpcov returns a private list unchanged, so both fields then point at the same
        ' object; when it had to look elsewhere, the found list becomes the private list for later
        ' calls.
        SukromyZoznamStlpcov = ZoznamStlpcov
    End Sub
    'pre pozivanie z formy buduStlpce
    Sub New(plAplikaciawin As AplikaciaWin, plpanel As IPanelStlpce)
        ' Used for the template form: no uow is passed, so Inicializacia falls back to the
        ' application's UowStlpce, and no view collection is set, so the type comes from the
        ' panel.
        TypSpravyStlpcov = enumTypSpravyStlpcov.Sablony
        oAplikaciawin = plAplikaciawin
        oAplikaciaData = oAplikaciawin.AplikaciaData
        oPanel = plpanel
        Inicializacia()
        ZoznamStlpcov = DajZoznamStlpcov(False)
    End Sub

    ''' <summary>
    ''' Grid mode: the view and its data collection are stored before Inicializacia because the
    ''' object type is read from the collection first. The list itself is loaded later by
    ''' SetGridColumns.
    ''' </summary>
    Sub New(ByRef pView As GridView, pViewXPcol As Object, plAplikaciawin As AplikaciaWin, plpanel As IPanelStlpce)
        TypSpravyStlpcov = enumTypSpravyStlpcov.GridView
        oGridView = pView
        ViewXPcol = pViewXPcol
        oAplikaciawin = plAplikaciawin
        oAplikaciaData = oAplikaciawin.AplikaciaData
        oPanel = plpanel
        ' Assigning the interface to a Win.uPanelGrid field converts at run time, so this
        ' constructor expects a panel that is a uPanelGrid; any other panel type makes the
        ' conversion throw.
        oUpanelgrid = plpanel      'ak tu budu bindingsource... tak...
        Inicializacia()
    End Sub

    ''' <summary>
    ''' Looks for the preset list (Prednastaveny "1") for this type and the panel's postfix, falling
    ''' back to the preset with no postfix. A found list is copied through Kopia and re-keyed to the
    ''' panel: its Oid becomes the panel's Oid (Guid.Parse throws if that is not a GUID),
    ''' Prednastaveny becomes 0 and the postfix is the panel's, so it has the shape of the panel
    ''' lists DajZoznamStlpcov looks up. Returns Nothing when neither preset exists.
    ''' </summary>
    Private Function getZSF() As tZoznamStlpcov
        Dim zs As tZoznamStlpcov = Nothing
        Dim sf As tZoznamStlpcov = Nothing
        ' The table key is the full type name from TypNacitavanehoObjektu.ToString, so this needs
        ' a resolved type; the ? placeholders are bound in order to type name, postfix and "1".
        Dim mojkrit As CriteriaOperator = CriteriaOperator.Parse($"{tZoznamStlpcov.FN_Tabulka} = ? and {tZoznamStlpcov.FN_StlpcePostFix} = ? and {tZoznamStlpcov.FN_Prednastaveny} = ?", TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, "1")
        sf = uow.FindObject(Of tZoznamStlpcov)(mojkrit)
        If sf Is Nothing Then
            mojkrit = CriteriaOperator.Parse($"{tZoznamStlpcov.FN_Tabulka} = ? and isnull({tZoznamStlpcov.FN_StlpcePostFix}) and {tZoznamStlpcov.FN_Prednastaveny} = ?", TypNacitavanehoObjektu.ToString, "1")
            sf = uow.FindObject(Of tZoznamStlpcov)(mojkrit)
        End If
        If sf IsNot Nothing Then
            zs = New tZoznamStlpcov(uow)
            zs = sf.Kopia
            zs.Oid = Guid.Parse(oPanel.Oid)
            zs.Prednastaveny = 0
            zs.StlpcePostFix = oPanel.StlpcePostFix
        End If
        Return zs
    End Function

    ''' <summary>
    ''' Pivot mode: keeps the pivot control for the field routines; oGridView stays Nothing here, so
    ''' the grid routines cannot be used with this instance.
    ''' </summary>
    Sub New(ByRef lbPivotGridControl As bPivotGridControl, pViewXPcol As Object, plAplikaciawin As AplikaciaWin, plpanel As IPanelStlpce)
        TypSpravyStlpcov = enumTypSpravyStlpcov.PivoGrid
        oPivotGrid = lbPivotGridControl
        ViewXPcol = pViewXPcol
        oAplikaciawin = plAplikaciawin
        oAplikaciaData = oAplikaciawin.AplikaciaData
        oPanel = plpanel
        Inicializacia()
    End Sub

    ''' <summary>
    ''' Resolves shared state in a fixed order: unit of work, admin flag, object type, class info,
    ''' Linq flag. The type is read from the view collection first, then from the panel's
    ''' DataTypeCollection, then from PomObjectType.
    ''' </summary>
    Private Sub Inicializacia()
        If uow Is Nothing Then uow = oAplikaciaData.UowStlpce

        MamAdminPrava = oAplikaciaData.SpolocneAppData.PovolitSpravovatStlpce
        TypNacitavanehoObjektu = Data.GlobalData.GetCollectionObjectType(ViewXPcol)
        If TypNacitavanehoObjektu Is Nothing AndAlso oPanel IsNot Nothing Then
            TypNacitavanehoObjektu = oPanel.DataTypeCollection
            If TypNacitavanehoObjektu Is Nothing Then TypNacitavanehoObjektu = oPanel.PomObjectType
        End If
        If TypNacitavanehoObjektu IsNot Nothing Then
            ' myXPClassInfo stays Nothing when no type was found; PreverStlpce and GetNazovBandu
            ' receive it as is.
            myXPClassInfo = uow.GetClassInfo(TypNacitavanehoObjektu)
        End If
        If oPanel IsNot Nothing Then
            If oPanel.IsLinqDatasource Then
                LinqStlpce = New List(Of String)
                IsLinqQuery = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list with ZnovaNacitaj True, which replaces a cached entry with the database
    ''' copy, then shows VyberStlpcovKB modally with this helper, so the form sees the fresh
    ''' ZoznamStlpcov. The form is disposed before its result is returned.
    ''' </summary>
    Public Function ZobrazKBFormStlpcov(nacitaj As Boolean, KohoNajst As String) As DialogResult
        ZoznamStlpcov = DajZoznamStlpcov(True)

        Dim frm As New VyberStlpcovKB(oAplikaciawin, Me)
        Dim vysledok As DialogResult = frm.ShowDialog
        frm.Dispose()
        Return vysledok
    End Function

    ''' <summary>
    ''' Reloads the list the same way and lets VyberStlpcovKB restore only the layout without
    ''' showing the form; Using disposes the form afterwards.
    ''' </summary>
    Public Sub RestoreToDefault()
        ZoznamStlpcov = DajZoznamStlpcov(True)
        Using frm As New VyberStlpcovKB(oAplikaciawin, Me)
            frm.ObnovitLenRozlozenie()
        End Using
    End Sub

    Public Function DefinovanieStlpcovForm(nacitaj As Boolean, KohoNajst As String) As DialogResult
        ' Builds the tree dialog around this helper. VyrobTreeView must build the tree before
        ' NacitajTreeZData fills it, and the tree needs at least one root node because Nodes(0) is
        ' used below.
        Dim dlg As New DefinovanieStlpcov(oAplikaciawin, oGridView, TypNacitavanehoObjektu, oPanel)
        dlg.UPanelTreeStlpce1.TypNacitavanehoObjektu = TypNacitavanehoObjektu
        dlg.UPanelTreeStlpce1.oStlpceHelper = Me
        dlg.UPanelTreeStlpce1.BTreeList1.OptionsBehavior.EnableFiltering = True
        dlg.UPanelTreeStlpce1.BTreeList1.OptionsView.ShowAutoFilterRow = True
        dlg.UPanelTreeStlpce1.BTreeList1.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Extended
        dlg.UPanelTreeStlpce1.BTreeList1.OptionsFilter.AllowMRUFilterList = True


        dlg.UPanelTreeStlpce1.VyrobTreeView()
        If nacitaj Then dlg.UPanelTreeStlpce1.NacitajTreeZData()

        'posun o level nizsie

        dlg.UPanelTreeStlpce1.BTreeList1.CollapseAll()
        ' CollapseAll followed by expanding the first root leaves only the first level open.
        dlg.UPanelTreeStlpce1.BTreeList1.Nodes(0).Expanded = True

        'ak nema pre ktore chceme chyt aj focus?
        If Not String.IsNullOrEmpty(KohoNajst) Then
            ' When KohoNajst names a column, focus moves to its node; otherwise the first root is
            ' focused.
            dlg.UPanelTreeStlpce1.NastavFocusTreeList(KohoNajst)
        Else
            dlg.UPanelTreeStlpce1.BTreeList1.FocusedNode = dlg.UPanelTreeStlpce1.BTreeList1.Nodes(0)
        End If


        ' For pivot use, the PivotT and SumaryPivot tree columns are moved to positions 1 and 2,
        ' next to the first column.
        If Me.JePivot Then
            Dim tlccol As DevExpress.XtraTreeList.Columns.TreeListColumn = Nothing
            tlccol = dlg.UPanelTreeStlpce1.BTreeList1.Columns.ColumnByFieldName("PivotT")
            If tlccol IsNot Nothing Then tlccol.VisibleIndex = 1
            tlccol = dlg.UPanelTreeStlpce1.BTreeList1.Columns.ColumnByFieldName("SumaryPivot")
            If tlccol IsNot Nothing Then tlccol.VisibleIndex = 2
        End If

        dlg.ShowDialog()
        Return dlg.DialogResult
    End Function

    ''' <summary>
    ''' Removes the cached list whose key is the lower-cased name followed by the panel's
    ''' StlpcePostFix and Oid, the same key that NajdiZoznamDictionaryStlpcov and
    ''' PridajZoznamDictionaryStlpcov build. Example: name "Obj.Typ", postfix "_p" and Oid "1a" give
    ''' "obj.typ_p1a"; only the name is lower-cased. Returns True only when an entry was removed.
    ''' </summary>
    Public Function ZmazvZoznamDictionaryStlpcov(lNazov As String, lAplikaciaData As Data.AplikaciaData) As Boolean
        Dim lKluc As String = lNazov.ToLower
        If lAplikaciaData.KolekciaStlpcov.ContainsKey(lKluc & oPanel.StlpcePostFix & oPanel.Oid) Then
            lAplikaciaData.KolekciaStlpcov.Remove(lKluc & oPanel.StlpcePostFix & oPanel.Oid)
            Return True
        Else : Return False
        End If

    End Function


    ''' <summary>
    ''' Keeps one column per FieldName: for each name that occurs more than once, the first column
    ''' in collection order is made visible and the rest are removed from the view and disposed.
    ''' Example: columns A, B, A, A leave A (visible) and B. The matches are copied with ToList
    ''' before the removals, so the inner loop does not enumerate the collection it changes.
    ''' </summary>
    Sub odstranDuplicity()


        Dim lstlpcegrid = oGridView.Columns
        Dim grGrid As IEnumerable(Of IGrouping(Of String, GridColumn)) = lstlpcegrid.GroupBy(Function(x) x.FieldName)
        Dim duplPridane As Integer = 0
        For Each _group As IGrouping(Of String, GridColumn) In grGrid
            If _group.Count > 1 Then
                Dim lcolv As IEnumerable(Of GridColumn) = (From c As GridColumn In oGridView.Columns Where c.FieldName = _group.Key).ToList
                duplPridane = 0
                For Each lx As GridColumn In lcolv
                    duplPridane += 1
                    If duplPridane = 1 Then 'prvy stlpec necha
                        lx.Visible = True
                    Else
                        oGridView.Columns.Remove(lx)
                        lx.Dispose()
                    End If
                Next
            End If
        Next
    End Sub


    ''' <summary>
    ''' Applies the stored list to columns already in the view. It returns without touching the
    ''' view, VecNaKoniecGridView included, when there is no list or the list has no rows. popracMa
    ''' is passed through so that matched columns are tagged with an empty string. Columns that the
    ''' permission check put in listStlp are removed only after the per-column loop ends.
    ''' </summary>
    Public Sub SetGridColumns(popracMa As Boolean)
        ZoznamStlpcov = DajZoznamStlpcov(False)
        If ZoznamStlpcov Is Nothing Then
            Exit Sub
        End If
        If ZoznamStlpcov.Stlpce.Count = 0 Then Exit Sub

        If listStlp Is Nothing Then listStlp = New List(Of GridColumn)
        listStlp.Clear()


        ' The banded routine casts every column to BandedGridColumn, so it is chosen only for a
        ' BandedGridView.
        If TypeOf (oGridView) Is DevExpress.XtraGrid.Views.BandedGrid.BandedGridView Then
            SetGridColumnsBandedGridView(popracMa)
        Else
            SetGridColumnsGridView(popracMa)
        End If
        If listStlp.Count > 0 Then
            For Each lcol In listStlp
                oGridView.Columns.Remove(lcol)
            Next
            listStlp.Clear()
        End If
        VecNaKoniecGridView()
    End Sub

    ''' <summary>
    ''' Creates the two shared editors once per helper and registers them with the grid, then adds
    ''' an OID column bound to TableBaseSun.FN_Oid. It must run before GridLink columns are set up,
    ''' otherwise PridajStlpceDoView assigns a Nothing editor. Each call adds another OID column;
    ''' odstranDuplicity collapses such repeats.
    ''' </summary>
    Friend Sub DajEmptyGrid()
        If repositoryItemHyperLinkEdit1 Is Nothing Then
            repositoryItemHyperLinkEdit1 = New RepositoryItemHyperLinkEdit
            repositoryItemHyperLinkEdit1.Name = "RIHLE_FIELD"
            oGridView.GridControl.RepositoryItems.Add(repositoryItemHyperLinkEdit1)
        End If
        If repositoryEnumEdit Is Nothing Then
            repositoryEnumEdit = New bRepositoryItemImageComboBox
            repositoryEnumEdit.Name = "RIENUM_FIELD"

            oGridView.GridControl.RepositoryItems.Add(repositoryEnumEdit)
        End If

        If TypeOf (oGridView) Is BandedGridView Then
            Dim bandedGridColumn As BandedGridColumn = New BandedGridColumn

            bandedGridColumn.FieldName = Data.TableBaseSun.FN_Oid
            bandedGridColumn.Caption = "OID"

            oGridView.Columns.Add(bandedGridColumn)
            ' JeBandedGrid later decides whether new columns are created as BandedGridColumn and
            ' which Full routine OpravaZaznamuGTitlePG calls.
            JeBandedGrid = True
        Else
            Dim bandedGridColumn As GridColumn = New GridColumn

            bandedGridColumn.FieldName = Data.TableBaseSun.FN_Oid
            bandedGridColumn.Caption = "OID"

            oGridView.Columns.Add(bandedGridColumn)
        End If

    End Sub

    ''' <summary>
    ''' Light pass for banded views: an existing column whose FieldName matches a stored row is
    ''' accepted if the row has an expression or if PreverStlpce finds the path on the class. A
    ''' refused permission overrides acceptance and queues the column for removal. Accepted columns
    ''' only get their caption and rename here, not formats.
    ''' </summary>
    Public Sub SetGridColumnsBandedGridView(popracMa As Boolean)
        Dim lPridat As Boolean = False
        Dim StlpecRow As tStlpec = Nothing
        Dim lstlpec As String
        Dim ci As XPMemberInfo = Nothing
        For Each col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn In oGridView.Columns
            lstlpec = col.FieldName
            StlpecRow = dajSTlpecZZoznamu(lstlpec)
            If StlpecRow IsNot Nothing Then
                lPridat = False
                ci = Nothing
                If StlpecRow.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
                    lPridat = True
                ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, StlpecRow.Stlpec, JeString, JeEnum, ci) Then  'overovanie zo stavom ak FN nesedi su vtedy null znaky a teda sa prasne
                    lPridat = True
                End If
                If NemamOpravnenia(StlpecRow) Then
                    lPridat = False
                    listStlp.Add(col)
                End If
                If lPridat Then
                    AddColumnBandedLitel(StlpecRow, col, ci)
                    If popracMa Then col.Tag = "" 'zaradi ho ako najden
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Light pass for plain grid views, with the same acceptance rules as the banded pass, plus
    ''' universal formats and filter settings taken from the member info that PreverStlpce returns.
    ''' </summary>
    Public Sub SetGridColumnsGridView(popracMa As Boolean)
        Dim lPridat As Boolean = False
        Dim StlpecRow As tStlpec = Nothing
        Dim lstlpec As String
        Dim ci As XPMemberInfo = Nothing
        For Each col As GridColumn In oGridView.Columns
            lstlpec = col.FieldName
            StlpecRow = dajSTlpecZZoznamu(lstlpec)
            ' Reset for each column so that an enum found on a previous column does not reach
            ' NastavVlastnostiStlpca through AddColumnLitel.
            JeEnum = False
            If StlpecRow IsNot Nothing Then
                lPridat = False
                ci = Nothing
                If StlpecRow.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
                    lPridat = True
                ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, StlpecRow.Stlpec, JeString, JeEnum, ci) Then  'overovanie zo stavom ak FN nesedi su vtedy null znaky a teda sa prasne
                    lPridat = True
                End If
                If NemamOpravnenia(StlpecRow) Then
                    lPridat = False
                    listStlp.Add(col)
                End If
                If lPridat Then
                    AddColumnLitel(StlpecRow, col, ci)
                    If popracMa Then col.Tag = "" 'zaradi ho ako najden
                End If
                ' Runs for every matched row, accepted or not, after the caption step, so a format
                ' from FormatFieldAttribute replaces the format the column had.
                If StlpecRow.ExpresionVyraz.IsEmpty Then
                    Dim universalnyFormat As String = DajUniversalFormat(ci, StlpecRow.Stlpec)
                    If universalnyFormat IsNot Nothing Then col.DisplayFormat.FormatString = universalnyFormat
                End If
                ' ci is set only when PreverStlpce succeeded; Int64 columns filter by displayed
                ' text, and Decimal columns show the Excel filter's value list instead of ranges.
                If ci IsNot Nothing Then
                    If ci.StorageType Is GetType(Int64) Then
                        col.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
                    End If
                    If ci.StorageType Is GetType(Decimal) Then
                        col.OptionsFilter.PopupExcelFilterNumericValuesTabFilterType = ExcelFilterNumericValuesTabFilterType.List
                    End If

                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the first row whose Stlpec equals the field name and ignores later duplicates;
    ''' returns Nothing when there is no list, no rows or no match.
    ''' </summary>
    Friend Function dajSTlpecZZoznamu(lAkyFieldName As String) As tStlpec
        If IsNothing(ZoznamStlpcov?.Stlpce) Then Return Nothing
        Dim VratSTlpec As tStlpec = Nothing
        VratSTlpec = ZoznamStlpcov.Stlpce.FirstOrDefault(Function(x) x.Stlpec = lAkyFieldName)
        Return VratSTlpec

    End Function

    ''' <summary>
    ''' Returns True when the current user may NOT see the column. The checks run in order: a user
    ''' with IgnorovatOpravnenia access sees everything; a Nothing row is allowed; a failed
    ''' attribute check refuses; an empty Opravnenia allows; otherwise the comma list must contain
    ''' the ID of the user or of the user's group. Example: Opravnenia "12, 7" with group ID "7"
    ''' splits into "12" and " 7"; the trimmed "7" matches, so the result is False.
    ''' </summary>
    Function NemamOpravnenia(lTStlpec As tStlpec) As Boolean
        If oAplikaciaData.AktualnyUzivatel?.Pristup("IgnorovatOpravnenia") = ePristup.Povoleny Then Return False
        If lTStlpec Is Nothing Then Return False
        Dim MamOpravnenie As Boolean = False
        If Data.GlobalData.OpravnenieZAtributu(lTStlpec) = False Then Return True
        If String.IsNullOrEmpty(lTStlpec.Opravnenia) Then Return False
        If Not String.IsNullOrEmpty(lTStlpec.Opravnenia) Then
            Dim lSkupiny = lTStlpec.Opravnenia.Split(CType(",", Char))
            Dim lJeVSkupine = lSkupiny.Any(Function(x) x.Trim = Data.AplikaciaData.IDAktUzivatel OrElse x.Trim = Data.AplikaciaData.IDAktSkupinaUzivatel)
            If Not lJeVSkupine Then MamOpravnenie = True
        End If
        Return MamOpravnenie
    End Function

    ''' <summary>
    ''' Full setup of one banded column after an edit: the flags are reset, the row is validated as
    ''' in the light pass, and AddColumnBanded applies formats, band placement and editors. No
    ''' permission check is made here.
    ''' </summary>
    Public Sub pridajStlpecGridBandedViewFull(col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn, lTStlpec As tStlpec)
        Dim ci As XPMemberInfo = Nothing
        JeString = False
        JeEnum = False
        Dim lPridat = False
        If lTStlpec.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(lTStlpec.ExpresionVyraz) Then
            lPridat = True
        ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, lTStlpec.Stlpec, JeString, JeEnum, ci) Then
            lPridat = True
        End If
        If lPridat Then
            AddColumnBanded(lTStlpec, col, ci)
        End If

    End Sub
    ''' <summary>
    ''' Same as the banded variant, for a plain GridColumn; AddColumn also adds the column to the
    ''' view and applies the Linq and rename handling.
    ''' </summary>
    Public Sub pridajStlpecGridViewFull(col As DevExpress.XtraGrid.Columns.GridColumn, lTStlpec As tStlpec)
        Dim ci As XPMemberInfo = Nothing
        JeString = False
        JeEnum = False
        Dim lPridat = False
        If lTStlpec.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(lTStlpec.ExpresionVyraz) Then
            lPridat = True
        ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, lTStlpec.Stlpec, JeString, JeEnum, ci) Then
            lPridat = True
        End If
        If lPridat Then

            AddColumn(lTStlpec, col, ci)
        End If

    End Sub
    ''' <summary>
    ''' Final step after the columns are set: optional cleanup of empty tStlpec rows for admins,
    ''' footer height and summaries, columns from ChangeColumnsDict, and the Linq select.
    ''' </summary>
    Public Sub VecNaKoniecGridView()
        If MamAdminPrava Then
            'ak nenayiela taka to spravime... inac maze
            If PrazdneStlpce Then
                If _nenasielvDictionary Then
                    ' The cleanup deletes every tStlpec whose Stlpec and TypPola are both null,
                    ' not just the rows of this list, and commits uow at once.
                    Dim lstlpce As New XPCollection(Of tStlpec)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("isnull(Stlpec) and isnull(TypPola)"), New SortProperty() {})
                    uow.Delete(lstlpce)
                    uow.CommitChanges()
                End If
            End If
        End If
        ' Footer rows get the same height as data rows.
        oGridView.FooterPanelHeight = oGridView.RowHeight
        ZistiaZapniSumary()

        ' Entries not yet bound to a column are matched by key without regard to case; with
        ' AutomatickyPridavat, a missing column is created with the class that matches
        ' JeBandedGrid. Example: key "partner.nazov" matches a column "Partner.Nazov", which is
        ' renamed to NewFieldName, captioned and bound through v.Value.Column, so later calls skip
        ' that entry.
        If oPanel.ChangeColumnsDict IsNot Nothing Then
            For Each v In oPanel.ChangeColumnsDict

                If v.Value.Column Is Nothing Then
                    Dim col As GridColumn = (From x As DevExpress.XtraGrid.Columns.GridColumn In oGridView.Columns
                                             Where x.FieldName.ToUpper = v.Key.ToString.ToUpper).FirstOrDefault

                    If v.Value.AutomatickyPridavat AndAlso col Is Nothing Then
                        If Not JeBandedGrid Then
                            col = New GridColumn
                        Else
                            col = New BandedGridColumn
                        End If
                    End If
                    If col IsNot Nothing Then
                        col.Visible = True
                        col.FieldName = v.Value.NewFieldName
                        col.Caption = v.Value.ColumCaption
                        oGridView.Columns.Add(col)
                        v.Value.Column = col
                    End If
                End If

            Next
        End If

        ' The exact type check means a subclass of LinqInstantFeedbackSourceSun does not match;
        ' the select is set only for Linq panels, where LinqStlpce exists.
        If ViewXPcol IsNot Nothing AndAlso ViewXPcol.GetType Is GetType(Data.LinqInstantFeedbackSourceSun) Then
            'potrebujem zacat skladat select pre datasource ktory vracia pole premennych
            If IsLinqQuery Then
                'create select
                DirectCast(ViewXPcol, Data.LinqInstantFeedbackSourceSun).QueryHelper.SetSelect(LinqStlpce)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Recomputes MaSumary from the view itself, overriding any value PridajStlpceDoView set, and
    ''' mirrors it to the panel. With any summary, group footers show for expanded groups and the
    ''' footer is on; otherwise both are hidden.
    ''' </summary>
    Public Sub ZistiaZapniSumary()
        Dim lMaSumary = (oGridView.Columns.Cast(Of GridColumn).FirstOrDefault(Function(r) r.SummaryItem.SummaryType <> SummaryItemType.None) IsNot Nothing)
        If lMaSumary Then
            MaSumary = True
        Else
            MaSumary = False
        End If
        If MaSumary Then
            oPanel.MaSumary = True
            oGridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
            oGridView.OptionsView.ShowFooter = True
        Else
            oPanel.MaSumary = False
            oGridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
            oGridView.OptionsView.ShowFooter = False
        End If


    End Sub

    ''' <summary>
    ''' The ChangeColumnsDict entry is bound to the column before FieldName changes, because the
    ''' lookup key is the old field name.
    ''' </summary>
    Public Sub AddColumnBandedLitel(StlpecRow As tStlpec, col As BandedGridColumn, ByRef lClassInfoMembre As XPMemberInfo)
        col.Caption = DajNadpisStlpca(StlpecRow)
        If oPanel.ChangeColumnsDict IsNot Nothing Then
            If oPanel.ChangeColumnsDict.ContainsKey(col.FieldName) Then
                oPanel.ChangeColumnsDict(col.FieldName).Column = col
                col.FieldName = oPanel.ChangeColumnsDict(col.FieldName).NewFieldName
            End If
        End If
    End Sub
    ''' <summary>
    ''' Full banded setup: view properties come from the row, then the band is chosen from the
    ''' BandAttribute of the path's first member, or else the main band "hlavne" with a hidden
    ''' caption is used. Tag is cleared so the column no longer carries the light pass's mark.
    ''' </summary>
    Public Sub AddColumnBanded(alTStlpec As tStlpec, col As BandedGridColumn, ByRef lClassInfoMembre As XPMemberInfo)
        If JeEnum Then
            col.AppearanceCell.TextOptions.Reset()
            col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        End If
        PridajStlpceDoView(alTStlpec, col, lClassInfoMembre)
        Dim bnt = GetNazovBandu(myXPClassInfo, col.FieldName)
        If bnt IsNot Nothing Then
            ' A band without an Id falls back to its name as the band key.
            Dim lID = IIf(String.IsNullOrEmpty(bnt.Id), bnt.Nazov, bnt.Id).ToString
            AddColumnBanded(True, col, bnt.Nazov, lID, False, lClassInfoMembre)
        Else
            AddColumnBanded(True, col, My.Resources.Hlavné, "hlavne", True, lClassInfoMembre)

        End If
        col.Tag = Nothing
        NastavVlastnostiStlpca(col, lClassInfoMembre)
    End Sub




    ''' <summary>
    ''' Reads BandAttribute from the first segment of the path only: "Partner.Adresa.Mesto" looks up
    ''' the member "Partner". Id receives the raw name before Nazov is replaced by its localized
    ''' text, so the band key does not depend on the language. Returns Nothing when class info,
    ''' member or attribute is missing.
    ''' </summary>
    Public Function GetNazovBandu(myXPClassInfo As DevExpress.Xpo.Metadata.XPClassInfo, lstlpec As String) As Data.BandAttribute
        Dim arr As String() = Split(lstlpec, ".")
        Dim bst As Data.BandAttribute = Nothing
        If myXPClassInfo IsNot Nothing Then
            Dim ci As DevExpress.Xpo.Metadata.XPMemberInfo = myXPClassInfo.FindMember(arr(0))
            If ci IsNot Nothing Then
                If ci.HasAttribute(GetType(Data.BandAttribute)) Then
                    bst = CType(ci.GetAttributeInfo(GetType(Data.BandAttribute)), Data.BandAttribute)
                    bst.Id = bst.Nazov
                    bst.Nazov = Data.BandAttribute.GetLocalizedBandAttribute(bst.Nazov)
                End If
            End If
        End If
        Return bst
    End Function

    ''' <summary>
    ''' Looks up the band by lBandID and creates and adds it when missing; name and caption are set
    ''' on every call. With lMaStlpec True, a column already owned by a band keeps that band; with
    ''' False, the column is added to this band's Columns.
    ''' </summary>
    Private Sub AddColumnBanded(lMaStlpec As Boolean, col As BandedGridColumn, lnazov As String, lBandID As String, jeHlavny As Boolean, ByRef lClassInfoMembre As XPMemberInfo)
        Dim lBand As GridBand
        Dim lBGV = DirectCast(oGridView, BandedGridView)
        lBand = lBGV.Bands.Item(lBandID)
        Dim lPridat As Boolean = False
        If lBand Is Nothing Then
            lBand = New GridBand
            lPridat = True
        End If
        lBand.Name = lBandID
        lBand.Caption = lnazov
        If jeHlavny Then lBand.OptionsBand.ShowCaption = False
        If lPridat Then lBGV.Bands.Add(lBand)
        If lMaStlpec Then
            If col.OwnerBand Is Nothing Then col.OwnerBand = lBand
        Else
            lBand.Columns.Add(col)
        End If
        NastavVlastnostiStlpca(col, lClassInfoMembre)
    End Sub

    ''' <summary>
    ''' The caption comes from DajNadpisStlpca, then the properties are set; a ChangeColumnsDict
    ''' entry replaces both caption and FieldName and is bound to the column.
    ''' </summary>
    Public Sub AddColumnLitel(StlpecRow As tStlpec, col As GridColumn, ByRef lClassInfoMembre As XPMemberInfo)
        col.Caption = DajNadpisStlpca(StlpecRow)
        NastavVlastnostiStlpca(col, lClassInfoMembre)
        If oPanel.ChangeColumnsDict IsNot Nothing Then
            Dim lcolname As String = col.FieldName
            If oPanel.ChangeColumnsDict.ContainsKey(lcolname) Then
                Dim changecol As ChangeSunColumn = oPanel.ChangeColumnsDict(lcolname)
                changecol.Column = col
                col.Caption = changecol.ColumCaption
                col.FieldName = changecol.NewFieldName
            End If
        End If
    End Sub
    ''' <summary>
    ''' Boolean columns filter by a value list. For enums, a new image combo box is created on each
    ''' call and named after the field with dots replaced, e.g. "Stav.Typ" gives "bRIICB_Stav_Typ".
    ''' When SkratkaJazyka is 1, the items come from AddEnum on the member type; otherwise
    ''' EnumHelper fills them from the column type.
    ''' </summary>
    Private Sub NastavVlastnostiStlpca(col As GridColumn, ByRef lClassInfoMembre As XPMemberInfo)
        If col.ColumnType Is GetType(Boolean) Then
            col.OptionsFilter.FilterPopupMode = FilterPopupMode.List
        End If
        If JeEnum Then
            Dim la As New bRepositoryItemImageComboBox
            la.Name = "bRIICB_" & col.FieldName.Replace(".", "_")

            If Not oAplikaciaData.SpolocneAppBase.SkratkaJazyka = 1 Then
                Data.EnumHelper.FillRepositoryImageComboBoxWithEnum(la, col.ColumnType)
            Else
                la.Items.AddEnum(lClassInfoMembre.MemberType)
            End If

            col.View.GridControl.RepositoryItems.Add(la)

            col.ColumnEdit = la
            ZarovnajEnum(col)
        End If
    End Sub

    ''' <summary>
    ''' Full setup for a plain grid column, which is also added to the view. For Linq sources,
    ''' dotted paths become underscore names, e.g. "Partner.Nazov" becomes "Partner_Nazov", and the
    ''' ChangeColumnsDict lookup that follows uses the underscored name.
    ''' </summary>
    Public Sub AddColumn(alTStlpec As tStlpec, col As GridColumn, ByRef lClassInfoMembre As XPMemberInfo)
        PridajStlpceDoView(alTStlpec, col, lClassInfoMembre)
        If JeEnum Then ZarovnajEnum(col)
        If IsLinqQuery Then
            col.FieldName = col.FieldName.Replace(".", "_")
        End If
        oGridView.Columns.Add(col)
        If oPanel.ChangeColumnsDict IsNot Nothing Then
            If oPanel.ChangeColumnsDict.ContainsKey(col.FieldName) Then
                oPanel.ChangeColumnsDict(col.FieldName).Column = col
                col.FieldName = oPanel.ChangeColumnsDict(col.FieldName).NewFieldName
            End If
        End If

        If JeEnum Then
            'decode enum a pridaj item
            If lClassInfoMembre IsNot Nothing Then
                Dim la As New bRepositoryItemImageComboBox
                la.Name = "RIICB_" & col.FieldName.Replace(".", "_")
                la.Items.AddEnum(lClassInfoMembre.MemberType)
                oGridView.GridControl.RepositoryItems.Add(la)
                col.ColumnEdit = la
            End If
        End If
        col.Tag = Nothing
        NastavVlastnostiStlpca(col, lClassInfoMembre)
    End Sub




    Private Sub ZarovnajEnum(col As GridColumn)
        ' Reset clears earlier text options before the enum cell and header are set to Near.
        col.AppearanceCell.TextOptions.Reset()
        col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
    End Sub

    ''' <summary>
    ''' Raised by DajUniversalFormat for each member with FormatFieldAttribute; Format is ByRef, so
    ''' a handler can replace the returned format.
    ''' </summary>
    Public Event FieldFormatSet(Stlpec As String, SunFormat As Data.eFormatField, ByRef Format As String)

    ''' <summary>
    ''' Returns a format only for members with FormatFieldAttribute. The attribute's eFormatField is
    ''' looked up in the application's FormatDict, which is initialized once when empty, and the
    ''' result is stored per column in the panel's FormatColumnsDict. When the column is already in
    ''' FormatColumnsDict, the lookup is skipped, so the FieldFormatSet handler receives Nothing and
    ''' alone decides the result. Returns Nothing without a panel or member info.
    ''' </summary>
    Function DajUniversalFormat(lClassInfoMembre As DevExpress.Xpo.Metadata.XPMemberInfo, lStlpec As String) As String
        Dim _UniversalFormat As String = Nothing
        If oPanel Is Nothing Then Return Nothing
        If Not lClassInfoMembre Is Nothing Then
            If lClassInfoMembre.HasAttribute(GetType(Data.FormatFieldAttribute)) Then
                If oPanel.FormatColumnsDict Is Nothing Then oPanel.FormatColumnsDict = New Dictionary(Of String, String)
                Dim ReportAttributeInfo As Data.FormatFieldAttribute = CType(lClassInfoMembre.GetAttributeInfo(GetType(Data.FormatFieldAttribute)), Data.FormatFieldAttribute)
                Dim FormatFieldName As Data.eFormatField = ReportAttributeInfo.FormatFieldName
                Dim SunFormatDict = oPanel.Aplikaciadata.SpolocneAppData.FormatDict

                If SunFormatDict.Count = 0 Then
                    oPanel.Aplikaciadata.InitFormatDict()
                End If
                If Not oPanel.FormatColumnsDict.ContainsKey(lStlpec) Then
                    'v slovniku nie su formaty nahraj vnom
                    If SunFormatDict.ContainsKey(FormatFieldName) Then
                        _UniversalFormat = SunFormatDict.Item(FormatFieldName)
                        oPanel.FormatColumnsDict.Add(lStlpec, _UniversalFormat)
                    End If
                End If
                RaiseEvent FieldFormatSet(lStlpec, FormatFieldName, _UniversalFormat)
            End If
        End If

        Return _UniversalFormat

    End Function
    ''' <summary>
    ''' Applies a stored row to a column: editor, format and alignment chosen by the TypPola type
    ''' name, caption, field name, unbound expression and summary; the column is made read-only at
    ''' the end. A GridLink row with no Stlpec returns right after the editor is set and changes
    ''' nothing else.
    ''' </summary>
    Private Sub PridajStlpceDoView(StlpecRow As tStlpec, col As GridColumn, ByRef ci As XPMemberInfo)
        If StlpecRow.GridLink Then
            If StlpecRow.Stlpec Is Nothing Then Exit Sub
            col.ColumnEdit = repositoryItemHyperLinkEdit1
        Else : col.ColumnEdit = Nothing
        End If
        Select Case StlpecRow.TypPola
            Case "System.Boolean"
                col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                col.AppearanceHeader.Options.UseTextOptions = True
                Exit Select
            ' TimeSpan values use a DateTime format, by default "HH:mm".
            Case "System.TimeSpan"
                col.DisplayFormat.FormatType = FormatType.DateTime
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = "HH:mm"
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                col.AppearanceHeader.Options.UseTextOptions = True
                Exit Select
            ' For decimals an explicit FormatPola wins; otherwise the two-decimal default is used,
            ' and for non-expression rows a universal format replaces it.
            Case "System.Decimal"
                col.DisplayFormat.FormatType = FormatType.Numeric
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = SpolFun.NastavFormatCisla(2)
                    If StlpecRow.ExpresionVyraz.IsEmpty Then
                        Dim universalnyFormat As String = DajUniversalFormat(ci, StlpecRow.Stlpec)
                        If universalnyFormat IsNot Nothing Then col.DisplayFormat.FormatString = universalnyFormat
                    End If
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
                Exit Select
            Case "System.Int64"
                col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
                Exit Select
            Case "System.Int32"
                col.DisplayFormat.FormatType = FormatType.Numeric
                col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
                Exit Select
            Case "System.Double"
                col.DisplayFormat.FormatType = FormatType.Numeric
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = SpolFun.NastavFormatCisla(2)
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
                Exit Select
            Case "System.DateTime"
                col.DisplayFormat.FormatType = FormatType.DateTime
                col.OptionsFilter.FilterPopupMode = FilterPopupMode.Excel

                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = "dd.MM.yyyy"
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola

                End If
            Case "System.String"
                col.DisplayFormat.FormatType = FormatType.Custom
                col.DisplayFormat.FormatString = StlpecRow.FormatPola
                col.OptionsFilter.FilterPopupMode = FilterPopupMode.Excel

            Case Else
                If Not (String.IsNullOrEmpty(StlpecRow.FormatPola)) Then col.DisplayFormat.FormatString = StlpecRow.FormatPola
                col.OptionsFilter.FilterPopupMode = FilterPopupMode.Excel

        End Select
        col.Caption = DajNadpisStlpca(StlpecRow)
        col.FieldName = StlpecRow.Stlpec
        ' Expression rows become unbound columns whose type comes from dajUnboundtyp; e.g. TypPola
        ' "System.Int32" gives UnboundColumnType.Decimal.
        If StlpecRow.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
            Dim typUnboundType = dajUnboundtyp(StlpecRow.TypPola)
            col.UnboundType = typUnboundType
            col.UnboundExpression = StlpecRow.ExpresionVyraz
            col.ShowUnboundExpressionMenu = True
        End If

        ' Sum and average show two decimals. MaSumary is set here, and ZistiaZapniSumary later
        ' recomputes it from the view.
        If StlpecRow.SumaryPola <> Data.EnumSumary.ziadny Then

            Select Case StlpecRow.SumaryPola
                Case Data.EnumSumary.Suma
                    col.SummaryItem.SummaryType = SummaryItemType.Sum
                    col.SummaryItem.DisplayFormat = "{0:n2}"
                Case Data.EnumSumary.Priemer
                    col.SummaryItem.SummaryType = SummaryItemType.Average
                    col.SummaryItem.DisplayFormat = My.Resources.Priem_0_n2
                Case Data.EnumSumary.Pocet
                    col.SummaryItem.SummaryType = SummaryItemType.Count
                    col.SummaryItem.DisplayFormat = My.Resources.Poč_0
                Case Data.EnumSumary.Maximova
                    col.SummaryItem.SummaryType = SummaryItemType.Max
                    col.SummaryItem.DisplayFormat = "Max: {0}"

                Case Data.EnumSumary.Minimova
                    col.SummaryItem.SummaryType = SummaryItemType.Min
                    col.SummaryItem.DisplayFormat = "Min: {0}"
            End Select
            MaSumary = True
        Else
            ' With no stored summary, a previous one is cleared along with its format, so removing
            ' a summary in the editor also removes it from the footer.
            If col.SummaryItem.SummaryType <> SummaryItemType.None Then
                col.SummaryItem.SummaryType = SummaryItemType.None
                col.SummaryItem.DisplayFormat = "" ' nech prepise aj editoru
            End If
        End If
        col.OptionsColumn.AllowEdit = False
    End Sub

    ''' <summary>
    ''' Maps an unbound type back to a type name; types without a case, such as Integer or Object,
    ''' give "System.String". The round trip loses detail: "System.Int32" goes to Decimal and comes
    ''' back as "System.Decimal".
    ''' </summary>
    Function dajstringZUnboundtyp(lTypPola As UnboundColumnType) As String
        Dim vratTyp As String = "System.String"
        Select Case lTypPola
            Case UnboundColumnType.Boolean
                vratTyp = ("System.Boolean")
            Case UnboundColumnType.DateTime
                vratTyp = ("System.DateTime")
            Case UnboundColumnType.Decimal
                vratTyp = ("System.Decimal")
            Case UnboundColumnType.String
                vratTyp = ("System.String")
        End Select
        Return vratTyp

    End Function

    ''' <summary>
    ''' All numeric type names map to Decimal and TimeSpan maps to DateTime; any other name, Nothing
    ''' included, gives String.
    ''' </summary>
    Function dajUnboundtyp(lTypPola As String) As UnboundColumnType
        Dim vratTyp As UnboundColumnType = UnboundColumnType.String
        Select Case lTypPola
            Case ("System.Boolean")
                vratTyp = UnboundColumnType.Boolean
            Case ("System.TimeSpan")
                vratTyp = UnboundColumnType.DateTime
            Case ("System.Decimal")
                vratTyp = UnboundColumnType.Decimal
            Case ("System.Int64")
                vratTyp = UnboundColumnType.Decimal
            Case ("System.Int32")
                vratTyp = UnboundColumnType.Decimal
            Case ("System.Double")
                vratTyp = UnboundColumnType.Decimal
            Case ("System.DateTime")
                vratTyp = UnboundColumnType.DateTime
            Case ("System.String")
                vratTyp = UnboundColumnType.String
        End Select
        Return vratTyp
    End Function
    ''' <summary>
    ''' Vypocita nadpis column...priorita: GridCaptionVL, nadpis podla jazyka, stlpec
    ''' </summary>
    ''' <param name = "StlpecRow" ></param >
    ''' <returns></returns>
    Public Function DajNadpisStlpca(StlpecRow As tStlpec) As String
        Dim lNadpis As String = ""
        ' The application data comes from the row's own session, which must be a UnitOfWorkSun or
        ' the cast throws. When GridCaptionVL is empty, the Slovak or English caption is used
        ' according to the language, and for other languages the path is used directly. Example:
        ' empty VL, English, empty GridCaptionEN gives Stlpec, e.g. "Partner.Nazov".
        Dim lAplikaciaData As Data.AplikaciaData = CType(StlpecRow.Session, Data.UnitOfWorkSun).AplikaciaData
        If Not String.IsNullOrEmpty(StlpecRow.GridCaptionVL) Then
            lNadpis = StlpecRow.GridCaptionVL
        Else
            If lAplikaciaData.SpolocneAppBase.SkratkaJazyka = eTypJazyka.Slovensky Then
                lNadpis = StlpecRow.GridCaptionSK
            ElseIf lAplikaciaData.SpolocneAppBase.SkratkaJazyka = eTypJazyka.Angličtina Then
                lNadpis = StlpecRow.GridCaptionEN
            End If
        End If
        If String.IsNullOrEmpty(lNadpis) Then lNadpis = StlpecRow.Stlpec
        Return lNadpis
    End Function

    ''' <summary>
    ''' A private list is returned as is and ZnovaNacitaj is ignored; without a type the result is
    ''' Nothing. Otherwise the cache is tried, then the database list with Prednastaveny 0 for the
    ''' panel's Oid, then restored or generated defaults, and the result is cached whenever it did
    ''' not come from the cache.
    ''' </summary>
    Public Function DajZoznamStlpcov(ZnovaNacitaj As Boolean) As tZoznamStlpcov
        Dim VratStlpec As tZoznamStlpcov = Nothing
        If Not SukromyZoznamStlpcov Is Nothing Then
            VratStlpec = SukromyZoznamStlpcov
            Return VratStlpec
        Else
            If TypNacitavanehoObjektu Is Nothing Then
                Return VratStlpec
            End If
            ' NajdiZoznamDictionaryStlpcov drops deleted or unreadable entries and returns Nothing
            ' for them, so they are rebuilt below.
            VratStlpec = NajdiZoznamDictionaryStlpcov(TypNacitavanehoObjektu?.ToString, oAplikaciaData)
            If VratStlpec Is Nothing Then
                Dim mojkrit As CriteriaOperator
                mojkrit = Data.GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, 0, oPanel.Oid)
                VratStlpec = uow.FindObject(Of tZoznamStlpcov)(mojkrit)
                _nenasielvDictionary = True
            Else
                ' On reload the database copy replaces the cached one; VratStlpec must be found
                ' here, since JeVolnyZoznam is read without a check. Free lists stay in memory
                ' only.
                If ZnovaNacitaj Then
                    _nenasielvDictionary = False
                    Dim mojkrit = Data.GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, 0, oPanel.Oid)
                    VratStlpec = uow.FindObject(Of tZoznamStlpcov)(mojkrit)

                    Dim LKat As String = TypNacitavanehoObjektu.ToString.ToLower
                    If Not VratStlpec.JeVolnyZoznam Then  'zapisuj do dictionary iba tie ktore su v objektoch...Volne necha ho iba v memory

                        If Not oAplikaciaData.KolekciaStlpcov.ContainsKey(LKat & oPanel.StlpcePostFix & oPanel.Oid) Then
                            oAplikaciaData.KolekciaStlpcov.Add(LKat & oPanel.StlpcePostFix & oPanel.Oid, VratStlpec)
                        Else : oAplikaciaData.KolekciaStlpcov(LKat & oPanel.StlpcePostFix & oPanel.Oid) = VratStlpec 'vzdy ho shupne a prepise
                        End If
                    End If
                End If

            End If
            ' Nothing is stored for the panel. For non-Linq sources the view collection is
            ' narrowed to "Oid" through the late-bound DisplayableProperties, then defaults are
            ' restored through SpravaDefaultDatabazy. If that fails, the Zakladne and Rozsirene
            ' preset lists are generated from metadata and, in debug mode, saved back to the
            ' default store. The connection is closed before the panel list is searched again.
            If VratStlpec Is Nothing Then
                If Not IsLinqQuery Then
                    If ViewXPcol IsNot Nothing Then
                        ViewXPcol.DisplayableProperties = "Oid"
                    End If
                End If

                Dim part As New Data.SpravaDefaultDatabazy(oAplikaciaData)
                If part.ObnovZDef(TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, False, oPanel.Oid) = False Then
                    DoplnPrednastavene(TableBaseSun.enumDefaultStlpceVztah.Zakladne)
                    DoplnPrednastavene(TableBaseSun.enumDefaultStlpceVztah.Rozsirene)
                    If Systemove.IsDebugMode Then
                        part.UlozDoSDF(TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, oPanel.Oid)
                    End If
                End If
                part.UkoncSpojenie()

                VratStlpec = uow.FindObject(Of tZoznamStlpcov)(Data.GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, 0, oPanel.Oid))
                _nenasielvDictionary = True

                ' If there is still nothing, the Zakladne preset list is returned; it is found by
                ' its preset value, not by the panel's Oid.
                If VratStlpec Is Nothing Then
                    If ViewXPcol IsNot Nothing Then
                        ViewXPcol.DisplayableProperties = "Oid"
                    End If
                    VratStlpec = DoplnPrednastavene(TableBaseSun.enumDefaultStlpceVztah.Zakladne)
                End If
            End If
            If _nenasielvDictionary Then
                'Ak ho nemal vo sdf...tak ho nacitaj z databazy a uloz ho do dictionary
                PridajZoznamDictionaryStlpcov(VratStlpec, oAplikaciaData)
            End If
            'ak nema polozky
            If VratStlpec.Stlpce.Count = 0 Then
                ' An empty list is filled from metadata using "Oid;", which splits into "Oid" and
                ' an empty entry, so only a member named Oid is marked visible and all other
                ' members are added hidden; the rows are then committed.
                Dim lpoledispprop As String() = "Oid;".Split(CType(";", Char))
                DoplnPrednastaveneExtracted(VratStlpec, lpoledispprop)
            End If

            Return VratStlpec
        End If

    End Function

    ''' <summary>
    ''' Caches a non-free list under the shared key only when the key is absent and returns what the
    ''' cache holds, which can be an older object than the argument; free lists are returned
    ''' unchanged and never cached.
    ''' </summary>
    Public Function PridajZoznamDictionaryStlpcov(pZoznamStlpcov As tZoznamStlpcov, lAplikaciaData As Data.AplikaciaData) As tZoznamStlpcov
        Dim LKat As String = TypNacitavanehoObjektu.ToString.ToLower
        'Ak ho nemal vo sdf...tak ho nacitaj z databazy a uloz ho do dictionary
        If Not pZoznamStlpcov.JeVolnyZoznam Then
            If Not lAplikaciaData.KolekciaStlpcov.ContainsKey(LKat & oPanel.StlpcePostFix & oPanel.Oid) Then
                lAplikaciaData.KolekciaStlpcov.Add(LKat & oPanel.StlpcePostFix & oPanel.Oid, pZoznamStlpcov)
            End If


            Return lAplikaciaData.KolekciaStlpcov(LKat & oPanel.StlpcePostFix & oPanel.Oid)
        Else
            Return pZoznamStlpcov
        End If

    End Function
    ''' <summary>
    ''' Doplni preddefinovane kato dotnet properties.
    ''' </summary>
    ''' <param name="LPrednastaveny">Prednastaveny zaiste zaciatocne stlpce....ktore su pevne stanovene</param>
    ''' <returns></returns>
    Public Function DoplnPrednastavene(LPrednastaveny As Integer) As tZoznamStlpcov
        ' Returns the preset list of the given level if it is stored. Otherwise the list is
        ' created from the view's DisplayablePropertiesSun split by ";", or from just "Oid" when
        ' there is no view collection. Example: "Oid;Cislo;Partner.Nazov" marks those three paths
        ' visible. Only level 0 takes the panel's Oid, and only when that Oid is not empty.
        Dim VratStlpec As tZoznamStlpcov = Nothing
        VratStlpec = uow.FindObject(Of tZoznamStlpcov)(Data.GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, oPanel.StlpcePostFix, LPrednastaveny, oPanel.Oid))
        If VratStlpec Is Nothing Then
            VratStlpec = New tZoznamStlpcov(uow)
            Dim lpoledispprop As String() = Nothing
            If ViewXPcol IsNot Nothing Then
                lpoledispprop = ViewXPcol?.DisplayablePropertiesSun.ToString.Split(CType(";", Char))
            Else
                lpoledispprop = "Oid".Split(CType(";", Char))
            End If
            'vo view
            If LPrednastaveny = 0 And Not oPanel.Oid.IsEmpty Then VratStlpec.Oid = Guid.Parse(oPanel.Oid)
            VratStlpec.Tabulka = TypNacitavanehoObjektu.ToString
            VratStlpec.Defaultny = True
            VratStlpec.StlpcePostFix = oPanel.StlpcePostFix
            VratStlpec.Prednastaveny = LPrednastaveny
            DoplnPrednastaveneExtracted(VratStlpec, lpoledispprop)
        End If
        Return VratStlpec
    End Function

    Private Sub DoplnPrednastaveneExtracted(ZoznamStlpcov As tZoznamStlpcov, poleDispProp As String())
        ' Starts the recursion at depth 0 with an empty prefix and commits uow afterwards, so the
        ' new list and its rows are stored together.
        Dim lHlbkaVnorenia As Integer = 0
        DoplnPrednastavene(ZoznamStlpcov, lHlbkaVnorenia, poleDispProp, New PomZoznam)
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' </summary>
    ''' <param name="lZoznamStlpcov"></param>
    ''' <param name="lHlbkaVnorenia">default 1 nic nevnori</param>
    ''' <param name="lPomZoznam">noparameter</param>
    Private Sub DoplnPrednastavene(ByRef lZoznamStlpcov As tZoznamStlpcov, ByRef lHlbkaVnorenia As Integer, lpoleDispProp As String(), lPomZoznam As PomZoznam)
        ' Stops when the depth counter reaches HlbkaVnorenia; the counter is ByRef, so each nested
        ' call raises it and the caller lowers it again after the call returns.
        If lHlbkaVnorenia = HlbkaVnorenia Then Exit Sub
        Dim lNazVnor As String = ""
        Dim lNazVnorC As String = ""
        ' Members are read for TypNacitavanehoObjektu at every depth; only the prefix carried in
        ' lPomZoznam changes between levels.
        Dim tColumns = Win.NacitanieStlpcov.GetObjectGridColumns(TypNacitavanehoObjektu, Nothing, uow.AplikaciaData, NedavajDotNetPolia)

        For Each col As Data.XPOColumn In tColumns
            Dim vnoreneClassInfo = col.ReferenceType
            ' Members without a reference type become rows: missing captions fall back to the
            ' field name, TypPola gets the storage type's full name such as "System.Decimal", and
            ' nested members get the accumulated path prefix.
            If vnoreneClassInfo Is Nothing Then
                If col.FieldName Is Nothing Then Continue For
                Dim tStlp As New tStlpec(uow)

                tStlp.GridCaptionSK = col.Header_SK
                If String.IsNullOrEmpty(tStlp.GridCaptionSK) Then tStlp.GridCaptionSK = col.FieldName
                tStlp.GridCaptionEN = col.Header_EN
                If String.IsNullOrEmpty(tStlp.GridCaptionEN) Then tStlp.GridCaptionEN = col.FieldName
                tStlp.Stlpec = col.FieldName
                tStlp.TypPola = col.StorageType.ToString
                tStlp.GridWebVisible = EnumWebVisible.ĎalšieStĺpce

                If Not String.IsNullOrEmpty(lPomZoznam.NazVnor) Then
                    tStlp.Stlpec = lPomZoznam.NazVnor & lNazVnor & tStlp.Stlpec
                End If

                ' A row is visible when its path is in the displayable list, compared without
                ' regard to case, or when that list is empty.
                If DisplayablePropertyExists(tStlp.Stlpec, lpoleDispProp) Or lpoleDispProp.Length = 0 Then
                    tStlp.GridVisible = True
                Else : tStlp.GridVisible = False
                End If
                ' LOGSTRING and HESLO rows are created in the unit of work but are neither saved
                ' nor added to the list.
                If Not VyhodLogString(tStlp.Stlpec) Then
                    tStlp.Save()
                    lZoznamStlpcov.Stlpce.Add(tStlp)
                End If
            Else
                ' A reference member descends one level with a new prefix: the path grows by the
                ' field name, and the captions are built child first and joined by " «".
                lHlbkaVnorenia += 1
                Dim lNovyPomZoz = New PomZoznam
                lNovyPomZoz.NazVnor = lPomZoznam.NazVnor.Trim & lNazVnor & col.FieldName.ToString.Trim

                lNovyPomZoz.NazVnorC = col.Caption.ToString.Trim & lNazVnorC & lPomZoznam.NazVnorC.Trim
                lNovyPomZoz.NazVnorSK = col.Caption.ToString.Trim & lNazVnorC & lPomZoznam.NazVnorSK.Trim
                lNovyPomZoz.NazVnorEN = col.Caption.ToString.Trim & lNazVnorC & lPomZoznam.NazVnorEN.Trim
                DoplnPrednastavene(lZoznamStlpcov, lHlbkaVnorenia, lpoleDispProp, lNovyPomZoz)
                lHlbkaVnorenia -= 1
            End If

            lNazVnorC = " «"
            lNazVnor = "." 'oneskorene priradenie 
        Next
    End Sub

    ''' <summary>
    ''' Tests membership without regard to case; a Nothing field name never matches.
    ''' </summary>
    Private Function DisplayablePropertyExists(lFieldName As String, pole As String()) As Boolean
        For Each lr In pole

            If lFieldName IsNot Nothing Then
                If lr.ToLower = lFieldName.ToLower Then Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Uses the same key as the other cache methods. A cached list that is Nothing, deleted, or
    ''' that throws when IsDeleted is read is evicted and Nothing is returned, so DajZoznamStlpcov
    ''' rebuilds it.
    ''' </summary>
    Public Function NajdiZoznamDictionaryStlpcov(lNazov As String, lAplikaciaData As Data.AplikaciaData) As tZoznamStlpcov
        Dim lKluc As String = lNazov.ToLower
        Dim lPlnyKluc = lKluc & oPanel.StlpcePostFix & oPanel.Oid
        If lAplikaciaData.KolekciaStlpcov.ContainsKey(lPlnyKluc) Then
            Dim VratStlpec As tZoznamStlpcov = lAplikaciaData.KolekciaStlpcov(lPlnyKluc)
            If VratStlpec IsNot Nothing Then 'specialodchytenievynimka
                Try ' specialodchytenievynimka
                    If VratStlpec.IsDeleted Then ' ak bol niekym vymazany tak treba vymazat v globale
                        lAplikaciaData.KolekciaStlpcov.Remove(lPlnyKluc)
                        VratStlpec = Nothing 'potom ho vytvor internym mechanistmom
                    End If
                Catch ex As Exception
                    'vyskok ak iny unit of work a inna session
                    lAplikaciaData.KolekciaStlpcov.Remove(lPlnyKluc)
                    VratStlpec = Nothing 'ak iny unit of work a inna session
                End Try

            Else
                lAplikaciaData.KolekciaStlpcov.Remove(lPlnyKluc)
                VratStlpec = Nothing 'potom ho vytvor internym mechanistmom
            End If
            Return VratStlpec
        End If
        Return Nothing 'potom ho vytvor internym mechanistmom
    End Function
    ''' <summary>
    ''' True only when the whole trimmed path equals LOGSTRING or HESLO, ignoring case: " heslo "
    ''' matches, "Uzivatel.Heslo" does not.
    ''' </summary>
    Public Shared Function VyhodLogString(lLTStlpecStlpecToUpper As String) As Boolean
        If lLTStlpecStlpecToUpper Is Nothing Then Return False
        lLTStlpecStlpecToUpper = lLTStlpecStlpecToUpper.ToUpper.Trim
        If lLTStlpecStlpecToUpper.Equals("LOGSTRING") Or lLTStlpecStlpecToUpper.Equals("HESLO") Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Pivot pass driven by the stored rows: only rows with PivotTable are considered, and each is
    ''' matched to an existing field by FieldName. An accepted row creates a field when none exists
    ''' and otherwise only updates the caption; a refused permission removes an existing field.
    ''' </summary>
    Public Sub SetPivotTableColumns()

        If TypNacitavanehoObjektu Is Nothing Then Exit Sub
        Dim lPridat As Boolean = False
        ZoznamStlpcov = DajZoznamStlpcov(False)
        Dim ci As XPMemberInfo = Nothing
        Dim PivotField As PivotGridField
        For Each StlpecRow As tStlpec In ZoznamStlpcov.Stlpce
            PivotField = FindFieldAsFieldName(StlpecRow.Stlpec)
            If StlpecRow.PivotTable Then
                lPridat = False
                ci = Nothing
                JeString = False
                JeEnum = False
                If StlpecRow.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
                    lPridat = True
                ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, StlpecRow.Stlpec, JeString, JeEnum, ci) Then
                    lPridat = True
                End If
                If PreverOpravnenia(StlpecRow, PivotField) = True Then lPridat = False
                If lPridat = True Then
                    If PivotField Is Nothing Then
                        pridajFieldPivotFull(PivotField, StlpecRow)
                    Else
                        PridajPivotFieldLitel(StlpecRow, PivotField, ci)
                    End If

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Light pivot pass driven by the existing fields: matched rows only update captions, and
    ''' refused ones are removed from the grid.
    ''' </summary>
    Public Sub SetGridColumnsPivotGridLitle() ' StlpceHelper.enumTypSpravyStlpcov.PivoGrid
        If TypNacitavanehoObjektu Is Nothing Then Exit Sub
        Dim lPridat As Boolean = False
        Dim StlpecRow As tStlpec = Nothing
        ZoznamStlpcov = DajZoznamStlpcov(False)
        Dim lstlpec As String
        Dim ci As XPMemberInfo = Nothing
        For Each col As PivotGridField In oPivotGrid.Fields
            lstlpec = col.FieldName
            StlpecRow = dajSTlpecZZoznamu(lstlpec)
            If StlpecRow IsNot Nothing Then
                lPridat = False
                ci = Nothing
                JeString = False
                JeEnum = False

                If StlpecRow.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
                    lPridat = True
                ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, StlpecRow.Stlpec, JeString, JeEnum, ci) Then  'overovanie zo stavom ak FN nesedi su vtedy null znaky a teda sa prasne
                    lPridat = True
                End If
                If PreverOpravnenia(StlpecRow, col) Then lPridat = False
                If lPridat Then
                    PridajPivotFieldLitel(StlpecRow, col, ci)
                End If

            End If
        Next

    End Sub
    ''' <summary>
    ''' vrati iba ak je odkaz pridajStlpec.. ak existuje aj ked nema opravnenie tak ho vymaze
    ''' </summary>
    ''' <param name="lTStlpec"></param>
    ''' <param name="columnx"></param>
    ''' <returns></returns>
    Function PreverOpravnenia(lTStlpec As tStlpec, columnx As DevExpress.XtraPivotGrid.PivotGridField) As Boolean
        ' The field is removed from the pivot grid when refused; True is returned even when there
        ' is no field to remove.
        Dim NemamOpravnenie = NemamOpravnenia(lTStlpec)
        If NemamOpravnenie And columnx IsNot Nothing Then oPivotGrid.Fields.Remove(columnx)
        Return NemamOpravnenie
    End Function

    Public Sub PridajPivotFieldLitel(StlpecRow As tStlpec, col As PivotGridField, ByRef lClassInfoMembre As XPMemberInfo)
        col.Caption = DajNadpisStlpca(StlpecRow)
    End Sub

    ''' <summary>
    ''' PivotField is passed ByVal, so a field created inside PridajPivotField is added to the grid
    ''' but not returned to the caller.
    ''' </summary>
    Public Sub pridajFieldPivotFull(PivotField As PivotGridField, lTStlpec As tStlpec)
        Dim ci As XPMemberInfo = Nothing
        JeString = False
        JeEnum = False
        Dim lPridat = False
        If lTStlpec.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(lTStlpec.ExpresionVyraz) Then
            lPridat = True
        ElseIf Data.GlobalData.PreverStlpce(myXPClassInfo, lTStlpec.Stlpec, JeString, JeEnum, ci) Then
            lPridat = True
        End If
        If lPridat Then
            PridajPivotField(lTStlpec, PivotField, ci)
        End If
    End Sub

    ''' <summary>
    ''' Builds or updates one pivot field. New fields start in the filter area and are added to the
    ''' grid with Tag "New"; existing ones get Tag "Found", which lets callers tell the two apart.
    ''' DateTime rows also get year, quarter, month and week fields.
    ''' </summary>
    Public Sub PridajPivotField(StlpecRow As tStlpec, PivotField As PivotGridField, lClassInfoMembre As XPMemberInfo)
        Dim lPridavaj As Boolean = False
        Dim lhltx = DajNadpisStlpca(StlpecRow)
        If StlpecRow.ExpresionVyraz.IsEmpty Then
            ' Called only for its side effects, filling the panel's FormatColumnsDict and raising
            ' FieldFormatSet; the returned format is not used here.
            DajUniversalFormat(DataSpolFun.GetMember(StlpecRow.Stlpec, TypNacitavanehoObjektu, oAplikaciaData), StlpecRow.Stlpec)
        End If
        If PivotField Is Nothing Then
            PivotField = New PivotGridField(StlpecRow.Stlpec, PivotArea.FilterArea)
            lPridavaj = True
        End If
        If StlpecRow.GridLink Then
            If StlpecRow.Stlpec Is Nothing Then Exit Sub
            ' Link fields are registered in ZoznamLinkov with their parent path:
            ' "Partner.Adresa.Mesto" maps to "Partner.Adresa", and a single segment such as
            ' "Nazov" maps to "[PARENT]". Existing keys are kept.
            Dim larray() As String = StlpecRow.Stlpec.Split(CType(".", Char))

            If Not larray.Length < 1 Then

                Dim myfieldnames As String = ""
                If larray.Length > 1 Then
                    For lInd1 As Integer = 0 To larray.Length - 2
                        myfieldnames += IIf(String.IsNullOrEmpty(myfieldnames), "", ".").ToString + larray(lInd1)
                    Next
                Else : myfieldnames = "[PARENT]"
                End If
                If Not oPivotGrid.ZoznamLinkov.ContainsKey(PivotField.FieldName) Then oPivotGrid.ZoznamLinkov.Add(PivotField.FieldName, myfieldnames)
            End If
        End If
        PivotField.Caption = lhltx

        PivotField.Index = 1
        ' Vlastna maps to a custom summary; the others map to the matching PivotSummaryType.
        If StlpecRow.SumaryPolaPivot <> Data.EnumSumaryPivot.ziadny Then

            Select Case StlpecRow.SumaryPolaPivot
                Case Data.EnumSumaryPivot.Suma
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Sum

                Case Data.EnumSumaryPivot.Priemer
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average

                Case Data.EnumSumaryPivot.Pocet
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Count

                Case Data.EnumSumaryPivot.Maximova
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Max

                Case Data.EnumSumaryPivot.Minimova
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Min

                Case Data.EnumSumaryPivot.Vlastna
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Custom

                Case Data.EnumSumaryPivot.StandardDeviation
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.StdDev

                Case Data.EnumSumaryPivot.StandardDeviationP
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.StdDevp

                Case Data.EnumSumaryPivot.Variancia
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Var

                Case Data.EnumSumaryPivot.VarianciaP
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Varp
            End Select
            MaSumary = True
        End If
        ' "Numeric" and "None" occur because PridajPomTstlpec stores the pivot field's FormatType
        ' name in TypPola; for "None" the field's DataType decides. Other names leave the format
        ' type at its default and the format string empty.
        Dim lformuje As String = String.Empty
        Dim lTypFormatovaneho As FormatType
        Select Case StlpecRow.TypPola
            Case "System.Decimal", "Numeric"
                lTypFormatovaneho = FormatType.Numeric
                lformuje = SpolFun.NastavFormatCisla(2)
            Case "System.DateTime"
                lTypFormatovaneho = FormatType.DateTime
                lformuje = "dd.MM.yyyy"
            Case "System.String"
                lTypFormatovaneho = FormatType.Custom
            Case "None"
                Select Case PivotField.DataType.ToString
                    Case "System.Decimal"
                        lTypFormatovaneho = FormatType.Numeric
                        lformuje = SpolFun.NastavFormatCisla(2)
                    Case "System.DateTime"
                        lTypFormatovaneho = FormatType.DateTime
                        lformuje = "dd.MM.yyyy"
                    Case "System.String"
                        lTypFormatovaneho = FormatType.Custom
                End Select
        End Select

        If StlpecRow.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
            Dim typUnboundType = dajUnboundtyp(StlpecRow.TypPola)
            PivotField.Caption = lhltx
            PivotField.UnboundType = typUnboundType
            PivotField.UnboundExpression = StlpecRow.ExpresionVyraz
        End If
        ' The name joins field name and caption, e.g. "Suma" and "Suma spolu" give "SumaSuma
        ' spolu".
        PivotField.Name = PivotField.FieldName & PivotField.Caption
        PivotField.CellFormat.FormatType = lTypFormatovaneho
        ' An explicit FormatPola overrides the default for the type.
        If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
            PivotField.CellFormat.FormatString = lformuje
        Else
            PivotField.CellFormat.FormatString = StlpecRow.FormatPola
        End If

        If lPridavaj Then
            oPivotGrid.Fields.Add(PivotField)
            If StlpecRow.GridVisible Then PivotField.Visible = False
            PivotField.Tag = "New"

        Else
            PivotField.Tag = "Found"
        End If
        If StlpecRow.TypPola = "System.DateTime" Then

            PridajPivotDateInterval(StlpecRow, PivotField, lTypFormatovaneho, My.Resources.Rok, PivotGroupInterval.DateYear)
            PridajPivotDateInterval(StlpecRow, PivotField, lTypFormatovaneho, My.Resources.Kvartál, PivotGroupInterval.DateQuarter)
            PridajPivotDateInterval(StlpecRow, PivotField, lTypFormatovaneho, My.Resources.Mesiac, PivotGroupInterval.DateMonth)
            PridajPivotDateInterval(StlpecRow, PivotField, lTypFormatovaneho, My.Resources.Týždeň, PivotGroupInterval.DateWeekOfYear)
        End If

    End Sub

    ''' <summary>
    ''' Adds one grouped copy of a date field. The caption joins the interval and the column
    ''' caption, e.g. "Rok (Datum)", and is used to find an earlier copy, so repeated calls do not
    ''' duplicate it.
    ''' </summary>
    Private Sub PridajPivotDateInterval(StlpecRow As tStlpec, PivotField As PivotGridField, typUFT As FormatType, NazovIntervalu As String, GroupInterval As PivotGroupInterval)
        Dim lpivotx As PivotGridField
        Dim lhltx As String = $"{NazovIntervalu} ({DajNadpisStlpca(StlpecRow)})"
        lpivotx = FindField(lhltx)
        If lpivotx Is Nothing Then
            lpivotx = New PivotGridField(StlpecRow.Stlpec, PivotArea.FilterArea)
            lpivotx.Index = 1
            lpivotx.GroupInterval = GroupInterval
            lpivotx.Name = PivotField.FieldName & PivotField.Caption & NazovIntervalu
            lpivotx.Caption = lhltx
            lpivotx.CellFormat.FormatType = typUFT
            lpivotx.Tag = "New"
            oPivotGrid.Fields.Add(lpivotx)
            If StlpecRow.GridVisible Then lpivotx.Visible = False
        Else
            lpivotx.Tag = "Found"
        End If
    End Sub

    ''' <summary>
    ''' Linear search that returns the first field with the given FieldName, or Nothing.
    ''' </summary>
    Public Function FindFieldAsFieldName(FieldName As String) As PivotGridField
        For Each col As PivotGridField In oPivotGrid.Fields
            If col.FieldName = FieldName Then
                Return col
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Linear search by caption; the date interval fields are found this way because they share the
    ''' FieldName of their source field.
    ''' </summary>
    Public Function FindField(Caption As String) As PivotGridField
        For Each col As PivotGridField In oPivotGrid.Fields
            If col.Caption = Caption Then
                Return col
            End If
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Ensures that the list contains a "Pocet" row for pivots, typed as decimal with a summed
    ''' pivot summary, and stores it at once by saving the list and committing uow.
    ''' </summary>
    Private Sub pridajStlpecPocet()
        Dim pocetStlpec As tStlpec = ZoznamStlpcov.Stlpce.FirstOrDefault(Function(x) x.Stlpec = "Pocet")
        If pocetStlpec Is Nothing Then
            pocetStlpec = New tStlpec(uow)
            pocetStlpec.Stlpec = "Pocet"
            pocetStlpec.GridCaptionSK = "Počet"
            pocetStlpec.GridCaptionEN = "Numbers"
            pocetStlpec.TypPola = "System.Decimal"
            pocetStlpec.PivotTable = True
            pocetStlpec.SumaryPolaPivot = EnumSumaryPivot.Suma
            ZoznamStlpcov.Stlpce.Add(pocetStlpec)
            ZoznamStlpcov.Save()

            uow.CommitChanges()
        End If
    End Sub


    ''' <summary>
    ''' Set only by the pivot constructor; the pivot routines read it.
    ''' </summary>
    Public oPivotGrid As bPivotGridControl


    ''' <summary>
    ''' Fills a temporary row from a pivot field for the edit dialog. With a stored row, captions,
    ''' permissions and expression come from that row; otherwise they come from the field's unbound
    ''' settings. TypPola is then replaced by the field's FormatType name, e.g. "Numeric", which the
    ''' cases in PridajPivotField expect; summary types without a case become ziadny.
    ''' </summary>
    Sub PridajPomTstlpec(ByRef PomocnyStlpec As tStlpec, Columnx As DevExpress.XtraPivotGrid.PivotGridField, odkazStlpca As tStlpec)
        PomocnyStlpec.Stlpec = Columnx.FieldName
        PomocnyStlpec.GridCaptionVL = Columnx.Caption
        If odkazStlpca IsNot Nothing Then
            PomocnyStlpec.GridCaptionSK = odkazStlpca.GridCaptionSK
            PomocnyStlpec.GridCaptionEN = odkazStlpca.GridCaptionEN
            PomocnyStlpec.Opravnenia = odkazStlpca.Opravnenia
            PomocnyStlpec.ExpresionVyraz = odkazStlpca.ExpresionVyraz
            PomocnyStlpec.TypPola = odkazStlpca.TypPola

        Else
            PomocnyStlpec.ExpresionVyraz = Columnx.UnboundExpression
            PomocnyStlpec.TypPola = dajstringZUnboundtyp(Columnx.UnboundType)
            PomocnyStlpec.GridCaptionSK = Columnx.Caption
        End If
        PomocnyStlpec.FormatPola = Columnx.CellFormat.FormatString
        PomocnyStlpec.TypPola = Columnx.CellFormat.FormatType.ToString

        Select Case Columnx.SummaryType
            Case DevExpress.Data.PivotGrid.PivotSummaryType.Max
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Maximova
            Case DevExpress.Data.PivotGrid.PivotSummaryType.Min
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Minimova
            Case DevExpress.Data.PivotGrid.PivotSummaryType.Count
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Pocet
            Case DevExpress.Data.PivotGrid.PivotSummaryType.Average
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Priemer
            Case DevExpress.Data.PivotGrid.PivotSummaryType.Sum
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Suma
            Case Else
                PomocnyStlpec.SumaryPola = Data.EnumSumary.ziadny
        End Select

    End Sub

    ''' <summary>
    ''' Edits one pivot field. The temporary row lives in its own unit of work, so the dialog never
    ''' changes the helper's uow. Only admins get the result copied into the stored row, committed
    ''' through that row's session and applied to the field; without admin rights or on cancel,
    ''' nothing is stored.
    ''' </summary>
    Sub OpravaZaznamuGTitlePG(Columnx As DevExpress.XtraPivotGrid.PivotGridField)
        Dim lNowUof As New Data.UnitOfWorkSun(oAplikaciaData)
        Dim PomocnyStlpec As New tStlpec(lNowUof)
        Dim nasielStlpec As tStlpec = dajSTlpecZZoznamu(Columnx.FieldName)
        PridajPomTstlpec(PomocnyStlpec, Columnx, nasielStlpec)
        If PomocnyStlpec IsNot Nothing Then

            Dim frm As New ParametreStlpcaPG(oAplikaciawin, Me, PomocnyStlpec)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then


                If MamAdminPrava Then
                    If nasielStlpec IsNot Nothing Then
                        PrelozZStlpce2Stlpce(nasielStlpec, PomocnyStlpec)
                        CType(nasielStlpec.Session, Data.UnitOfWorkSun).CommitChanges()
                    End If

                    'vo View
                    pridajFieldPivotFull(Columnx, PomocnyStlpec)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' ciitam hodnoty z columnx a viem, ci ide o stary alebo novy zaznam. najdenyStlpec Stlpec / vratene z rozhrania
    ''' </summary>
    ''' <param name="PomocnyStlpec">  </param>    
    ''' <param name="Columnx"></param>    
    ''' <param name="odkazStlpca"></param>
    Sub PridajPomTstlpec(ByRef PomocnyStlpec As tStlpec, Columnx As GridColumn, odkazStlpca As tStlpec)
        ' Grid counterpart of the pivot fill. GridLink is detected by reference equality with the
        ' shared hyperlink editor, and a column without an editor yields False through the ?.
        ' operator. TypPola ends as the column type's full name, e.g. "System.Decimal", matching
        ' the cases in PridajStlpceDoView; a Custom summary leaves SumaryPola unchanged.
        PomocnyStlpec.Stlpec = Columnx.FieldName
        PomocnyStlpec.GridCaptionVL = Columnx.Caption
        If odkazStlpca IsNot Nothing Then
            PomocnyStlpec.GridCaptionSK = odkazStlpca.GridCaptionSK
            PomocnyStlpec.GridCaptionEN = odkazStlpca.GridCaptionEN
            PomocnyStlpec.Opravnenia = odkazStlpca.Opravnenia
            PomocnyStlpec.ExpresionVyraz = odkazStlpca.ExpresionVyraz
            PomocnyStlpec.TypPola = odkazStlpca.TypPola
        Else
            PomocnyStlpec.ExpresionVyraz = Columnx.UnboundExpression

            PomocnyStlpec.TypPola = dajstringZUnboundtyp(Columnx.UnboundType)
            PomocnyStlpec.GridCaptionSK = Columnx.Caption
        End If
        If Columnx.ColumnEdit?.Equals(repositoryItemHyperLinkEdit1) Then
            PomocnyStlpec.GridLink = True
        Else
            PomocnyStlpec.GridLink = False
        End If
        PomocnyStlpec.FormatPola = Columnx.DisplayFormat.FormatString
        PomocnyStlpec.TypPola = Columnx.ColumnType.ToString

        Select Case Columnx.SummaryItem.SummaryType
            Case SummaryItemType.Max
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Maximova
            Case SummaryItemType.Min
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Minimova
            Case SummaryItemType.Count
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Pocet
            Case SummaryItemType.Average
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Priemer
            Case SummaryItemType.Sum
                PomocnyStlpec.SumaryPola = Data.EnumSumary.Suma
            Case SummaryItemType.None
                PomocnyStlpec.SumaryPola = Data.EnumSumary.ziadny
        End Select

    End Sub


    ''' <summary>
    ''' Edits one grid column like the pivot version. After storing, the column is rebuilt with the
    ''' Full routine that matches JeBandedGrid and the footer state is recomputed, since the summary
    ''' may have changed. The banded routine requires Columnx to be a BandedGridColumn.
    ''' </summary>
    Sub OpravaZaznamuGTitlePG(Columnx As DevExpress.XtraGrid.Columns.GridColumn)
        Dim lNowUof As New Data.UnitOfWorkSun(oAplikaciaData)
        Dim PomocnyStlpec As New tStlpec(lNowUof)
        Dim nasielStlpec As tStlpec = dajSTlpecZZoznamu(Columnx.FieldName)
        PridajPomTstlpec(PomocnyStlpec, Columnx, nasielStlpec)
        If PomocnyStlpec IsNot Nothing Then

            Dim frm As New ParametreStlpcaPG(oAplikaciawin, Me, PomocnyStlpec)
            frm.Columnx = Columnx
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                If MamAdminPrava Then
                    If nasielStlpec IsNot Nothing Then
                        PrelozZStlpce2Stlpce(nasielStlpec, PomocnyStlpec)
                        CType(nasielStlpec.Session, Data.UnitOfWorkSun).CommitChanges()
                    End If

                    'vo View
                    If Not JeBandedGrid Then
                        pridajStlpecGridViewFull(Columnx, PomocnyStlpec)
                    Else
                        pridajStlpecGridBandedViewFull(Columnx, PomocnyStlpec)
                    End If
                    ZistiaZapniSumary()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies all editable settings from the edited copy; the stored row's field path Stlpec and
    ''' its GridVisible flag stay as they were.
    ''' </summary>
    Sub PrelozZStlpce2Stlpce(ByRef DotStlpec As tStlpec, ZotStlpce As tStlpec)
        DotStlpec.GridCaptionVL = ZotStlpce.GridCaptionVL
        DotStlpec.GridCaptionSK = ZotStlpce.GridCaptionSK
        DotStlpec.GridCaptionEN = ZotStlpce.GridCaptionEN
        DotStlpec.FormatPola = ZotStlpce.FormatPola
        DotStlpec.TypPola = ZotStlpce.TypPola
        DotStlpec.ExpresionVyraz = ZotStlpce.ExpresionVyraz
        DotStlpec.SumaryPola = ZotStlpce.SumaryPola
        DotStlpec.GridWebVisible = ZotStlpce.GridWebVisible
        DotStlpec.SumaryPolaPivot = ZotStlpce.SumaryPolaPivot
        DotStlpec.PivotTable = ZotStlpce.PivotTable
        DotStlpec.GridLink = ZotStlpce.GridLink
        DotStlpec.Opravnenia = ZotStlpce.Opravnenia
    End Sub


    ''' <summary>
    ''' With vartspet True, columns get their original key names back; with False, they take
    ''' NewFieldName and, when set, ColumCaption. Bound entries use their column directly; unbound
    ''' ones are searched by current name without regard to case, using NewFieldName when reverting
    ''' and the key when applying.
    ''' </summary>
    Sub ZamenaStlpcov(vartspet As Boolean)
        Dim col As GridColumn = Nothing
        If oPanel.ChangeColumnsDict IsNot Nothing Then

            For Each v In oPanel.ChangeColumnsDict
                If v.Value.Column Is Nothing Then
                    If vartspet Then
                        col = (From x As DevExpress.XtraGrid.Columns.GridColumn In oGridView.Columns
                               Where x.FieldName.ToUpper = v.Value.NewFieldName.ToUpper).FirstOrDefault
                    Else
                        col = (From x As DevExpress.XtraGrid.Columns.GridColumn In oGridView.Columns
                               Where x.FieldName.ToUpper = v.Key.ToString.ToUpper).FirstOrDefault
                    End If
                Else
                    col = v.Value.Column
                End If
                If col IsNot Nothing Then
                    If vartspet Then
                        col.FieldName = v.Key.ToString
                    Else
                        col.FieldName = v.Value.NewFieldName
                        If Not v.Value.ColumCaption.IsEmpty Then col.Caption = v.Value.ColumCaption
                    End If
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Creates once, on its own unit of work, a collection of all users and groups, with groups
    ''' first (JeSkupina descending) and then by login name; the same collection is returned until
    ''' Dispose.
    ''' </summary>
    Function DajZoznamUzivatelovOpravnenia() As Data.XPCollectionSun(Of Data.tUzivatelBase)

        If _xPCollectionSun1 Is Nothing Then
            If pEditUnitOfWork Is Nothing Then pEditUnitOfWork = New Data.UnitOfWorkSun(oAplikaciaData)

            _xPCollectionSun1 = New Data.XPCollectionSun(Of Data.tUzivatelBase)(pEditUnitOfWork,
    Nothing,
    New SortProperty() {
    New SortProperty(String.Format("{0}", tUzivatelBase.FN_JeSkupina),
        DevExpress.Xpo.DB.SortingDirection.Descending),
        New SortProperty(String.Format("{0}", tUzivatelBase.FN_LoginMeno),
        DevExpress.Xpo.DB.SortingDirection.Ascending)})


        End If

        Return _xPCollectionSun1
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean
    ''' <summary>
    ''' Disposes only the user collection and the unit of work created for it; uow is cleared but
    ''' not disposed, because it may be the application's UowStlpce or the caller's. disposedValue
    ''' makes repeated calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Call _xPCollectionSun1?.Dispose()
                _xPCollectionSun1 = Nothing
                pEditUnitOfWork?.Dispose()
                pEditUnitOfWork = Nothing
                SukromyZoznamStlpcov = Nothing
                oGridView = Nothing
                ViewXPcol = Nothing
                oAplikaciaData = Nothing
                oAplikaciawin = Nothing
                oPanel = Nothing
                oUpanelgrid = Nothing
                LinqStlpce = Nothing
                uow = Nothing
                ZoznamStlpcov = Nothing
                LinqStlpce = Nothing
            End If
        End If
        disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region

End Class
