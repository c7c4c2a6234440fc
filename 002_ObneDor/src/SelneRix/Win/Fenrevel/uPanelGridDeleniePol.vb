' Sets up a grid column that holds a storage position so it is edited through a lookup of
' positions listed by name, and commits the unit of work when that lookup validates.
' NastavStlpecSkladovejPozicie finds the column, builds and registers the lookup editor once, then
' makes the column and view editable with bold styling. Both the lookup's collection and the
' commit use the same Uow.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridDeleniePol

    ''' <summary>
    ''' Set when the lookup editor is first registered, where it becomes the editor's data source
    ''' loaded through Uow.
    ''' </summary>
    Dim ZoznamSkladovePozicie As XPCollectionSun(Of tSkladovaPozicia)

    Friend Sub NastavStlpecSkladovejPozicie()
        Dim sColumnName As String = "SkladovaPozicia"
        Dim cColumnEdit As RepositoryItemLookUpEdit = RepositoryStlpecSkladovaPozicia

        Dim cColumn = GridView.Columns.ColumnByFieldName(sColumnName)
        If cColumn Is Nothing Then
            cColumn = GridView.Columns.ColumnByFieldName(sColumnName + ".Nazov")
        End If

        ' Skipped when no column exists, or when the column already uses this editor and is
        ' editable in an editable view, so repeated calls change nothing.
        If Not (cColumn Is Nothing OrElse (cColumn.ColumnEdit Is cColumnEdit AndAlso cColumn.OptionsColumn.AllowEdit AndAlso GridView.OptionsBehavior.Editable)) Then
            cColumn.FieldName = sColumnName


            ' Ensures the editor is configured and added to the grid only once.
            If Not GridControl.RepositoryItems.Contains(cColumnEdit) Then
                cColumnEdit.Name = "RICE_" & cColumn.FieldName.Replace(".", "_")
                cColumnEdit.Appearance.BackColor = Skin.GetFarbaFocusedControl() 'zvyraznenie ako aktivna bunka
                cColumnEdit.NullText = String.Empty 'aby sa neprepisoval NULL text lookupu na prazdny retazec

                DirectCast(cColumnEdit, RepositoryItemTextEdit).AllowNullInput = DefaultBoolean.True

                Dim lrcTypySkladovychPozicii As RepositoryItemLookUpEdit = cColumnEdit
                lrcTypySkladovychPozicii.Columns.Clear()

                Dim lci = New LookUpColumnInfo("Nazov")

                ZoznamSkladovePozicie = New XPCollectionSun(Of tSkladovaPozicia)(Uow)
                lrcTypySkladovychPozicii.DataSource = ZoznamSkladovePozicie

                lrcTypySkladovychPozicii.DisplayMember = "Nazov"
                ' An empty ValueMember makes the whole position object the edit value, which
                ' matches the object-typed field and the cast in the Validating handler.
                lrcTypySkladovychPozicii.ValueMember = String.Empty
                lrcTypySkladovychPozicii.KeyMember = "Oid"

                lrcTypySkladovychPozicii.ForceInitialize()

                lrcTypySkladovychPozicii.Columns.Add(lci)
                lrcTypySkladovychPozicii.Columns("Nazov").SortOrder = ColumnSortOrder.Ascending
                lrcTypySkladovychPozicii.SortColumnIndex = 0

                lrcTypySkladovychPozicii.BestFit()

                GridControl.RepositoryItems.Add(cColumnEdit)
            End If

            cColumn.ColumnEdit = cColumnEdit
            cColumn.OptionsColumn.AllowEdit = True

            cColumn.AppearanceHeader.FontStyleDelta = FontStyle.Bold
            cColumn.AppearanceCell.FontStyleDelta = FontStyle.Bold
            GridView.OptionsBehavior.Editable = True

        End If
    End Sub

    Private Sub RepositoryStlpecSkladovaPozicia_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryStlpecSkladovaPozicia.Validating
        Dim cle As LookUpEdit = sender
        Dim etp As tSkladovaPozicia = cle.EditValue

        ' Commits all pending changes in Uow, not only this cell's value.
        Uow.CommitChanges()
    End Sub
End Class
End Namespace
