' Lists the contracts merged under a parent contract and lets the user attach or detach them,
' without creating or deleting contract records. Attaching uses a selection dialog, sets
' NadradenaZmluva on each chosen contract to ParentZmluva, then commits. Detaching clears that
' link on the selected rows. Editing a row opens the parent contract, and the Add button follows
' the parent panel's selection.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridZluceneZmluvy
    Inherits uPanelGrid

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Outside design mode, the new, edit and copy buttons are hidden and their actions
        ' disabled.
        If Not Systemove.IsDesignMode Then
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            NovyDisabled = True
            OpravaDisabled = True

            NechcemEditEnter = True
            NechcemNovyDvojklik = True
            NieBaseGridDvojklik = True

            PridajPolozkyNaHlavnyBar(Bar2, 1)
        End If
    End Sub

    Private Sub BarButtonItemPridat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridat.ItemClick
        VyberZmluvy()
    End Sub

    Public ReadOnly Property ParentZmluva() As tZmluva
        Get
            Return ParentObject
        End Get
    End Property

    ''' <summary>
    ''' Gives the parent of the focused row's contract, not the focused contract itself, so a row
    ''' must be focused.
    ''' </summary>
    Public ReadOnly Property FocusedZmluva() As tZmluva
        Get
            Return CType(FocusedObject, tZmluva).NadradenaZmluva
        End Get
    End Property

    Public Sub VyberZmluvy()
        If ParentZmluva IsNot Nothing Then
            Dim ltVyberZmluv As GridVyberZmluv
            ' Only contracts with no parent yet are offered, so a contract already merged
            ' elsewhere cannot be moved from here.
            Dim lwcCriteria = CriteriaOperator.Parse("isnull(NadradenaZmluva)")

            ltVyberZmluv = New GridVyberZmluv(ParentZmluva.Uow, oAplikaciaWin, lwcCriteria)
            Select Case ltVyberZmluv.ShowDialog()
                Case System.Windows.Forms.DialogResult.OK
                    ' In multi-select mode an empty or missing selection attaches nothing;
                    ' otherwise the single VybranyObject is attached.
                    If ltVyberZmluv.uPanelGridZmluvy.JeMultiVyber Then
                        If ltVyberZmluv.uPanelGridZmluvy?.VybranyObjectMulti IsNot Nothing AndAlso ltVyberZmluv.uPanelGridZmluvy?.VybranyObjectMulti.Count > 0 Then
                            For Each ltZmluva As tZmluva In ltVyberZmluv.uPanelGridZmluvy.VybranyObjectMulti
                                PresunZmluvuDoZlucenej(ltZmluva)
                            Next
                        End If
                    Else
                        PresunZmluvuDoZlucenej(ltVyberZmluv.uPanelGridZmluvy.VybranyObject)
                    End If
                    ' A single commit on the parent's unit of work saves every link. The dialog
                    ' was given that same unit of work, so the selected contracts belong to it.
                    ParentZmluva.Uow.CommitChanges()
                    RefreshGrid()
                Case System.Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
            ltVyberZmluv.Dispose()
        End If
    End Sub

    Private Sub PresunZmluvuDoZlucenej(ByVal ltZmluva As tZmluva)
            ltZmluva.NadradenaZmluva = ParentZmluva
    End Sub

    Public Sub SkontrolujParentObject()
        ' Add is enabled only while the parent panel has at least one selected row.
        BarButtonItemPridat.Enabled = ParentPanel.GridView.GetSelectedRows.Length > 0
    End Sub

    ''' <summary>
    ''' Applies the same rule whenever this grid's row count changes. It is skipped until a parent
    ''' panel is set.
    ''' </summary>
    Private Sub ZmenaPoctuRiadkov() Handles GridView.RowCountChanged
        If ParentPanel IsNot Nothing Then
            BarButtonItemPridat.Enabled = ParentPanel.GridView.GetSelectedRows.Length > 0
        End If
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        If Rezim = ePanelRezim.VyberSCiselnikaSRadou Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' In VyberSCiselnikaSRadou mode, inline editors are cancelled and the popup edit form is
    ''' closed as soon as it appears.
    ''' </summary>
    Private Sub GridView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView.ShowingEditor
        If Rezim = ePanelRezim.VyberSCiselnikaSRadou Then
            e.Cancel = True
        End If
    End Sub

    Private Sub GridView_ShowingPopupEditForm(sender As Object, e As ShowingPopupEditFormEventArgs) Handles GridView.ShowingPopupEditForm
        If Rezim = ePanelRezim.VyberSCiselnikaSRadou Then
            e.EditForm.Close()
        End If
    End Sub

    ''' <summary>
    ''' Editing a row opens EditZmluva on that row's parent contract rather than on the row.
    ''' </summary>
    Private Sub uPanelGridZluceneZmluvy_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        EDP.EditObject = CType(FocusedObject, tZmluva).NadradenaZmluva
        EditForm = GetType(EditZmluva)
    End Sub

    ''' <summary>
    ''' Detaches rather than deletes. With three rows selected and confirmed, each row has
    ''' NadradenaZmluva cleared and its own unit of work committed, then the grid reloads. With no
    ''' selection, the base deletion runs.
    ''' </summary>
    Public Overrides Sub Vymaz()
        ' The message receives the selected count, the table name in genitive and a line break.
        If Info.Yn(String.Format(My.Resources.Pro_uPanelGridZluceneZmluvy_ChceteSkutocneOdstanit, GridView.GetSelectedRows.Length, oAplikaciaData.NazovTabulky(Uow, ObjectType, eTypSlova.Genitiv), vbCrLf)) Then
            If GridView.GetSelectedRows.Length > 0 Then
                For i As Integer = 0 To GridView.GetSelectedRows.Length - 1
                    Dim ltZmluva = DirectCast(GetRowPodlaTypu(GridView.GetSelectedRows(i)), tZmluva)
                    ltZmluva.NadradenaZmluva = Nothing
                    ltZmluva.Uow.CommitChanges()
                Next
                RefreshGrid()
            Else
                MyBase.Vymaz()
            End If
        End If
    End Sub

End Class
