' Shows the rows of one database table in a DevExpress grid, either editable (opened by table name
' and optionally one Oid) or read-only (opened with an SQL command). The constructors only store
' their arguments and set paging defaults. The Load handler picks the matching RawDataWinEdit
' constructor, attaches the paging and info controls, then loads the data. Save and delete push
' grid changes through oRawDbFwDataEdit.Update and reload. If dajNavrat is called, the return
' button hands the focused row's Oid back through NavratoveOid with DialogResult OK.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class RawDataGridEditor
    Inherits ObneDor.Fw.Win.bXtraForm

    Private oRawDbFwWinEdit As RawDataWinEdit
    Dim tablename As String
    Dim oBISqlCommand As String
    ''' <summary>
    ''' Oid
    ''' </summary>
    ''' <remarks></remarks>
    Dim Oid As String
    ''' <summary>
    ''' Set to True only by the second constructor, and only when it receives a non-empty Oid.
    ''' </summary>
    Dim JeLenJeden As Boolean = False
    ''' <summary>
    ''' Stays empty unless the return button is clicked; a caller should read it only after the
    ''' dialog returns OK.
    ''' </summary>
    Public NavratoveOid As String = ""
    '' pri otvaranici okna pre Zoznam
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lSqlCommand As String, ltablename As String, nic As Boolean)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' A non-empty command here makes the Load handler take the read-only branch, because Oid
        ' stays Nothing in this constructor.
        oBISqlCommand = lSqlCommand
        tablename = ltablename
        LayoutControlItemNavrat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BSimpleButtonNavrat.Enabled = False

        ' Paging starts at record 0 with a window of 50 rows.
        BSpinEditOdZaznamu.EditValue = 0
        BSpinEditRozsah.EditValue = 50
    End Sub
    '' pri otvarani cez form Odkaz *FK*
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ltablename As String, lOid As String)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' oBISqlCommand is left Nothing, so Load builds the editable grid; an empty lOid leaves
        ' the title without a suffix.
        tablename = ltablename
        Oid = lOid

        If String.IsNullOrEmpty(Oid) = False Then
            JeLenJeden = True
        End If
        LayoutControlItemNavrat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BSimpleButtonNavrat.Enabled = False

        BSpinEditOdZaznamu.EditValue = 0
        BSpinEditRozsah.EditValue = 50
    End Sub

    Public Sub dajNavrat()
        ' The return button is hidden and disabled by both constructors, so the caller must call
        ' this to allow picking a row.
        LayoutControlItemNavrat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BSimpleButtonNavrat.Enabled = True
    End Sub


    Private Sub RawDbEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridView1.OptionsView.ColumnAutoWidth = False
        If String.IsNullOrEmpty(oBISqlCommand) Then
            oRawDbFwWinEdit = New RawDataWinEdit(Me.AplikaciaWin, tablename, Oid, GridControl1, GridView1)


        Else
            ' In SQL mode, saving, deleting and in-grid editing are switched off and several
            ' layout items are hidden.
            oRawDbFwWinEdit = New RawDataWinEdit(Me.AplikaciaWin, oBISqlCommand, tablename, False, GridControl1, GridView1)
            BSimpleButtonDelet.Enabled = False
            BSimpleButtonSave.Enabled = False
            LayoutControlItem2.ContentVisible = False
            LayoutControlItem3.ContentVisible = False
            LayoutControlItem12.ContentVisible = False
            LayoutControlItem9.ContentVisible = False
            GridView1.OptionsBehavior.Editable = False
        End If


        ' The paging and info controls are attached before NaplnData, so the first load already
        ' uses the spin values 0 and 50.
        oRawDbFwWinEdit.PripojPohybovnik(BSpinEditRozsah, BSpinEditOdZaznamu, BSimpleButtonVpred, BSimpleButtonVzad, BRadioGroup1)
        oRawDbFwWinEdit.PripojInfo(BComboBoxEditFK, BComboBoxEditColumn, BComboBoxEditIndexy)

        oRawDbFwWinEdit.NaplnData()

        ' For example, table "Orders" with Oid "7" gives the caption "Orders  (7)".
        Me.Text = tablename & IIf(String.IsNullOrEmpty(Oid) = False, "  (" & Oid & ")", "").ToString

    End Sub
    Private Sub BSimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonSave.Click
        If Info.Yn(My.Resources.Naozaj_chcete_zapísať_zmeny) = False Then Exit Sub
        Try
            ' If Update throws, the message is shown and the grid is not reloaded, so the unsaved
            ' edits stay visible.
            oRawDbFwWinEdit.oRawDbFwDataEdit.Update()
            oRawDbFwWinEdit.NaplnData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonDelet.Click
        If GridView1.SelectedRowsCount > 0 Then
            ' With 3 selected rows, the confirmation text is formatted with 3; cancelling leaves
            ' the grid untouched.
            If Info.Yn(String.Format(My.Resources.Vymazať_0_selected_záznamy, GridView1.SelectedRowsCount)) = False Then Exit Sub
            ' The rows are removed from the grid first and reach the database only through the
            ' Update call that follows.
            GridView1.DeleteSelectedRows()
            Try
                oRawDbFwWinEdit.oRawDbFwDataEdit.Update()
                oRawDbFwWinEdit.NaplnData()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else
            MessageBox.Show(My.Resources.Vyberte_si_záznam_na_zmazanie)
        End If
    End Sub


    Private Sub BSimpleButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
    End Sub

    Private Sub BSimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonRefresh.Click
        oRawDbFwWinEdit.NaplnData()

    End Sub

    Private Sub BSimpleButtonNavrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonNavrat.Click
        'Navrat hodnoty
        Dim lNavrat As String

        ' The value is read from the "Oid" column of the focused row.
        lNavrat = GridView1.GetFocusedRowCellValue(GridView1.Columns("Oid")).ToString
        NavratoveOid = lNavrat
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub RawHorizDbEditor_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If oRawDbFwWinEdit IsNot Nothing Then
            ' Releases the helper created in Load. The Nothing check covers a form that is
            ' disposed before Load ever ran.
            oRawDbFwWinEdit.Dispose()
            oRawDbFwWinEdit = Nothing
        End If

    End Sub


    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        oRawDbFwWinEdit.zotriedStlpceHGRD()
        ' The caption is set from Acs as it stands after the sort call.
        If oRawDbFwWinEdit.Acs = False Then
            BSimpleButton1.Text = "A -> Z"
        Else
            BSimpleButton1.Text = "Z -> A"


        End If

    End Sub
End Class
