' Loads a database table, or the result of a SQL command, through RawDataHelper and shows it
' either in a DevExpress vertical grid, for one record picked by Oid, or in a horizontal grid view
' with paging. The caller builds the object with one of the constructors, then calls PripojInfo
' and PripojPohybovnik; PripojPohybovnik at once copies the paging values into the helper, so the
' helper must already exist. NaplnData then reloads the data. On the first load it builds the grid
' layout and sets an editor for each field from its database type and SQL dialect, and it fills
' the info combo boxes once. A shared button editor lets the user open a referenced record or pick
' one from another table.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Public Class RawDataWinEdit
    Implements IDisposable

    Private oAplikaciawin As AplikaciaWin
    Private tablename As String
    ''' <summary>
    ''' Passed on to RawDataHelper by the table constructors; the SQL-command constructor leaves it
    ''' unset.
    ''' </summary>
    Private Oid As String
    ''' <summary>
    ''' Set only by the SQL-command constructor. When it is non-empty, NaplnData builds no grid
    ''' columns and fills only the column combo from the command.
    ''' </summary>
    Private BISqlCommand As String

    Public oRawDbFwDataEdit As RawDataHelper
    Private oBGridControl1 As DevExpress.XtraGrid.GridControl
    Private gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Private oVGridControl As DevExpress.XtraVerticalGrid.VGridControl
    ''' <summary>
    ''' Chooses which control gets the data: oVGridControl when True, otherwise oBGridControl1 with
    ''' gridview. Each constructor fixes it.
    ''' </summary>
    Private JeVertikal As Boolean = False
    ''' <summary>
    ''' Becomes True once the layout is built, so columns or rows are set up only on the first
    ''' NaplnData.
    ''' </summary>
    Private robillGridView As Boolean = False
    ''' <summary>
    ''' These repository items are shared by every column or row that uses them. Their handlers find
    ''' the field through the focused column or row.
    ''' </summary>
    WithEvents repositoryItemButonEdit1 As New RepositoryItemButtonEdit
    WithEvents repositoryItembCalcEdit As New bRepositoryItemCalcEdit
    WithEvents repositoryItembSpinEdit As New RepositoryItemSpinEdit

    WithEvents repositoryItembdateTime As New RepositoryItemDateEdit
    Friend WithEvents BSpinEditRozsah As bSpinEdit
    Friend WithEvents BSpinEditOdZaznamu As bSpinEdit
    Friend WithEvents BSimpleButtonVpred As bSimpleButton
    Friend WithEvents BSimpleButtonVzad As bSimpleButton
    Friend WithEvents BRadioGroup1 As bRadioGroup
    Friend WithEvents BComboBoxEditColumn As bComboBoxEdit
    Friend WithEvents BComboBoxEditFK As bComboBoxEdit
    Friend WithEvents BComboBoxEditIndexi As bComboBoxEdit
    ''' <summary>
    ''' Makes sure the FK, column and index combos are filled only on the first load.
    ''' </summary>
    Private UzMamFC_FI As Boolean = False
    Private ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
    ''' <summary>
    ''' Gives the table name of the base class two levels above ClassInfo. It is empty when
    ''' ClassInfo is Nothing, which is the case for both grid-view constructors, or when the chain
    ''' is shorter. The Oid field uses this table to find its referenced record.
    ''' </summary>
    Public ReadOnly Property BaseTable As String
        Get
            If ClassInfo?.PersistentBaseClass?.PersistentBaseClass IsNot Nothing Then
                Return ClassInfo.PersistentBaseClass.PersistentBaseClass.TableName
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Must be called before the first NaplnData, because that load fills these combos' Items and
    ''' reads their counts.
    ''' </summary>
    Friend Sub PripojInfo(ByVal lbComboBoxEditFK As bComboBoxEdit, ByVal lbComboBoxEditColumn As bComboBoxEdit, ByVal lBComboBoxEditIndexi As bComboBoxEdit)
        BComboBoxEditFK = lbComboBoxEditFK
        BComboBoxEditColumn = lbComboBoxEditColumn
        BComboBoxEditIndexi = lBComboBoxEditIndexi
    End Sub

    ''' <summary>
    ''' Stores the paging controls and calls NastavRozsahy at once. The helper must already exist,
    ''' so this has to come after the constructor.
    ''' </summary>
    Public Sub PripojPohybovnik(ByVal lBSpinEditRozsah As bSpinEdit, ByVal lBSpinEditOdZaznamu As bSpinEdit,
                                ByVal lBSimpleButtonVpred As bSimpleButton, ByVal lBSimpleButtonVzad As bSimpleButton,
                                ByVal lBRadioGroup1 As bRadioGroup)
        BSpinEditRozsah = lBSpinEditRozsah
        BSpinEditOdZaznamu = lBSpinEditOdZaznamu
        BSimpleButtonVpred = lBSimpleButtonVpred
        BSimpleButtonVzad = lBSimpleButtonVzad
        BRadioGroup1 = lBRadioGroup1
        NastavRozsahy()
    End Sub

    ''' <summary>
    ''' Runs at the start of every NaplnData, so values the user typed into the spin edits take
    ''' effect on the next load. CInt fails if an EditValue cannot be converted.
    ''' </summary>
    Public Sub NastavRozsahy()
        oRawDbFwDataEdit.OdZaznamu = CInt(BSpinEditOdZaznamu.EditValue)
        oRawDbFwDataEdit.PocetZaznamov = CInt(BSpinEditRozsah.EditValue)
        oRawDbFwDataEdit.rozsahVsetky = CInt(BRadioGroup1.EditValue)
    End Sub

    ''' <summary>
    ''' Radio value 1 means load all records, so the paging controls are turned off. After the
    ''' reload, Back is turned off at offset 0, and Forward is turned off when fewer rows came back
    ''' than the page size. For example, a range of 50 that returns 30 rows is the last page.
    ''' </summary>
    Private Sub BRadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.SelectedIndexChanged
        Dim lIndex As Integer = CInt(BRadioGroup1.EditValue)
        If lIndex = 1 Then
            BSpinEditOdZaznamu.Enabled = False
            BSpinEditRozsah.Enabled = False
            BSimpleButtonVpred.Enabled = False
            BSimpleButtonVzad.Enabled = False
        Else
            BSpinEditOdZaznamu.Enabled = True
            BSpinEditRozsah.Enabled = True
            BSimpleButtonVpred.Enabled = True
            BSimpleButtonVzad.Enabled = True
        End If
        NaplnData()
        Dim lsposunOd As Integer = CInt(BSpinEditOdZaznamu.EditValue)
        Dim lsposunRozsah As Integer = CInt(BSpinEditRozsah.EditValue)
        If lsposunOd = 0 Then
            BSimpleButtonVzad.Enabled = False
        End If
        If oRawDbFwDataEdit.PocetNacitanychZaznamov < lsposunRozsah Then
            BSimpleButtonVpred.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves back one page and stops at zero. For example, offset 20 with range 50 gives -30, which
    ''' is clamped to 0 and turns Back off. Forward is turned on again, since records now follow the
    ''' shown page.
    ''' </summary>
    Private Sub BSimpleButton1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonVzad.Click
        Dim lsposunOd As Integer = CInt(BSpinEditOdZaznamu.EditValue)
        Dim lsposunRozsah As Integer = CInt(BSpinEditRozsah.EditValue)
        lsposunOd = lsposunOd - lsposunRozsah
        If lsposunOd <= 0 Then
            lsposunOd = 0
            BSimpleButtonVzad.Enabled = False
        End If
        BSpinEditOdZaznamu.EditValue = lsposunOd
        NaplnData()
        BSimpleButtonVpred.Enabled = True
    End Sub

    ''' <summary>
    ''' Moves forward one page, for example from 0 to 50 with range 50. If the new page holds fewer
    ''' rows than the range, Forward is turned off. When the previous page held exactly the range,
    ''' the next load can return no rows, and Forward is then turned off.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonVpred.Click
        BSimpleButtonVzad.Enabled = True
        Dim lsposunOd As Integer = CInt(BSpinEditOdZaznamu.EditValue)
        Dim lsposunRozsah As Integer = CInt(BSpinEditRozsah.EditValue)
        lsposunOd = lsposunOd + lsposunRozsah
        BSpinEditOdZaznamu.EditValue = lsposunOd
        NaplnData()
        If oRawDbFwDataEdit.PocetNacitanychZaznamov < lsposunRozsah Then
            BSimpleButtonVpred.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Vertical-grid form for one record of ltablename. xPClassInfo is kept only for BaseTable.
    ''' </summary>
    Public Sub New(ByVal lAplikaciawin As AplikaciaWin, ByVal ltablename As String, ByVal lOid As String,
                   ByVal lPropertyGridControl As DevExpress.XtraVerticalGrid.VGridControl, ByVal xPClassInfo As XPClassInfo)
        oAplikaciawin = lAplikaciawin
        tablename = ltablename
        Oid = lOid
        oRawDbFwDataEdit = New RawDataHelper(oAplikaciawin.AplikaciaData, tablename, Oid)
        oVGridControl = lPropertyGridControl
        JeVertikal = True
        ClassInfo = xPClassInfo
    End Sub

    ''' <summary>
    ''' Horizontal grid over the result of a SQL command. ltablename is still passed to the helper
    ''' together with the command.
    ''' </summary>
    Public Sub New(ByVal lAplikaciawin As AplikaciaWin, ByVal lBISqlCommand As String, ByVal ltablename As String, ByVal nic As Boolean,
                  ByVal lBGridControl1 As DevExpress.XtraGrid.GridControl, ByVal lgridview As DevExpress.XtraGrid.Views.Grid.GridView)
        oAplikaciawin = lAplikaciawin
        BISqlCommand = lBISqlCommand
        tablename = ltablename
        oRawDbFwDataEdit = New RawDataHelper(oAplikaciawin.AplikaciaData, BISqlCommand, tablename, False)
        gridview = lgridview
        oBGridControl1 = lBGridControl1
        JeVertikal = False
    End Sub

    ''' <summary>
    ''' Horizontal grid over a table. The table name and Oid go to the helper the same way as in the
    ''' vertical constructor.
    ''' </summary>
    Public Sub New(ByVal lAplikaciawin As AplikaciaWin, ByVal ltablename As String, ByVal lOid As String,
                  ByVal lBGridControl1 As DevExpress.XtraGrid.GridControl, ByVal lgridview As DevExpress.XtraGrid.Views.Grid.GridView)
        oAplikaciawin = lAplikaciawin
        tablename = ltablename
        Oid = lOid
        oRawDbFwDataEdit = New RawDataHelper(oAplikaciawin.AplikaciaData, tablename, Oid)
        gridview = lgridview
        oBGridControl1 = lBGridControl1
        JeVertikal = False
    End Sub

    ''' <summary>
    ''' Reloads with the paging values now shown in the spin edits.
    ''' </summary>
    Public Sub DajDalsieZaznamy()
        NaplnData()
    End Sub

    ''' <summary>
    ''' Order of steps: push the paging values, build the horizontal columns once, unbind the
    ''' control, rebuild the DataTable, fill the info combos once, then bind again. The vertical
    ''' rows are set up only after binding, because VyrobRowInVGrid works on the rows the grid
    ''' already has.
    ''' </summary>
    Public Sub NaplnData()
        NastavRozsahy()
        If robillGridView = False Then
            If JeVertikal = False Then
                If BISqlCommand.IsEmpty Then
                    VyrobColumnInGridView()
                End If
                ' For the horizontal grid the flag is set here, and the same is true for
                ' SQL-command grids that get no columns. For the vertical grid it is set after the
                ' rows are set up below.
                robillGridView = True
            End If
        End If

        If JeVertikal Then
            ' The control is unbound before PripravDataTable replaces or refills oDataTable, so it
            ' is not bound to the table while that table changes.
            oVGridControl.DataSource = Nothing
        Else
            oBGridControl1.DataSource = Nothing
        End If
        oRawDbFwDataEdit.PripravDataTable()

        If UzMamFC_FI = False Then
            UzMamFC_FI = True
            If BISqlCommand.IsEmpty Then
                oRawDbFwDataEdit.NaplnPolia(BComboBoxEditFK.Properties.Items,
                                                  BComboBoxEditColumn.Properties.Items,
                                                  BComboBoxEditIndexi.Properties.Items)

            Else
                oRawDbFwDataEdit.NaplnPoliaSQLCommandu(BComboBoxEditColumn.Properties.Items)
            End If
            ' Each tooltip is the resource text followed by the number of items just loaded into
            ' that combo.
            BComboBoxEditFK.ToolTip = My.Resources.Počet_FK & BComboBoxEditFK.Properties.Items.Count.ToString
            BComboBoxEditColumn.ToolTip = My.Resources.Počet_stĺpcov & BComboBoxEditColumn.Properties.Items.Count.ToString
            BComboBoxEditIndexi.ToolTip = My.Resources.Počet_indexov & BComboBoxEditIndexi.Properties.Items.Count.ToString
        End If

        If JeVertikal Then
            oVGridControl.DataSource = oRawDbFwDataEdit.oDataTable
            If robillGridView = False Then
                VyrobRowInVGrid()
                zotriedStlpceVGRD()
                robillGridView = True
            End If
        Else
            oBGridControl1.DataSource = oRawDbFwDataEdit.oDataTable
            ' Runs on every load. zotriedStlpceHGRD flips Acs on each call, so the column order
            ' switches between ascending and descending from one load to the next.
            zotriedStlpceHGRD()
            gridview.BestFitColumns()
        End If

    End Sub

    ''' <summary>
    ''' True means the next sort call sorts ascending. Each zotriedStlpce call flips it.
    ''' </summary>
    Public Property Acs As Boolean = True
    ''' <summary>
    ''' Sorts the columns by CustomizationSearchCaption, then adds them back with VisibleIndex 0, 1,
    ''' 2 … in that order. As a result every column is visible.
    ''' </summary>
    Public Sub zotriedStlpceHGRD()
        Dim lcolumncollection As DevExpress.XtraGrid.Columns.GridColumn()

        If Acs = False Then
            lcolumncollection = gridview.Columns.OfType(Of DevExpress.XtraGrid.Columns.GridColumn).OrderByDescending(Function(r) r.CustomizationSearchCaption).ToArray
        Else
            lcolumncollection = gridview.Columns.OfType(Of DevExpress.XtraGrid.Columns.GridColumn).OrderBy(Function(r) r.CustomizationSearchCaption).ToArray
        End If

        Dim lcolumncollectionsorted = lcolumncollection

        ' ToArray has already copied the sorted columns, so clearing the collection does not empty
        ' the list that gets added back.
        gridview.Columns.Clear()

        Dim i As Integer = 0
        For Each s As DevExpress.XtraGrid.Columns.GridColumn In lcolumncollectionsorted
            s.Visible = True
            s.VisibleIndex = i
            i += 1
        Next
        gridview.Columns.AddRange(lcolumncollectionsorted)
        Acs = Not Acs
    End Sub

    ''' <summary>
    ''' Sorts the vertical rows by FieldName and adds them back. Unlike the horizontal version, it
    ''' does not change visibility.
    ''' </summary>
    Public Sub zotriedStlpceVGRD()
        Dim lcollection As DevExpress.XtraVerticalGrid.Rows.BaseRow()
        If Acs = False Then
            lcollection = oVGridControl.Rows.OfType(Of DevExpress.XtraVerticalGrid.Rows.BaseRow).OrderByDescending(Function(r) r.Properties.FieldName).ToArray
        Else
            lcollection = oVGridControl.Rows.OfType(Of DevExpress.XtraVerticalGrid.Rows.BaseRow).OrderBy(Function(r) r.Properties.FieldName).ToArray
        End If

        Dim lcollectionsorted = lcollection
        oVGridControl.Rows.Clear()
        oVGridControl.Rows.AddRange(lcollectionsorted)
        Acs = Not Acs
    End Sub

    ''' <summary>
    ''' Button 0 is the spin edit's own button, and button 1 is the Clear button added in
    ''' VyrobColumnInGridVievExtracted. Clear sets the value to Nothing.
    ''' </summary>
    Private Sub repositoryItembSpinEdit_ButtonClick(ByVal sender As System.Object,
                                                    ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repositoryItembSpinEdit.ButtonClick
        If e.Button.Index = 1 Then
            Dim lbevalue As DevExpress.XtraEditors.SpinEdit = CType(sender, DevExpress.XtraEditors.SpinEdit)
            lbevalue.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Button indices match the order set in VyrobColumnInGridVievExtracted: 0 (Combo) opens the
    ''' referenced record, 1 (Ellipsis) picks a record and writes its Oid, and 2 (Clear) writes
    ''' DBNull. The referenced table comes from DajIndexovanieOid for the focused field, or from
    ''' BaseTable for the Oid field.
    ''' </summary>
    Private Sub RepositoryItemButtonEditRaw_ButtonClick(ByVal sender As System.Object,
                                               ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repositoryItemButonEdit1.ButtonClick

        If e.Button.Index = 0 Or e.Button.Index = 1 Then
            Dim lOid As String = (CType(sender, DevExpress.XtraEditors.ButtonEdit)).EditValue.ToString
            Dim lcolumn As String = ""

            If JeVertikal Then
                lcolumn = oVGridControl.FocusedRow.Properties.FieldName
            Else
                lcolumn = gridview.FocusedColumn.FieldName
            End If
            Dim ltable As String = oRawDbFwDataEdit.DajIndexovanieOid(lcolumn)
            If lcolumn = "Oid" Then
                ltable = BaseTable
            End If

            If e.Button.Index = 1 Then
                If String.IsNullOrEmpty(ltable) = False Then
                    ' dajNavrat is called before ShowDialog. On OK, NavratoveOid is parsed with
                    ' Guid.Parse, which fails if the text is not a GUID.
                    Dim oRawDataGridEditor As New RawDataGridEditor(oAplikaciawin, ltable, "")
                    oRawDataGridEditor.dajNavrat()
                    Dim xres As System.Windows.Forms.DialogResult = oRawDataGridEditor.ShowDialog()
                    If xres = Windows.Forms.DialogResult.OK Then
                        CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue = Guid.Parse(oRawDataGridEditor.NavratoveOid)
                    End If
                End If
            Else
                If String.IsNullOrEmpty(lOid) = False Then
                    If String.IsNullOrEmpty(ltable) = False Then
                        ' Opens the referenced record in a vertical editor, but only when both the
                        ' cell value and the target table are non-empty.
                        Dim ormd As New RawDataVertikalEditor(oAplikaciawin, ltable, lOid, Nothing)
                        ormd.ShowDialog()
                    End If
                End If
            End If

        ElseIf e.Button.Index = 2 Then
            CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue = DBNull.Value
        End If
    End Sub

    ''' <summary>
    ''' Sets up the shared editors: date format with milliseconds, a Clear button on the spin edit,
    ''' and Combo, Ellipsis and Clear buttons at indices 0, 1 and 2 of the button edit. It also
    ''' removes all buttons from the calc edit. It runs once per grid, because the layout is built
    ''' only once.
    ''' </summary>
    Private Sub VyrobColumnInGridVievExtracted()

        repositoryItembdateTime.DisplayFormat.FormatType = FormatType.Numeric
        repositoryItembdateTime.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm:ss.fff"

        repositoryItembSpinEdit.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Clear))

        repositoryItemButonEdit1.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
        repositoryItemButonEdit1.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Ellipsis))
        repositoryItemButonEdit1.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Clear))
        repositoryItemButonEdit1.Name = "RIHLEBE1"

        ' The spin edit is given only to Firebird Boolean fields of size 0, so its values are
        ' limited to 0 and 1.
        repositoryItembSpinEdit.MaxValue = 1
        repositoryItembSpinEdit.MinValue = 0
        repositoryItembCalcEdit.Buttons.Clear()
    End Sub

    ''' <summary>
    ''' Picks the editor for each row. The Oid row gets the button edit only when BaseTable is
    ''' known, and it is always read-only. Guid rows get the button edit and numeric rows the calc
    ''' edit. After that, dialect rules apply, and a DateTime column type comes last. Later
    ''' assignments replace earlier ones, so DateTime wins over everything else.
    ''' </summary>
    Private Sub VyrobRowInVGrid()
        Dim phelp As Integer = 0
        VyrobColumnInGridVievExtracted()

        oVGridControl.RepositoryItems.Add(repositoryItemButonEdit1)
        oVGridControl.RepositoryItems.Add(repositoryItembdateTime)
        oVGridControl.RepositoryItems.Add(repositoryItembCalcEdit)
        oVGridControl.RepositoryItems.Add(repositoryItembSpinEdit)
        oVGridControl.ShowButtonMode = ShowButtonModeEnum.ShowAlways

        Dim ltyp As Type
        Dim lDBColumn As DBColumn
        For Each col As DevExpress.XtraVerticalGrid.Rows.BaseRow In oVGridControl.Rows

            lDBColumn = oRawDbFwDataEdit.DajDbColumn(col.Properties.FieldName)
            ltyp = col.Properties.RowType
            If col.Properties.FieldName.ToUpper.Equals("OID") Then
                If String.IsNullOrEmpty(BaseTable) = False Then
                    col.Properties.RowEdit = repositoryItemButonEdit1
                End If
                col.Properties.ReadOnly = True
            Else
                If ltyp.Equals(GetType(Guid)) Then
                    col.Properties.RowEdit = repositoryItemButonEdit1
                ElseIf ltyp.Equals(GetType(Decimal)) Or ltyp.Equals(GetType(Long)) Or ltyp.Equals(GetType(Double)) Or ltyp.Equals(GetType(Integer)) Then
                    col.Properties.RowEdit = repositoryItembCalcEdit
                End If

            End If
            ' For Firebird, a Boolean column of size 0 replaces the editor chosen from the row
            ' type with the 0/1 spin edit.
            If oRawDbFwDataEdit.RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.fbSql Then
                If lDBColumn.ColumnType = DBColumnType.Boolean And lDBColumn.Size = 0 Then
                    col.Properties.RowEdit = repositoryItembSpinEdit
                End If
            ElseIf oRawDbFwDataEdit.RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.OracleSql Then
                If lDBColumn.ColumnType.Equals(DBColumnType.Guid) Then

                    col.Properties.RowEdit = repositoryItemButonEdit1

                End If
            End If

            If lDBColumn?.ColumnType = DBColumnType.DateTime Then
                col.Properties.RowEdit = repositoryItembdateTime
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the horizontal columns from the table's column metadata, sorted by name. GUID fields
    ''' are found per dialect: Firebird strings of 36 characters (the hyphenated GUID text), MySQL
    ''' strings of 38 characters (the same text in braces), or Oracle's native Guid type. Numeric,
    ''' DateTime and Firebird boolean fields get the matching shared editor.
    ''' </summary>
    Private Sub VyrobColumnInGridView()

        VyrobColumnInGridVievExtracted()
        gridview.GridControl.RepositoryItems.Add(repositoryItemButonEdit1)
        gridview.GridControl.RepositoryItems.Add(repositoryItembCalcEdit)
        gridview.GridControl.RepositoryItems.Add(repositoryItembdateTime)
        gridview.GridControl.RepositoryItems.Add(repositoryItembSpinEdit)

        Dim phelp As Integer = 0

        Dim senistlpec As DevExpress.XtraGrid.Columns.GridColumn
        Dim lindex As Integer
        'priprava zakladnych stlpcov
        For Each s As DBColumn In oRawDbFwDataEdit.oDBTable.Columns.OrderBy(Function(x) x.Name)
            senistlpec = New DevExpress.XtraGrid.Columns.GridColumn
            phelp += 1
            senistlpec.FieldName = s.Name
            ' The Oid column gets no editor. It is made non-editable right after it is added
            ' below.
            If senistlpec.FieldName.ToUpper.Equals("OID") Then
            Else
                If oRawDbFwDataEdit.RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.fbSql Then
                    If s.ColumnType.Equals(DBColumnType.String) Then
                        If s.Size = 36 Then
                            senistlpec.ColumnEdit = repositoryItemButonEdit1
                        End If
                    End If
                ElseIf oRawDbFwDataEdit.RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.OracleSql Then
                    If s.ColumnType.Equals(DBColumnType.Guid) Then
                        senistlpec.ColumnEdit = repositoryItemButonEdit1
                    End If
                ElseIf oRawDbFwDataEdit.RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.mySql Then
                    If s.ColumnType.Equals(DBColumnType.String) Then
                        If s.Size = 38 Then
                            senistlpec.ColumnEdit = repositoryItemButonEdit1
                        End If
                    End If
                End If
                If s.ColumnType = DBColumnType.Decimal Or s.ColumnType = DBColumnType.Int64 _
                                                                            Or s.ColumnType = DBColumnType.Double _
                                                                            Or s.ColumnType = DBColumnType.Int32 Then
                    senistlpec.ColumnEdit = repositoryItembCalcEdit

                End If

                If s.ColumnType = DBColumnType.DateTime Then
                    senistlpec.ColumnEdit = repositoryItembdateTime
                End If

                If oRawDbFwDataEdit.RawDBAdapter.TypSqlRawDB = eTypSqlRawDB.fbSql Then
                    If s.ColumnType = DBColumnType.Boolean And s.Size = 0 Then
                        senistlpec.ColumnEdit = repositoryItembSpinEdit
                    End If
                End If
                senistlpec.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            End If

            ' Numbered from 1 in name order. The first load's zotriedStlpceHGRD later replaces
            ' these indices.
            senistlpec.VisibleIndex = phelp
            lindex = gridview.Columns.Add(senistlpec)
            If senistlpec.FieldName.ToUpper.Equals("OID") Then
                CType(gridview.Columns, DevExpress.XtraGrid.Columns.GridColumnCollection)(lindex).OptionsColumn.AllowEdit = False
            End If
            senistlpec.BestFit()
        Next
        gridview.BestFitColumns()
        ' Puts the new-record row at the top of the grid view.
        gridview.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top

    End Sub


#Region "IDisposable Support"
    Private disposedValue As Boolean ' Erkennen Sie redundante Aufrufe.

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The control is unbound before the helper is disposed, so it no longer points at the
        ' helper's table. This happens only on an explicit Dispose call, not during finalization.
        If Not Me.disposedValue Then
            If disposing Then
                If oRawDbFwDataEdit IsNot Nothing Then
                    If JeVertikal Then
                        oVGridControl.DataSource = Nothing
                    Else
                        oBGridControl1.DataSource = Nothing
                    End If
                    oRawDbFwDataEdit.Dispose()
                    oRawDbFwDataEdit = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Code hinzugefügt von Visual Basic, um das Dispose-Muster richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Platzieren Sie den Bereinigungscode in der Methode Dispose(disposing As Boolean).
        Dispose(True)
    End Sub
#End Region


End Class
