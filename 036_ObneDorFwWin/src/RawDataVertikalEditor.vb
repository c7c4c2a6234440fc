' Provides a vertical-grid editor for the raw rows of one table, optionally narrowed to a single
' record by Oid, and hands loading, paging and saving to a RawDataWinEdit helper built in the Load
' handler. The constructor must run first so that the table name, Oid and class info are set
' before Load uses them. The paired CellValueChanging and CellValueChanged handlers share the
' old-value fields to build a text list of edits, which the save button writes to the log. The
' helper is released when the form is disposed.
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class RawDataVertikalEditor
    Inherits bXtraForm

    Dim oRawDataWinEdit As RawDataWinEdit
    Private tablename As String
    Private Oid As String
    ''' <summary>
    ''' Set to True in the constructor when a non-empty Oid is supplied.
    ''' </summary>
    Private JeLenJeden As Boolean = False
    ''' <summary>
    ''' Holds one line per committed cell edit, in the form "field: new [old]". It is cleared after
    ''' the save has been logged.
    ''' </summary>
    Dim ZoznamZmien As String
    ''' <summary>
    ''' Makes sure the old value is captured only once per edit. CellValueChanged clears it again.
    ''' </summary>
    Dim OldValueNastavena As Boolean = False

    Dim OldValueString As String = ""

    Dim ClassInfo As XPClassInfo
    Public Sub New(lAplikaciaWin As AplikaciaWin, ltablename As String, lOid As String, xPClassInfo As XPClassInfo)
        ' This call is required by the designer.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        tablename = ltablename
        Oid = lOid
        If Not String.IsNullOrEmpty(Oid) Then JeLenJeden = True

        ' Paging starts at record 0 with a range of 5; Load passes these spin edits to the helper.
        BSpinEditOdZaznamu.EditValue = 0
        BSpinEditRozsah.EditValue = 5
        ClassInfo = xPClassInfo
    End Sub

    Private Sub RawDbEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With no table name, Load returns before the helper is created, so the grid stays empty.
        If tablename.IsEmpty() Then Exit Sub
        oRawDataWinEdit = New RawDataWinEdit(AplikaciaWin, tablename, Oid, VGridControl1, ClassInfo)
        ' The navigation controls and info combos are attached before NaplnData loads the data.
        oRawDataWinEdit.PripojPohybovnik(BSpinEditRozsah, BSpinEditOdZaznamu, BSimpleButtonVpred, BSimpleButtonVzad, BRadioGroup1)
        oRawDataWinEdit.PripojInfo(BComboBoxEditFK, BComboBoxEditColumn, BComboBoxEditIndexy)
        oRawDataWinEdit.NaplnData()
        ' For example, a table "Osoba" with an Oid gives the title "Osoba  (<oid>)", while an
        ' empty Oid gives just "Osoba".
        Me.Text = tablename & IIf(Not String.IsNullOrEmpty(Oid), "  (" & Oid & ")", "").ToString()

        VGridControl1.RecordWidth = 200
        VGridControl1.BestFit()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
        Try
            ' Writes the grid changes to the database and reloads the rows, then logs the
            ' collected edit list against the record's Oid.
            oRawDataWinEdit.oRawDbFwDataEdit.Update()
            oRawDataWinEdit.NaplnData()
            DataSpolFun.ZapisLog(AplikaciaData, "SQLedit", tablename, $"Servisná zmena v {tablename} ({Guid.Parse(Oid)})", ZoznamZmien, Guid.Parse(Oid))
            ZoznamZmien = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The form closes whether the save succeeded or the error message was shown.
        Me.Close()
    End Sub

    Private Sub RawHorizDbEditor_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not oRawDataWinEdit Is Nothing Then
            oRawDataWinEdit.Dispose()
            oRawDataWinEdit = Nothing
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDelet.Click

        ' Deleted grid records are persisted only by the following Update, which is followed by a
        ' reload.
        If VGridControl1.GetSelectedRecords.Length > 0 Then
            If Not Info.Yn(String.Format(My.Resources.Vymazať_0_selected_záznamy0, VGridControl1.GetSelectedRecords.Length)) Then Exit Sub
            For Each Record In VGridControl1.GetSelectedRecords
                VGridControl1.DeleteRecord(Record)
            Next
            Try
                oRawDataWinEdit.oRawDbFwDataEdit.Update()
                oRawDataWinEdit.NaplnData()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else
            MessageBox.Show(My.Resources.Vyberte_si_záznam_na_zmazanie)
        End If
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonRefresh_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRefresh.Click
        oRawDataWinEdit.NaplnData()
    End Sub

    Private Sub VGridControl1_CellValueChanged(sender As Object, e As DevExpress.XtraVerticalGrid.Events.CellValueChangedEventArgs) Handles VGridControl1.CellValueChanged
        Dim Value = e.Value
        ' For example, changing Meno from "Jan" to "Peter" appends "Meno: Peter [Jan]". A null new
        ' value is not logged, but the flag is still reset.
        If Not Value Is Nothing Then ZoznamZmien = $"{ZoznamZmien}{e.Row.Properties.FieldName}: {Value.ToString()} [{OldValueString}]{vbNewLine}"
        OldValueNastavena = False
    End Sub

    Private Sub VGridControl1_CellValueChanging(sender As Object, e As DevExpress.XtraVerticalGrid.Events.CellValueChangedEventArgs) Handles VGridControl1.CellValueChanging
        ' CellValueChanging can fire repeatedly while typing, so only the first call captures the
        ' value held before the edit.
        If OldValueNastavena Then Exit Sub
        Dim Value = VGridControl1.GetCellValue(e.Row, e.RecordIndex)
        If Value IsNot Nothing Then
            OldValueString = Value.ToString()
        Else
            OldValueString = ""
        End If
        OldValueNastavena = True
    End Sub

    Private Sub VGridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles VGridControl1.KeyDown
        ' Ctrl+Shift+P opens a property form for the grid.
        If e.Control And e.Shift And e.KeyCode = Keys.P Then
            Dim frm As New PropertyFormSun(AplikaciaWin, VGridControl1, True)
            frm.Show()
        End If
    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' After the helper re-sorts the columns, the button caption shows "A -> Z" when Acs is
        ' False and "Z -> A" otherwise.
        oRawDataWinEdit.zotriedStlpceVGRD()
        If oRawDataWinEdit.Acs = False Then
            BSimpleButton1.Text = "A -> Z"
        Else
            BSimpleButton1.Text = "Z -> A"
        End If
    End Sub
End Class
