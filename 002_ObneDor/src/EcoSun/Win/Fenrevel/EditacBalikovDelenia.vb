' Turns four quantity and count columns of a grid panel into inline numeric editors and saves each
' accepted cell edit at once. Zapni builds one instance per panel, applies the column setup and
' hooks five grid view events, and those handlers keep the instance alive. ShowingEditor decides
' whether an edit may start. ValidatingEditor records the edited row and how clean the unit of
' work was, and CellValueChanged then commits or, on failure, uses that record to roll back. The
' small panel class below only sets one property in its constructor.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel

    Friend NotInheritable Class EditaciaBalikovDelenia

        ''' <summary>
        ''' PanelHotove is this same panel when it is a uPanelGridDeleniePol and Nothing otherwise,
        ''' so every use of it is null-guarded.
        ''' </summary>
        Private ReadOnly Panel As uPanelGrid
        Private ReadOnly PanelHotove As uPanelGridDeleniePol
        ''' <summary>
        ''' When PanelHotove supplies the actual-value editors, this class uses those same
        ''' instances; the planned-value editors are always created here.
        ''' </summary>
        Private ReadOnly RepositoryStlpecSkutocneMnozstvo As RepositoryItemCalcEdit
        Private ReadOnly RepositoryStlpecSkutocnyPocet As RepositoryItemCalcEdit
        Private ReadOnly RepositoryStlpecPlanovaneMnozstvo As New RepositoryItemCalcEdit
        Private ReadOnly RepositoryStlpecPlanovanyPocet As New RepositoryItemCalcEdit
        ''' <summary>
        ''' Reentrancy guard that stays set while the columns are being changed.
        ''' </summary>
        Private NastavujemStlpce As Boolean
        ''' <summary>
        ''' ValidatingEditor fills this snapshot and CellValueChanged consumes it; the two flags
        ''' tell the rollback how far to undo.
        ''' </summary>
        Private EditovanaPolozka As tDeleniePol
        Private UowBolaBezZmien As Boolean
        Private PoleBoloZmenene As Boolean

        Private Sub New(gridPanel As uPanelGrid)
            Me.Panel = gridPanel
            Me.PanelHotove = TryCast(gridPanel, uPanelGridDeleniePol)
            Me.RepositoryStlpecSkutocneMnozstvo = If(Me.PanelHotove?.RepositoryStlpecSkutocneMnozstvo, New RepositoryItemCalcEdit)
            Me.RepositoryStlpecSkutocnyPocet = If(Me.PanelHotove?.RepositoryStlpecSkutocnyPocet, New RepositoryItemCalcEdit)
        End Sub

        ''' <summary>
        ''' Callers go through here because the constructor is private; the columns are set up now
        ''' and again on every Layout event.
        ''' </summary>
        Friend Shared Sub Zapni(gridPanel As uPanelGrid)
            Dim ed = New EditaciaBalikovDelenia(gridPanel)
            ed.NastavEditacneStlpce()
            AddHandler gridPanel.GridView.Layout, AddressOf ed.GridView_Layout
            AddHandler gridPanel.GridView.ShowingEditor, AddressOf ed.GridView_ShowingEditor
            AddHandler gridPanel.GridView.ValidatingEditor, AddressOf ed.GridView_ValidatingEditor
            AddHandler gridPanel.GridView.CellValueChanged, AddressOf ed.GridView_CellValueChanged
            AddHandler gridPanel.GridView.HiddenEditor, AddressOf ed.GridView_HiddenEditor
        End Sub

        Private Sub GridView_Layout(sender As Object, e As EventArgs)
            NastavEditacneStlpce()
        End Sub

        Private Sub NastavEditacneStlpce()
            ' Changing column options can raise Layout, which calls back here; the flag stops that
            ' loop, and a disposing grid is skipped.
            If NastavujemStlpce OrElse Panel.GridControl.Disposing OrElse Panel.GridControl.IsDisposed Then Return
            NastavujemStlpce = True
            Try
                NastavRepositoryColumn("PlanovaneMnozstvo", RepositoryStlpecPlanovaneMnozstvo)
                NastavRepositoryColumn("PlanovanyPocet", RepositoryStlpecPlanovanyPocet)
                NastavRepositoryColumn("SkutocneMnozstvo", RepositoryStlpecSkutocneMnozstvo)
                NastavRepositoryColumn("SkutocnyPocet", RepositoryStlpecSkutocnyPocet)
                PanelHotove?.NastavStlpecSkladovejPozicie()
            Finally
                NastavujemStlpce = False
            End Try
        End Sub

        Private Sub NastavRepositoryColumn(field As String, repositoryStlpec As RepositoryItemCalcEdit)
            Dim stlpec = Panel.GridView.Columns.ColumnByFieldName(field)
            ' AndAlso binds tighter than OrElse, so this returns when the column is missing, or
            ' when it already uses this editor and is fully editable; otherwise every setting is
            ' applied again.
            If stlpec Is Nothing OrElse repositoryStlpec Is stlpec.ColumnEdit AndAlso stlpec.OptionsColumn.AllowEdit AndAlso Not stlpec.OptionsColumn.ReadOnly AndAlso
                Panel.GridView.OptionsBehavior.Editable Then Return
            Dim mask = Fw.Win.SpolFun.NastavFormatCisla(2)
            ' The editor is registered with the grid only once; later calls just attach it to the
            ' column again.
            If Not Panel.GridControl.RepositoryItems.Contains(repositoryStlpec) Then
                repositoryStlpec.Name = "RICE_" & field
                repositoryStlpec.Appearance.BackColor = Fw.Win.Skin.GetFarbaFocusedControl
                repositoryStlpec.Mask.EditMask = mask
                repositoryStlpec.Mask.UseMaskAsDisplayFormat = True
                repositoryStlpec.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                Panel.GridControl.RepositoryItems.Add(repositoryStlpec)
            End If
            stlpec.DisplayFormat.FormatType = FormatType.Numeric
            stlpec.DisplayFormat.FormatString = mask
            stlpec.ColumnEdit = repositoryStlpec
            stlpec.OptionsColumn.AllowEdit = True
            stlpec.OptionsColumn.ReadOnly = False
            stlpec.AppearanceHeader.FontStyleDelta = FontStyle.Bold
            stlpec.AppearanceCell.FontStyleDelta = FontStyle.Bold
            Panel.GridView.OptionsBehavior.Editable = True
        End Sub

        Private Function JeEditacnyStlpec(stlpec As GridColumn) As Boolean
            Dim repositoryItem = stlpec?.ColumnEdit
            Return repositoryItem Is RepositoryStlpecPlanovaneMnozstvo OrElse repositoryItem Is RepositoryStlpecPlanovanyPocet OrElse
            repositoryItem Is RepositoryStlpecSkutocneMnozstvo OrElse repositoryItem Is RepositoryStlpecSkutocnyPocet
        End Function

        Private Sub GridView_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs)
            Dim grid = Panel.GridView
            ' Editing is allowed without further checks in the filter row and in the storage
            ' position column.
            If grid.IsFilterRow(grid.FocusedRowHandle) OrElse PanelHotove IsNot Nothing AndAlso
                grid.FocusedColumn?.ColumnEdit Is PanelHotove.RepositoryStlpecSkladovaPozicia Then Return
            Dim polozka = TryCast(grid.GetFocusedRow, tDeleniePol)
            Dim delenie = polozka?.Delenie
            ' If the row is not a tDeleniePol, delenie is Nothing and the bracketed test is false,
            ' so OrElse short-circuits and the locked-year check never receives a null item.
            If Not (JeEditacnyStlpec(grid.FocusedColumn) AndAlso Not Panel.jePrezeraciMod AndAlso Not Panel.LenPrehlad AndAlso
                Not Panel.ParentPanel.jePrezeraciMod AndAlso delenie IsNot Nothing AndAlso Not polozka.ZakazanySave AndAlso
                Not delenie.ZakazanySave) OrElse Panel.Uow.AplikaciaData.JeZamknutyRokPreAplikaciu(polozka.ClassInfo) Then e.Cancel = True
        End Sub

        Private Sub GridView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs)
            ' Cleared first so that a rejected or non-data edit cannot leave an older row to be
            ' committed.
            EditovanaPolozka = Nothing
            Dim grid = Panel.GridView
            Dim colName = grid.FocusedColumn
            If Not e.Valid OrElse Not JeEditacnyStlpec(colName) OrElse Not grid.IsDataRow(grid.FocusedRowHandle) Then Return
            EditovanaPolozka = TryCast(grid.GetFocusedRow, tDeleniePol)
            If EditovanaPolozka Is Nothing Then Return
            ' True only when nothing is queued for deletion and no object waiting to be saved is
            ' new or has a modified persistent member.
            UowBolaBezZmien = Panel.Uow.GetObjectsToDelete.Count = 0 AndAlso
                Not Panel.Uow.GetObjectsToSave.Cast(Of Object).Any(AddressOf MaRozpracovanuZmenu)
            ' Records whether this field already held an unsaved change before the current edit.
            PoleBoloZmenene = EditovanaPolozka.ClassInfo.GetPersistentMember(grid.FocusedColumn.FieldName).GetModified(EditovanaPolozka)
        End Sub

        Private Function MaRozpracovanuZmenu(objekt As Object) As Boolean
            Return Panel.Uow.IsNewObject(objekt) OrElse Panel.Uow.GetClassInfo(objekt).PersistentProperties.OfType(Of XPMemberInfo).
                Any(Function(clen) clen.GetModified(objekt))
        End Function

        Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
            ' The state is copied and cleared at once, so each validation allows at most one
            ' commit.
            Dim polozka = EditovanaPolozka
            Dim bolaBezZmien = UowBolaBezZmien
            Dim boloZmenene = PoleBoloZmenene
            EditovanaPolozka = Nothing
            If polozka Is Nothing OrElse Not JeEditacnyStlpec(e.Column) Then Return
            Try
                ' Ends the object's edit session before the unit of work writes it.
                CType(polozka, ComponentModel.IEditableObject).EndEdit()
                Panel.Uow.CommitChanges()
            Catch ex As Exception
                ' Rollback restores the old value first. If the unit of work was clean, all its
                ' changes are dropped. Otherwise, if this field was unmodified, only its modified
                ' flag is cleared, so earlier pending changes stay. Then the user is warned.
                Panel.GridView.HideEditor()
                polozka.SetMemberValue(e.Column.FieldName, e.OldValue)
                If bolaBezZmien Then
                    Panel.Uow.DropChanges()
                ElseIf Not boloZmenene Then
                    polozka.ClassInfo.GetPersistentMember(e.Column.FieldName).ResetModified(polozka)
                End If
                Fw.Win.Info.Vystraha("Zmenu balíka sa nepodarilo uložiť.", ex.Message)
            End Try
        End Sub

        Private Sub GridView_HiddenEditor(sender As Object, e As EventArgs)
            EditovanaPolozka = Nothing
        End Sub
    End Class

    ''' <summary>
    ''' Subclass whose constructor only sets NahradnyTypPreTlacak to "uPanelGrid".
    ''' </summary>
    Friend NotInheritable Class uPanelGridDeleniePolVyroba
        Inherits uPanelGrid

        Public Sub New()
            NahradnyTypPreTlacak = "uPanelGrid"
        End Sub
    End Class
End Namespace
