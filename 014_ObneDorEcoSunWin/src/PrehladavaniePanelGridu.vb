' Collects the Oid keys of grid rows chosen in a uPanelGrid according to a selection mode, then
' either returns them as Guids or walks them one by one. The Oids come from the grid's selected or
' focused rows, or from XPView queries that AND together the panel criteria, the grid's active
' filter and a mode-specific condition. PrehladajRiadky loads each object into a fresh
' UnitOfWorkEcoSun, hands it to the overridable NastavRiadok and commits every hundred rows.
' Start, progress and end events frame the walk.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class PrehladavaniePanelGridu
    ''' <summary>
    ''' Condition used by the VlastnyVyber mode; when Nothing, that mode returns every row matching
    ''' the panel criteria and the grid filter.
    ''' </summary>
    Protected CustomCriteria As CriteriaOperator
    Protected typVyberu As eTypVyberu
    ''' <summary>
    ''' Replaced with a new unit of work at the start of each DajOidOznacenych and PrehladajRiadky
    ''' call, so objects loaded earlier belong to the previous instance.
    ''' </summary>
    Protected lUow As UnitOfWorkEcoSun

    Public Property Uow As UnitOfWorkEcoSun
        Get
            Return lUow
        End Get
        Set(ByVal value As UnitOfWorkEcoSun)
            lUow = value
        End Set
    End Property

    Public Event ZaciatokPrehladavania()
    ''' <summary>
    ''' lCisloRiadku is the 1-based position in the Oid list, so rows that failed to load leave gaps
    ''' in the numbering.
    ''' </summary>
    Public Event PriebehPrehladavania(ByVal riadok As Object, ByVal lCisloRiadku As Integer)
    Public Event KoniecPrehladavania()

    ''' <summary>
    ''' Returns the chosen Oids; with katalogyCezKarty the Oids are treated as tKarta keys and
    ''' replaced by the Oid of each card's Katalog, without removing duplicates when cards share a
    ''' catalog.
    ''' </summary>
    Public Function DajOidOznacenych(ByVal lAplikaciaData As AplikaciaData, ByRef lPanel As uPanelGrid, ByVal lTypVyberu As eTypVyberu, Optional ByVal katalogyCezKarty As Boolean = False) As List(Of Guid)
        Dim oidList As List(Of String) = New List(Of String)

        lUow = New UnitOfWorkEcoSun(lAplikaciaData)
        typVyberu = lTypVyberu

        ' The zero value of the mode uses the selected rows, or only the focused row when nothing
        ' is selected.
        If typVyberu = 0 Then
            If lPanel.GridView.SelectedRowsCount > 0 Then
                oidList = NajdiOidOznacenych(lPanel)
            Else
                oidList = NajdiOidAktualny(lPanel, typVyberu)
            End If
        ElseIf typVyberu = eTypVyberu.OznacenychFajka Or typVyberu = eTypVyberu.OznacenychX Then
            oidList = NajdiOidOznacenychX(lPanel, typVyberu)
        ElseIf typVyberu = eTypVyberu.VlastnyVyber Then
            oidList = NajdiOidVlastnehoVyberu(lPanel)
        ElseIf typVyberu = eTypVyberu.VsetkyVSelekcii Then
            oidList = NajdiOidVsetky(lPanel, typVyberu)
        End If

        If Not katalogyCezKarty Then
            Return oidList.[Select](Function(s) Guid.Parse(s)).ToList()
        Else
            Dim result As List(Of Guid) = New List(Of Guid)

            ' Card Oids are queried in chunks of 2000, e.g. 4500 Oids give chunks starting at 0,
            ' 2000 and 4000 of 2000, 2000 and 500 keys; an empty list still runs one pass with an
            ' empty chunk.
            For i As Integer = 0 To oidList.Count Step 2000
                Dim lOids As List(Of Guid) = oidList.Select(Function(s) Guid.Parse(s)).Skip(i).Take(2000).ToList
                result.AddRange((From k As tKarta In New XPQuery(Of tKarta)(Uow) Where lOids.Contains(k.Oid)).[Select](Function(k) k.Katalog.Oid).ToList())
            Next

            Return result
        End If
    End Function
    ''' <summary>
    ''' Loads each chosen row, passes it to NastavRiadok, commits in batches through SpravCommit and
    ''' raises the three events around the loop.
    ''' </summary>
    Public Overridable Sub PrehladajRiadky(ByVal lAplikaciaData As AplikaciaData, ByRef lPanel As uPanelGrid, ByVal lTypVyberu As eTypVyberu, Optional ByVal jeKatalog As Boolean = False)
        Dim x As Object
        Dim stopIndex As Integer = 0
        Dim oidList As List(Of String) = New List(Of String)

        lUow = New UnitOfWorkEcoSun(lAplikaciaData)
        typVyberu = lTypVyberu

        Dim lTypVyberuZoSuboru As eTypVyberu = lTypVyberu
        Dim jeCennik As Boolean = False

        ' Price-list panels always collect Oids from the focused or selected rows, whatever mode
        ' was passed.
        If lPanel.ObjectType Is GetType(tCennik) Then
            jeCennik = True
            typVyberu = eTypVyberu.AktualnyRiadok
        End If

        If typVyberu = eTypVyberu.AktualnyRiadok Then
            If lPanel.GridView.SelectedRowsCount > 0 Then
                oidList = NajdiOidOznacenych(lPanel)
            Else
                oidList = NajdiOidAktualny(lPanel, typVyberu)
            End If
        ElseIf typVyberu = eTypVyberu.OznacenychFajka Or typVyberu = eTypVyberu.OznacenychX Then
            oidList = NajdiOidOznacenychX(lPanel, typVyberu)
        ElseIf typVyberu = eTypVyberu.VlastnyVyber Then
            oidList = NajdiOidVlastnehoVyberu(lPanel)
        ElseIf typVyberu = eTypVyberu.VsetkyVSelekcii Then
            oidList = NajdiOidVsetky(lPanel, typVyberu)
        End If

        ' Restores the caller's mode in the field, so overrides of NastavRiadok still see the
        ' requested mode, not the forced one.
        If jeCennik Then
            typVyberu = lTypVyberuZoSuboru
        End If

        RaiseEvent ZaciatokPrehladavania()

        For i As Integer = 0 To oidList.Count - 1
            If jeKatalog Then
                x = VratRiadokKatalog(oidList(i))
            Else
                x = VratRiadok(oidList(i))
            End If

            ' Oids with no matching object are skipped: no NastavRiadok, no commit count, no
            ' progress event.
            If x IsNot Nothing Then
                NastavRiadok(x)
                ' Commits before the progress event, so on every hundredth row the handler sees
                ' already saved data.
                SpravCommit(stopIndex, lUow, True)
                RaiseEvent PriebehPrehladavania(x, i + 1)
            End If
        Next

        RaiseEvent KoniecPrehladavania()

        ' Saves whatever is left after the last full batch.
        SpravCommit(stopIndex, lUow, False)
    End Sub
    ''' <summary>
    ''' Hook for derived classes to change the loaded object; the base version does nothing.
    ''' </summary>
    Protected Overridable Sub NastavRiadok(ByRef lRow As Object)

    End Sub
    ''' <summary>
    ''' Returns Nothing when no tKarta with that Oid exists in the current unit of work.
    ''' </summary>
    Protected Overridable Function VratRiadok(ByVal lOid As String) As Object
        Return CType(lUow.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", Guid.Parse(lOid))), tKarta)
    End Function
    Protected Overridable Function VratRiadokKatalog(ByVal lOid As String) As Object
        Return CType(lUow.FindObject(GetType(tKatalog), CriteriaOperator.Parse("Oid = ?", Guid.Parse(lOid))), tKatalog)
    End Function
    Protected Overridable Function VratRiadokKartyPodlaKatalogu(ByVal lOid As String) As List(Of tKarta)
        ' Matches on the string form of the catalog Oid, so lOid must use the same formatting as
        ' Guid.ToString.
        Return (From k As tKarta In lUow.Query(Of tKarta) Where k.Katalog.Oid.ToString = lOid).ToList()
    End Function
    ''' <summary>
    ''' stopIndex counts uncommitted rows: in-loop calls raise it up to 99, and the next in-loop
    ''' call commits and resets it, so 250 rows commit after rows 100 and 200 and then the remaining
    ''' 50 on the final call. A final call with stopIndex 0 does not commit.
    ''' </summary>
    Protected Sub SpravCommit(ByRef stopIndex As Integer, ByVal uow As UnitOfWorkEcoSun, ByVal isInLoop As Boolean)
        If isInLoop And stopIndex < 99 Then
            stopIndex += 1
        Else
            If stopIndex > 0 Then
                stopIndex = 0
                uow.CommitChanges()
            End If
        End If
    End Sub
    Protected Function NajdiOidAktualny(ByVal uPanel As uPanelGrid, ByVal leTypVyberu As eTypVyberu) As List(Of String)
        Dim oidList As List(Of String) = New List(Of String)

        ' Gives an empty list when the focused row has no Oid value.
        Dim oid As Object = uPanel.GridView.GetRowCellValue(uPanel.GridView.FocusedRowHandle, "Oid")

        If oid IsNot Nothing Then oidList.Add(oid.ToString)

        Return oidList
    End Function
    Private Function NajdiOidOznacenych(ByVal uPanel As uPanelGrid) As List(Of String)
        Dim oidList As List(Of String) = New List(Of String)
        Dim oid As Object

        ' Follows the order of GetSelectedRows; each selected row must hold a non-null Oid cell.
        For i As Integer = 0 To uPanel.GridView.SelectedRowsCount - 1
            oid = uPanel.GridView.GetRowCellValue(uPanel.GridView.GetSelectedRows()(i), "Oid")
            oidList.Add(oid.ToString)
        Next

        Return oidList
    End Function
    Private Function NajdiOidOznacenychX(ByVal uPanel As uPanelGrid, ByVal leTypVyberu As eTypVyberu) As List(Of String)
        Dim criteriaX As CriteriaOperator = Nothing

        Select Case leTypVyberu
            Case eTypVyberu.OznacenychX
                ' Both marks are stored as the text "X"; only the column checked differs.
                criteriaX = CriteriaOperator.Parse("OznacX = ?", "X")
            Case eTypVyberu.OznacenychFajka
                criteriaX = CriteriaOperator.Parse("OznacV = ?", "X")
        End Select

        Dim criteriaPanela As CriteriaOperator = uPanel.Criteria
        Dim criteriaGridu As CriteriaOperator = uPanel.GridView.ActiveFilterCriteria
        ' Combine leaves out Nothing operands, so a panel without criteria or a grid without a
        ' filter just narrows less.
        Dim criteria As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, criteriaPanela, criteriaX, criteriaGridu)

        Return GetOidList(uPanel, criteria)
    End Function
    Private Function NajdiOidVlastnehoVyberu(ByVal uPanel As uPanelGrid) As List(Of String)
        Return GetOidList(uPanel, CustomCriteria)
    End Function
    Private Function NajdiOidVsetky(ByVal uPanel As uPanelGrid, ByVal leTypVyberu As eTypVyberu) As List(Of String)
        Dim oidList As List(Of String) = New List(Of String)

        ' Reads through the panel's own unit of work, not lUow, and applies no sorting.
        Dim xpView As New XPView(uPanel.Uow, uPanel.ObjectType)

        xpView.Properties.AddRange({New ViewProperty("Oid", SortDirection.None, "[Oid]", True, True)})

        Dim criteria As CriteriaOperator = Nothing

        Dim criteriaPanela As CriteriaOperator = uPanel.Criteria
        Dim criteriaGridu As CriteriaOperator = uPanel.GridView.ActiveFilterCriteria

        xpView.Criteria = GroupOperator.Combine(GroupOperatorType.And, criteriaPanela, criteria, criteriaGridu)

        For Each row As ViewRecord In xpView
            oidList.Add(row(0).ToString)
        Next

        Return oidList
    End Function
    Private Function GetOidList(ByVal uPanel As uPanelGrid, ByVal lCriteria As CriteriaOperator) As List(Of String)
        Dim oidList As List(Of String) = New List(Of String)

        Dim xpView As New XPView(uPanel.Uow, uPanel.ObjectType)

        ' Sorting by the grid's sort column makes the returned Oids follow the order the user
        ' sees.
        Dim sortingColumn As GridColumn = GetSortingColumn(uPanel)

        If sortingColumn IsNot Nothing Then
            Dim lSortDirection As SortDirection = GetSortDirection(sortingColumn.SortOrder)

            ' Oid stays the first property because the loop below reads row(0).
            xpView.Properties.AddRange({New ViewProperty("Oid", SortDirection.None, "[Oid]", True, True),
                New ViewProperty(sortingColumn.FieldName, lSortDirection, String.Format("[{0}]", sortingColumn.FieldName), True, True)})
        Else
            xpView.Properties.AddRange({New ViewProperty("Oid", SortDirection.None, "[Oid]", True, True)})
        End If

        Dim criteriaPanela As CriteriaOperator = uPanel.Criteria
        ' A disabled grid filter is replaced by an empty parsed criterion so it does not restrict
        ' the view.
        Dim criteriaGridu As CriteriaOperator = CType(IIf(uPanel.GridView.ActiveFilterEnabled, uPanel.GridView.ActiveFilterCriteria, CriteriaOperator.Parse(String.Empty)), CriteriaOperator)

        xpView.Criteria = GroupOperator.Combine(GroupOperatorType.And, criteriaPanela, lCriteria, criteriaGridu)

        For Each row As ViewRecord In xpView
            oidList.Add(row(0).ToString)
        Next

        Return oidList
    End Function
    ''' <summary>
    ''' Keeps the last column in SortedColumns, so with several sort columns only that one drives
    ''' the order.
    ''' </summary>
    Private Function GetSortingColumn(ByVal uPanel As uPanelGrid) As GridColumn
        Dim result As GridColumn = Nothing

        For Each col As GridColumn In uPanel.GridView.SortedColumns
            result = col
        Next

        Return result
    End Function
    ''' <summary>
    ''' Any order other than Ascending or Descending maps to SortDirection.None.
    ''' </summary>
    Private Function GetSortDirection(ByVal columnSortOrder As DevExpress.Data.ColumnSortOrder) As SortDirection
        Dim result As SortDirection

        If columnSortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then
            result = SortDirection.Ascending
        ElseIf columnSortOrder = DevExpress.Data.ColumnSortOrder.Descending Then
            result = SortDirection.Descending
        Else
            result = SortDirection.None
        End If

        Return result
    End Function
End Class
