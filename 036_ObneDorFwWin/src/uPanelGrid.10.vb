' Adds grid-panel behaviour: filtering, cell painting, toolbar handlers, raw-data and SQL tools,
' and filters for employment-relation ("PracovnyPomer") data. Cell painting works in two steps.
' GridView_RowCellStyle picks a back colour for each cell, then gridView1_CustomDrawCell adjusts
' the fore colour and, for the focused cell only, paints the cell itself plus a dotted frame.
' Filters are built with DevExpress CriteriaOperator and applied in one of two places: the grid
' view's ActiveFilterCriteria, or the data source's own criteria or fixed filter string. The SQL
' helpers combine both of these before generating SQL text.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpreadsheet.Model.DigitalSignatures
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports TeltaVia
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering
Imports System.Drawing.Drawing2D
Imports DevExpress.DataProcessing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Office.Utils

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController
    '------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------
    ''Podla aktualnej hodnoty
    Private Sub FiltrujPodlaAktualnejHodnoty()
        ' Narrows the current filter to the focused cell's value. The new condition is joined with
        ' And to whatever filter is already active, so repeated calls keep narrowing the rows.
        Dim column As GridColumn = GridView.FocusedColumn
        Dim value As Object = GridView.FocusedValue
        Dim criteria_aktColumnValue As CriteriaOperator
        If value Is Nothing Then
            ' A null focused value is matched with isnull, because an Equal operator against a
            ' null operand would not select the empty cells.
            criteria_aktColumnValue = CriteriaOperator.Parse(String.Format("isnull({0})", column.FieldName))
        Else
            'specifikum pre datumove pole
            If TypeOf value Is Date Then
                ' Dates become a half-open whole-day range [day, day+1) so stored times still
                ' match. For example, a value at 14:30 gives ">= that midnight And < next
                ' midnight".
                value = CDate(value).Date
                Dim gte As CriteriaOperator = New BinaryOperator(New OperandProperty(column.FieldName), New OperandValue(value), BinaryOperatorType.GreaterOrEqual)
                Dim lt As CriteriaOperator = New BinaryOperator(New OperandProperty(column.FieldName), New OperandValue(CDate(value).AddDays(1)), BinaryOperatorType.Less)
                criteria_aktColumnValue = CriteriaOperator.And(gte, lt)
            Else
                criteria_aktColumnValue = New BinaryOperator(New OperandProperty(column.FieldName), New OperandValue(value), BinaryOperatorType.Equal)
            End If
        End If
        If Not column Is Nothing Then
            ' CriteriaOperator.And ignores a null operand, so with no active filter the result is
            ' just the new condition.
            GridView.ActiveFilterCriteria = CriteriaOperator.And(GridView.ActiveFilterCriteria, criteria_aktColumnValue)
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub gridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        ' The back colour was already chosen in GridView_RowCellStyle. This handler only adjusts
        ' the fore colour, and for the single focused cell it takes over the whole drawing.
        Dim view As GridView = TryCast(sender, GridView)
        NastavForeColor(e)
        If Object.Equals(e.Column, view.FocusedColumn) AndAlso e.RowHandle = view.FocusedRowHandle Then
            DoDefaultDrawCell(view, e)
            DrawCellBorder(e)
            ' Handled stops the grid from painting the cell again over the custom content and
            ' frame.
            e.Handled = True
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub NastavForeColor(e As RowCellCustomDrawEventArgs)
        ' Contrast adjustment runs only when application data exists and the user setting
        ' GridOdlisitFarby is on. Otherwise the skin's fore colour is left as it is.
        If oAplikaciaData Is Nothing Then Exit Sub
        If Not oAplikaciaData.NastaveniaFw.Uzivatel.GridOdlisitFarby Then Exit Sub
        e.Appearance.ForeColor = SpolFun.UpravKontrast(e.Appearance.ForeColor, e.Appearance.BackColor, 0)
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    'Porovnava dve farby ci su si podobne
    Private Function JePodobnaFarba(color1 As Color, color2 As Color) As Boolean
        ' Computes a perceived-brightness value from 0 to 255 using weights 299/587/114 per
        ' thousand. Two colours count as similar when their brightness differs by less than 50.
        ' For example, white (255) against grey 200,200,200 (200) differs by 55, so the function
        ' returns False.
        Dim hued As Integer = CInt(((color1.R * 299) + (color1.G * 587) + (color1.B * 114)) / 1000)
        Dim hued2 As Integer = CInt(((color2.R * 299) + (color2.G * 587) + (color2.B * 114)) / 1000)
        If System.Math.Abs(hued - hued2) < 50 Then
            Return True
        Else
            Return False
        End If
    End Function
    '------------------------------------------------------------------------------------------------------------------------
    Protected Sub DrawCellBorder(e As RowCellCustomDrawEventArgs)
        ' The focused-cell frame is a dotted, mid-grey line drawn on the cell's own bounds.
        DrawCellBorder(e.Graphics, e.Bounds, DashStyle.Dot, Color.FromArgb(166, 166, 166))
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Protected Sub DrawCellBorder(graphics As Graphics, bounds As Rectangle, PenDashStyle As DashStyle, BorderColor As Color)
        Dim bounds_adj As New Rectangle(bounds.X, bounds.Y, bounds.Width, bounds.Height)
        ' DrawRectangle covers width+1 by height+1 pixels, so shrinking by 2 keeps the right and
        ' bottom lines inside the cell. For example, X=10 with Width=100 draws from 10 to 108.
        bounds_adj.Height -= 2
        bounds_adj.Width -= 2
        Dim p As New Pen(BorderColor, 1)
        p.DashStyle = PenDashStyle
        graphics.DrawRectangle(p, bounds_adj)
        ' The pen is disposed right after drawing because this runs on every paint of the focused
        ' cell.
        p.Dispose()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    Protected Sub DoDefaultDrawCell(view As GridView, e As RowCellCustomDrawEventArgs)
        ' Reproduces the grid's normal cell output: it fills the background with the cell
        ' appearance, then draws the cell's editor, using its view info, at the value rectangle's
        ' location. This lets a frame be added on top.
        e.Appearance.FillRectangle(e.Cache, e.Bounds)
        view.GridControl.EditorHelper.DrawCellEdit(New DevExpress.XtraGrid.Views.Grid.Drawing.GridViewDrawArgs(e.Cache, TryCast(TryCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo), e.Bounds), TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).Editor, TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).ViewInfo, e.Appearance, TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo).CellValueRect.Location)
    End Sub
    '----------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemNastavenia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNastavenia.ItemClick
        OtvorNastavenia(0)
    End Sub
    '----------------------------------------------------------------------------------------------------------------
    Overridable Sub OtvorNastavenia(Index As Integer)
        ' Overridable so derived panels can open a different settings page. The toolbar button
        ' always passes index 0.
        oAplikaciaWin.OtvorNastavenia(Index, Nothing)
    End Sub
    '-----------------------------------------------------------------------------------------------------------------
    Public Sub NastavFilterPracovnychPomerov(in_PanelGrid As uPanelGrid, Optional ByRef in_IbaAktMesiac As Boolean = False)
        ' Does nothing without a grid, a data source or application data. The period start is the
        ' first day of month ROT.Obdobie in year ROT.AppRok.Rok.
        If IsNothing(in_PanelGrid) OrElse (IsNothing(in_PanelGrid.GridView.DataSource) OrElse IsNothing(oAplikaciaData)) Then Exit Sub
        If TypeOf in_PanelGrid.GridView.DataSource Is XPCollection Then
            Dim Criteria_XPCol As CriteriaOperator = Nothing

            ' With in_IbaAktMesiac, keeps relations that overlap the period month: they start
            ' before the next month's first day and have either no end or an end on or after the
            ' month's first day. For example, with Obdobie 3, a relation ending on day 10 of month
            ' 3 stays.
            If in_IbaAktMesiac Then
                Criteria_XPCol = CriteriaOperator.Parse("Zaciatok<? And (IsNull(Koniec) Or Koniec >= ?)",
                                    CDate(New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)).AddMonths(1),
                                     New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1))
            Else
                ' Otherwise, if FiltrovatSkoncenePP is set, hides relations that ended before the
                ' period start minus PocetMesPreFiltrovaniePP months. For example, with Obdobie 5
                ' and 2 months, the cutoff is the first day of month 3. When neither case applies
                ' the criteria stay Nothing, which clears any earlier filter.
                If FiltrovatSkoncenePP Then
                    Criteria_XPCol = CriteriaOperator.Parse("IsNull(Koniec) Or Koniec >= ? ",
                                                            CDate(New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)).AddMonths(PocetMesPreFiltrovaniePP * -1))
                End If
            End If
            in_PanelGrid.GridView.DataSource.Criteria = Criteria_XPCol
        Else
            ' Any non-XPCollection source is treated as an XPServerCollectionSourceSun. The filter
            ' is written as a string with #yyyy-MM-dd# date literals into FixedFilterString.
            Dim Criteria_Str As String = Nothing
            ' When the source's table is itself the relation table, the same two conditions as
            ' above are applied directly to Zaciatok and Koniec. Then the method returns.
            If in_PanelGrid.GridView.DataSource.ClassInfo.TableName.ToString().Contains("PracovnyPomer") Then
                If in_IbaAktMesiac Then
                    Criteria_Str = String.Format("Zaciatok<#{0}# And (IsNull(Koniec) Or Koniec >= #{1}#)", CDate(New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)).AddMonths(1).ToString("yyyy-MM-dd"),
                                                                                                           New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1).ToString("yyyy-MM-dd"))
                Else
                    If FiltrovatSkoncenePP Then
                        Criteria_Str = String.Format("IsNull(Koniec) Or Koniec >= #{0}#", CDate(New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)).AddMonths(PocetMesPreFiltrovaniePP * -1).ToString("yyyy-MM-dd"))
                    End If
                End If
                CType(in_PanelGrid.GridView.GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterString = Criteria_Str
                Exit Sub
            End If
            If FiltrovatSkoncenePP Then
                ' For other tables, a row is kept if any of its PracovnePomery has no end or ends
                ' strictly after the cutoff, or if it has no relations at all. The current-month
                ' option does not apply here.
                Criteria_Str = String.Format("[PracovnePomery][[Koniec] > #{0}# Or [Koniec] Is Null] Or [PracovnePomery][].Count() = 0", CDate(New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)).AddMonths(PocetMesPreFiltrovaniePP * -1).ToString("yyyy-MM-dd"))
            End If
            CType(in_PanelGrid.GridView.GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterString = Criteria_Str
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------
    Public Sub OznamZmenuFiltrovaniaPP()
        ' Lets listeners re-apply the relation filter, for example after the filter settings
        ' changed.
        RaiseEvent OnNastavFilterPracPomerov()
    End Sub
    '----------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItem2_ItemClick_3(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVOZ.ItemClick
        Me.ZnackujRiadky(True, False, False)
    End Sub
    Private Sub BarButtonItem3_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Me.ZnackujRiadky(False, False, False)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemOdSZ_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdSZ.ItemClick, BarButtonItemOSZ.ItemClick, BarButtonItemOdVZ.ItemClick, BarButtonItemOVZ.ItemClick
        ' All four bulk-marking buttons share this handler. Each button's Tag carries the mode
        ' string passed to HromadneZnackujRiadky.
        Dim param As String = CType(e.Item, BarButtonItem).Tag.ToString()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Me.HromadneZnackujRiadky(param)
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    '---------------------------------------------------------------------------
    Public Sub ZapniBarButtonItemObrazky(poziciaIkonky As Integer)
        ' A position of 0 or more inserts a link to the pictures button into the main bar at that
        ' index. A negative position only hides the button.
        If poziciaIkonky >= 0 Then
            BarButtonItemObrazky.Visibility = BarItemVisibility.Always
            itemLink = Me.BarHlavny.ItemLinks.Insert(poziciaIkonky, BarButtonItemObrazky)
        Else
            BarButtonItemObrazky.Visibility = BarItemVisibility.Never
        End If
    End Sub
    '---------------------------------------------------------------------------
    Private Sub BarButtonItemObrazky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObrazky.ItemClick
        ' Toggles pictures on or off based on the helper's current state.
        oFwObrazkovyHelper.ZapniVypniObrazky(Not oFwObrazkovyHelper.ObrazkyZapnute)
    End Sub
    '---------------------------------------------------------------------------
    Private Sub BarButtonItemEditorFiltra_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEditorFiltra.ItemClick
        GridView.Columns.View.ShowFilterEditor(Nothing)
    End Sub
    '---------------------------------------------------------------------------
    Private Sub BarButtonItemPrezeranie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrezeranie.ItemClick
        EditacnyFormularSpust(EditMod.Prezeranie, 0)
    End Sub
    '---------------------------------------------------------------------------
    Private Sub GridView_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
    End Sub
    '---------------------------------------------------------------------------
    Private Sub GridView_KeyUp(sender As Object, e As KeyEventArgs) Handles GridView.KeyUp
        ' The numeric-keypad * key turns on the auto-filter row if it is hidden and moves focus
        ' into it, so filtering can start from the keyboard.
        If e.KeyData = Keys.Multiply Then
            If Not Me.GridView.OptionsView.ShowAutoFilterRow Then
                Me.GridView.OptionsView.ShowAutoFilterRow = True
            End If
            Me.GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
        End If
    End Sub
    '---------------------------------------------------------------------------
    Private Sub GridView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView.RowCellStyle
        ' The focused row gets the selection back colour only when it is selected and checkbox row
        ' selection is on. Other selected rows always get it, so checked rows stay visible when
        ' focus is elsewhere.
        If e.RowHandle = Me.GridView.FocusedRowHandle Then
            If Me.GridView.IsRowSelected(e.RowHandle) And Me.CheckBoxRowSelect Then
                e.Appearance.BackColor = Me.GridView.PaintAppearance.SelectedRow.BackColor
            End If
        Else 'ak je zaskrtnuty riadok ale nie je zvoleny
            If Me.GridView.IsRowSelected(e.RowHandle) Then
                e.Appearance.BackColor = Me.GridView.PaintAppearance.SelectedRow.BackColor
            End If
        End If
        ' The auto-filter row gets its own back colour only under non-SVG skins. The colour
        ' depends on whether TmavePozadie reports a dark background.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            If Not Skin.IsSvgSkin() Then
                If TmavePozadie Then
                    e.Appearance.BackColor = System.Drawing.Color.DimGray
                Else
                    e.Appearance.BackColor = System.Drawing.Color.AliceBlue
                End If
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarCheckSelectionColumn_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckSelectionColumn.CheckedChanged
        ' The selection mode follows the bar check item, and SetSelectionStyle is called to apply
        ' it to the view.
        Me.CheckBoxRowSelect = BarCheckSelectionColumn.Checked
        Me.SetSelectionStyle()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonSendCRMkom_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonSendCRMkom.ItemClick
        Me.VytvorMail(False, True)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarCheckItemQuickSearch_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemQuickSearch.CheckedChanged
        ' Incremental search follows the check state. The border gives visible feedback that the
        ' mode is on.
        GridView.OptionsBehavior.AllowIncrementalSearch = BarCheckItemQuickSearch.Checked
        If BarCheckItemQuickSearch.Checked Then
            BarCheckItemQuickSearch.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Else
            BarCheckItemQuickSearch.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Public Sub NastavRychleVyhladavanie()
        If GridView Is Nothing Then Exit Sub
        ' With no application data, the null-propagated value makes the condition false, so the
        ' button is hidden and incremental search is switched off.
        If oAplikaciaData?.NastaveniaFw.Uzivatel.RychleVyhladavanie And Me.UseQuickSearch Then
            BarCheckItemQuickSearch.Visibility = BarItemVisibility.Always
        Else
            BarCheckItemQuickSearch.Visibility = BarItemVisibility.Never
            GridView.OptionsBehavior.AllowIncrementalSearch = False
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItem2_ItemClick_4(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRawZaznam.ItemClick
        ' Works only on a focused object of type XPObjectObneDor, because its Oid member
        ' identifies the record for the raw editor.
        If IsNothing(FocusedObject) Then Exit Sub
        If IsNothing(TryCast(FocusedObject, XPObjectObneDor)) Then Exit Sub
        'ak ide o Object, ktory sa da vzdy editovat tak pouzijeme 
        AplikaciaWin.MainForm.SuspendTimers()
        Dim oCI As XPClassInfo = Uow.Dictionary.GetClassInfo(Me.ObjectType)
        Dim tabulka As String = oCI.TableName
        Dim oFrm As RawDataWinEditMain = New RawDataWinEditMain(oAplikaciaWin, tabulka, TryCast(FocusedObject, XPObjectObneDor).GetMemberValue("Oid").ToString, oCI)
        ' Holding Ctrl opens the record in the grid editor instead of the vertical one. This is
        ' the reverse of the whole-table editor below.
        If System.Windows.Forms.Control.ModifierKeys.HasFlag(Keys.Control) Then
            oFrm.ShowGridEditor(True)
        Else
            oFrm.ShowVertikalEditor(True)
        End If
        oFrm.Disposed()
        ' The grid is refreshed because raw edits bypass the panel's unit of work.
        RefreshGrid()
        AplikaciaWin.MainForm.ResumeTimers()
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemRaw_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRawTable.ItemClick
        AplikaciaWin.MainForm.SuspendTimers()
        dajRawEditorTabulky()
        AplikaciaWin.MainForm.ResumeTimers()
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub dajRawEditorTabulky()
        ' Opens the raw editor on the table mapped to ObjectType with an empty key, so the whole
        ' table is shown. Ctrl switches to the vertical layout.
        Dim oCI As XPClassInfo = Uow.Dictionary.GetClassInfo(Me.ObjectType)
        Dim tabulka As String = oCI.TableName
        Dim oFrm As RawDataWinEditMain = New RawDataWinEditMain(oAplikaciaWin, tabulka, "", oCI)
        If System.Windows.Forms.Control.ModifierKeys.HasFlag(Keys.Control) Then
            oFrm.ShowVertikalEditor(True)
        Else
            oFrm.ShowGridEditor(True)
        End If
        oFrm.Disposed()
        RefreshGrid()
    End Sub

    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemExecuteSqlQuery_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExecuteSqlQuery.ItemClick
        ' Available only in developer mode. Yes opens the SQL manager; No falls through to the
        ' plain query prompt.
        If Not ObneDor.Fw.Base.Systemove.VyvojarskyMod Then Exit Sub
        If Info.Yn("Otvoriť SQL manager v2?") Then
            ' One SqlManager is reused per application-data instance. powtorne_spustenie is True
            ' when none is open yet, so a new one is created.
            Dim oFw_SqlTester As SqlManager = Application.OpenForms.OfType(Of SqlManager)().FirstOrDefault(Function(f) f.AplikaciaData Is Me.oAplikaciaData)
            Dim powtorne_spustenie As Boolean = oFw_SqlTester Is Nothing
            If powtorne_spustenie Then
                oFw_SqlTester = New SqlManager(oAplikaciaWin)
            End If
            oFw_SqlTester.ZdrojovyGrid = Me

            ' The generated SELECT reflects what the grid shows: the source's fixed filter or
            ' collection criteria combined with the view's active filter.
            Dim criteria As CriteriaOperator = Me.GridView.ActiveFilterCriteria
            If TypeOf (Me.GridControl.DataSource) Is XPServerCollectionSourceSun Then
                criteria = CriteriaOperator.And(CType(Me.GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria, criteria)
            ElseIf TypeOf (Me.GridControl.DataSource) Is XPBaseCollection Then
                criteria = CriteriaOperator.And(CType(Me.GridControl.DataSource, XPBaseCollection).Criteria, criteria)
            End If

            If Not Me.ObjectType Is Nothing AndAlso Not Me.Uow Is Nothing Then
                Dim SqlCode As String = New SqlSelectHelper(Me.oAplikaciaData).SQLSelect(Me.ObjectType, Nothing, criteria, False, True, True)
                ' A new manager receives the SQL as its initial text. An existing one gets the SQL
                ' added through PridatSqlZGridu.
                If powtorne_spustenie Then
                    oFw_SqlTester.SqlNaOtvorenie = SqlCode
                Else
                    oFw_SqlTester.PridatSqlZGridu(SqlCode)
                End If
            End If
            If powtorne_spustenie Then
                oFw_SqlTester.Show()
            End If
            oFw_SqlTester.Activate()
        Else
            Dim SqlQuery As String = String.Empty
            Info.ZadajText($"Sql query [{ObneDor.Fw.Data.SqlDataHelper.GetSQLEngineType(Me.oAplikaciaData)}]", " ", SqlQuery, "Zadaj SQL query - SELECT, UPDATE alebo DELETE", False)
            If Not String.IsNullOrEmpty(SqlQuery) Then
                ' A trailing semicolon is added if it is missing.
                If Not SqlQuery.EndsWith(";") Then
                    SqlQuery &= ";"
                End If
                ' The statement type comes from the lower-cased leading keyword. UPDATE and DELETE
                ' run as non-queries and report the affected row count. SELECT is shown in a grid.
                ' Any other text, including text with leading spaces, does nothing.
                If SqlQuery.ToLower.StartsWith("update") OrElse SqlQuery.ToLower.StartsWith("delete") Then
                    Dim rows As Integer = Uow.ExecuteNonQuery(SqlQuery)
                    Info.Oznam($"Query executed. {rows} zmenených záznamov")
                ElseIf SqlQuery.ToLower.StartsWith("select") Then
                    Dim selectedData As DevExpress.Xpo.DB.SelectedData = Uow.ExecuteQueryWithMetadata(SqlQuery)
                    If Not selectedData Is Nothing AndAlso selectedData.ResultSet.Count > 0 Then
                        Dim datatable As DataTable = Me.SelectedDataToDataTable(selectedData)

                        ' Results appear in a plain form with a DevExpress grid bound to the
                        ' DataTable. Auto width is off so BestFitColumns can size columns to their
                        ' content.
                        Dim frm As Form = New Form
                        Dim grid As New DevExpress.XtraGrid.GridControl()
                        Dim view As New DevExpress.XtraGrid.Views.Grid.GridView(grid)
                        grid.MainView = view
                        grid.DataSource = datatable
                        grid.Dock = DockStyle.Fill
                        view.OptionsView.ColumnAutoWidth = False
                        view.OptionsView.ShowGroupPanel = False
                        view.BestFitColumns()
                        frm.Controls.Add(grid)
                        frm.Size = New Size(1000, 600)
                        frm.Text = $"Pocet zaznamov SELECT query je {datatable.Rows.Count}"
                        frm.Show()
                        ' Best fit is run again after the form is shown.
                        view.BestFitColumns()
                    Else
                        Info.Oznam("Query nevratilo ziadne data.")
                    End If
                End If
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Public Function SelectedDataToDataTable(selectedData As DevExpress.Xpo.DB.SelectedData) As DataTable
        ' Vytvorte nový DataTable
        Dim dataTable As New DataTable()
        ' Extrahovať výsledky a metadáta
        Dim dataRows As DevExpress.Xpo.DB.SelectStatementResultRow() = selectedData.ResultSet(0).Rows
        ' Column names are taken from the first value of each row in ResultSet(0). The rows of
        ' ResultSet(1) are then added as data rows in that column order. At least two result sets
        ' are expected.
        Dim metadataRows As DevExpress.Xpo.DB.SelectStatementResultRow() = selectedData.ResultSet(1).Rows
        ' Pridajte stĺpce do DataTable, aby ste dodržali názvy polí a zachovali poradie
        For Each metadataRow As DevExpress.Xpo.DB.SelectStatementResultRow In dataRows
            dataTable.Columns.Add(CType(metadataRow.Values, Object())(0).ToString())
        Next
        ' Pridajte dátové riadky do DataTable
        For Each dataRow As DevExpress.Xpo.DB.SelectStatementResultRow In metadataRows
            ' Each row's value array is passed directly to Rows.Add, so its length and order must
            ' match the columns created above.
            dataTable.Rows.Add(CType(dataRow.Values, Object()))
        Next
        Return dataTable
    End Function
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemFilterAktualStlpec_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFilterAktualStlpec.ItemClick
        VfpVlnovkaFind(Nothing)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub UkazFiltracnyFormStlpca()
        If TypeOf GridView Is bGridView Then
            ' The custom view types receive the grid control as CallingControl before the filter
            ' popup opens.
            CType(GridView, bGridView).CallingControl = GridControl
        ElseIf TypeOf GridView Is bBandedGridView Then
            CType(GridView, bBandedGridView).CallingControl = GridControl
        End If
        ' The focused column is scrolled into view first, so the popup opens from a visible
        ' header.
        GridView.MakeColumnVisible(Me.GridView.FocusedColumn)
        GridView.ShowFilterPopup(Me.GridView.FocusedColumn)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemSqlSelect_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSqlSelect.ItemClick
        ZobrazSqlQuery(True)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemGenerovatSqlWhere_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatSqlWhere.ItemClick
        ZobrazSqlQuery(False)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub ZobrazSqlQuery(fullSelect As Boolean)
        Dim oSqlSelectHelper As New SqlSelectHelper(oAplikaciaData)
        Dim criteria As CriteriaOperator = Nothing
        ' The base criteria are chosen by exact runtime type, unlike the TypeOf checks in the SQL
        ' manager handler.
        Dim typDat As System.Type = Me.GridControl.DataSource.GetType()
        If typDat Is GetType(XPServerCollectionSourceSun) Then
            criteria = CType(GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
        ElseIf typDat Is GetType(XPBaseCollection) Then
            criteria = CType(GridControl.DataSource, XPBaseCollection).Criteria
        End If
        ' The view's active filter is always combined with the base criteria. fullSelect chooses
        ' between a complete SELECT and only the WHERE part, depending on the button used.
        criteria = CriteriaOperator.And(criteria, Me.GridView.ActiveFilterCriteria)
        Dim vySql As String = oSqlSelectHelper.SQLSelect(Me.ObjectType, Nothing, criteria, False, fullSelect, True)
        Info.ZobrazitText("SQL select", vySql, True, True)
    End Sub
    '---------------------------------------------------------------------------
    Public Property BarBackgroundColor As Color
        Get
            ' This property only stores the value; nothing else here reads it.
            Return _barBackgroundColor
        End Get
        Set(value As Color)
            _barBackgroundColor = value
        End Set
    End Property
    '---------------------------------------------------------------------------
    Public Property StlpcePostFixPivot As String
        Get
            ' This property is a plain stored string that is not part of IPanelStlpce.
            Return _StlpcePostFixPivot
        End Get
        Set(value As String)
            _StlpcePostFixPivot = value
        End Set
    End Property
    '---------------------------------------------------------------------------
    Public Property StlpcePostFix As String Implements IPanelStlpce.StlpcePostFix
        Get
            ' This property provides the column-name postfix required by IPanelStlpce.
            Return _StlpcePostFix
        End Get
        Set(value As String)
            _StlpcePostFix = value
        End Set
    End Property
    '---------------------------------------------------------------------------
End Class
