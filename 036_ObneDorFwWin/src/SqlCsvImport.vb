' Lets the user map the columns of a CSV-loaded DataTable onto the columns of a target table, then
' builds a new table of converted rows from that mapping. The constructor fills a two-column
' mapping table (CSV column, target column) and pre-matches writable target columns of the same
' name. It binds that table to a grid whose second column is a drop-down of writable target
' columns, and it shows the first 100 CSV rows as a preview. The OK handler checks the mapping and
' converts every source row into a clone of the target schema. It exposes the result through
' Pripravene before closing with DialogResult.OK.
Imports System.Linq

Partial Public Class SqlManager
    Inherits bXtraForm

Partial Public Class SqlCsvImport
    Inherits bXtraForm

    Private zdroj As DataTable
    Private ciel As DataTable
    Private mapovanie As DataTable
    ''' <summary>
    ''' Set only by a successful OK in Pripravit; it stays Nothing when the dialog is cancelled or
    ''' the checks fail.
    ''' </summary>
    Public Property Pripravene As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(app As AplikaciaWin, csv As DataTable, target As DataTable)
        MyBase.New(app)
        InitializeComponent()
        zdroj = csv
        ciel = target

        mapovanie = New DataTable()
        mapovanie.Columns.Add("CSV stĺpec")
        mapovanie.Columns.Add("Cieľový stĺpec")
        For Each col As DataColumn In csv.Columns
            ' A CSV column is pre-mapped only if the target has a column of that name and that
            ' column is writable; DataColumnCollection.Contains ignores case. Otherwise the cell
            ' starts empty, which means unmapped.
            Dim zhoda As String = If(target.Columns.Contains(col.ColumnName) AndAlso Not target.Columns(col.ColumnName).ReadOnly, col.ColumnName, "")
            mapovanie.Rows.Add(col.ColumnName, zhoda)
        Next
        Me.GridMapovanie.DataSource = mapovanie
        Me.ViewMapovanie.OptionsBehavior.Editable = True
        Me.ViewMapovanie.Columns(0).OptionsColumn.AllowEdit = False 'CSV stlpec nemeni

        Dim editor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        ' The empty item lets the user clear a mapping; empty or whitespace targets are skipped
        ' when preparing.
        editor.Items.Add("")
        For Each col As DataColumn In target.Columns.Cast(Of DataColumn).Where(Function(c) c.ReadOnly = False)
            editor.Items.Add(col.ColumnName)
        Next
        editor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.GridMapovanie.RepositoryItems.Add(editor)
        Me.ViewMapovanie.Columns(1).ColumnEdit = editor

        ' Clone copies only the schema, so the preview holds at most 100 imported CSV rows.
        Dim nahlad = csv.Clone()
        For Each r In csv.Rows.Cast(Of DataRow).Take(100)
            nahlad.ImportRow(r)
        Next
        GridNahlad.DataSource = nahlad
    End Sub

    Private Sub Pripravit(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            ' Commits the combo value still being edited, so the last choice reaches mapovanie
            ' before it is read.
            Me.ViewMapovanie.PostEditor()
            Me.ViewMapovanie.UpdateCurrentRow()

            Dim vybrane = mapovanie.Rows.Cast(Of DataRow).Where(Function(r) Not String.IsNullOrWhiteSpace(CStr(r(1))))
            Dim mapa = vybrane.ToArray()
            If mapa.Length = 0 Then Throw New InvalidOperationException("Vyberte aspoň jeden cieľový stĺpec.")
            ' Two CSV columns mapped to one target, compared case-insensitively, would overwrite
            ' each other, so this is rejected.
            If mapa.Select(Function(r) CStr(r(1))).Distinct(StringComparer.OrdinalIgnoreCase).Count() <> mapa.Length Then Throw New InvalidOperationException("Cieľový stĺpec sa nesmie opakovať.")

            ' Uses a schema copy with read-only, null and constraint checks removed, so rows whose
            ' unmapped columns keep their defaults can still be added.
            Dim vysledok = ciel.Clone()
            For Each col As DataColumn In vysledok.Columns
                col.ReadOnly = False
                col.AllowDBNull = True
            Next
            vysledok.Constraints.Clear()

            For Each r As DataRow In zdroj.Rows
                Dim n = vysledok.NewRow()
                For Each m In mapa
                    ' A value that fails to convert to the target column's DataType ends in the
                    ' Catch, so the dialog stays open with a warning.
                    n(CStr(m(1))) = SqlSubory.Konvertovat(r(CStr(m(0))), vysledok.Columns(CStr(m(1))).DataType)
                Next
                vysledok.Rows.Add(n)
            Next
            Pripravene = vysledok
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Info.Vystraha("CSV import: " & ex.Message)
        End Try
    End Sub

End Class
End Class
