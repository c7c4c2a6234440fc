' Provides the new, previous, next and delete buttons that move through a collection of detail
' items inside an edit form. Init stores the collection, the form, the starting item and an
' optional grid panel, and can copy the grid's sort order onto the collection. Every move changes
' the position of this control's BindingContext for the collection, reads back the current item,
' raises PolozkaChanged with the action, focuses the matching grid row and then re-enables the
' buttons. Once the form loads, row changes made in the grid flow back through its currency
' manager. Init must run before the form's Load, because the Load handler uses the stored
' collection.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class ucPolozkyTlacitka
    Private Polozky As XPCollection
    Private WithEvents EditForm As _frmEditDetail
    ''' <summary>
    ''' Current item, reset from the binding context's Current after each move; NovyClick copies it
    ''' into PredchadzajucaPol before replacing it.
    ''' </summary>
    Private EditObjectPol As XPObjectObneDor
    Public PredchadzajucaPol As XPObjectObneDor   'pre ORP potrebujú pri novej položke
    Private uPanelPolozky As uPanelGrid
    ''' <summary>
    ''' Currency manager of the grid's data source, set on form load; its CurrentChanged keeps this
    ''' control in step with row changes made in the grid.
    ''' </summary>
    Private WithEvents GridBindingMgr As BindingManagerBase

    Public Event PolozkaChanged(polozka As XPObjectObneDor, Funkcia As eFunkcia)
    Public Event SkontrolujCiBolImportovany() 'riadok sa aktivuje a všetko sa deaktivuje len ak je IMPORTDAT

    Enum eFunkcia
        Nový
        Ďalší
        Predošlý
        Výmaz
        ' r5e: the row functions EditPenaznyDennikBase names (new, copy, change of a row)
        NovyP = 4
        KopirujP = 5
        ZmenaP = 6
    End Enum

    ''' <summary>
    ''' Optional callback run after a new item is created; its Boolean result is ignored.
    ''' </summary>
    Public FuncNastavPrvkyPoNovom As Func(Of Boolean)

    ''' <summary>
    ''' Assigning EditForm also wires its Load and KeyUp handlers through WithEvents.
    ''' </summary>
    Public Sub Init(lEditForm As _frmEditDetail, lPolozky As XPCollection, lEditObjectPol As XPObjectObneDor, _
                    Optional PanelPolozky As uPanelGrid = Nothing, Optional lNastavSortingPodlaGridu As Boolean = True)
        Polozky = lPolozky
        EditForm = lEditForm
        EditObjectPol = lEditObjectPol
        uPanelPolozky = PanelPolozky
        If lNastavSortingPodlaGridu Then NastavSortingPodlaGridu()
        RaiseEvent SkontrolujCiBolImportovany()
    End Sub

    'viz. uProtokolZoSA - musia si najprv naplnit prvu polozku SortingCollection, tak sa moze pripadne nastavit aj pri pohybe
    Private Sub NastavSortingPodlaGridu()
        Dim NewSortingCollection As SortingCollection
        If uPanelPolozky IsNot Nothing Then
            NewSortingCollection = New SortingCollection
            ' Sorted grid columns become XPO sort properties in the grid's order, so a
            ' multi-column sort keeps its priority; any order other than ascending becomes
            ' descending.
            For Each ColumnSortInfo As GridColumnSortInfo In uPanelPolozky.GridView.SortInfo
                NewSortingCollection.Add(New SortProperty(ColumnSortInfo.Column.FieldName, If(ColumnSortInfo.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Xpo.DB.SortingDirection.Ascending, DevExpress.Xpo.DB.SortingDirection.Descending)))
            Next
            ' Keeps the collection in the grid's visible order, so the collection index later
            ' turned into a grid row handle points at the same row.
            Polozky.Sorting = NewSortingCollection
        End If
    End Sub

    Private Sub btnNovy_Click(sender As Object, e As EventArgs) Handles btnNovy.Click
        NovyClick()
    End Sub

    Public Sub NovyClick()
        PredchadzajucaPol = EditObjectPol
        ' The new object is created through the collection's class info in the edit form's unit of
        ' work.
        Dim LvObject As XPObjectObneDor = Polozky.ObjectClassInfo.CreateNewObject(EditForm.EditUnitOfWork)
        Polozky.Add(LvObject)
        ' The position comes from IndexOf rather than being assumed to be the last row.
        Me.BindingContext(Polozky).Position = Polozky.IndexOf(LvObject)
        EditObjectPol = Me.BindingContext(Polozky).Current
        RaiseEvent PolozkaChanged(EditObjectPol, eFunkcia.Nový)
        NastavGridPosition()
        NastavTlacitkaPol()
        NastavFormularPoNovom()
    End Sub

    Private Sub NastavFormularPoNovom()
        If FuncNastavPrvkyPoNovom IsNot Nothing Then FuncNastavPrvkyPoNovom()
    End Sub

    Private Sub btnPredosly_Click(sender As Object, e As EventArgs) Handles btnPredosly.Click
        PredoslyClick()
        RaiseEvent SkontrolujCiBolImportovany()
    End Sub

    Public Sub PredoslyClick()
        ' At the first item nothing moves and no event is raised, but the buttons are still
        ' refreshed.
        If Me.BindingContext(Polozky).Position > 0 Then
            Me.BindingContext(Polozky).Position -= 1
            EditObjectPol = Me.BindingContext(Polozky).Current
            RaiseEvent PolozkaChanged(EditObjectPol, eFunkcia.Predošlý)
            NastavGridPosition()
        End If
        NastavTlacitkaPol()
    End Sub

    Private Sub btnDalsi_Click(sender As Object, e As EventArgs) Handles btnDalsi.Click
        DalsiClick()
        RaiseEvent SkontrolujCiBolImportovany()
    End Sub

    Public Sub DalsiClick()
        ' With 5 items, position 4 is the last one, so no move happens.
        If Me.BindingContext(Polozky).Position < Polozky.Count - 1 Then
            Me.BindingContext(Polozky).Position += 1
            EditObjectPol = Me.BindingContext(Polozky).Current
            RaiseEvent PolozkaChanged(EditObjectPol, eFunkcia.Ďalší)
            NastavGridPosition()
        End If
        NastavTlacitkaPol()
    End Sub

    Private Sub btnVymaz_Click(sender As Object, e As EventArgs) Handles btnVymaz.Click
        If Info.Yn(My.Resources.Zmazať_aktuálnu_položku) Then
            EditObjectPol.Delete()
            ' If the deleted item was the only one, no event is raised and EditObjectPol keeps the
            ' deleted object.
            If Polozky.Count > 0 Then
                EditObjectPol = Me.BindingContext(Polozky).Current
                RaiseEvent PolozkaChanged(EditObjectPol, eFunkcia.Výmaz)
            End If
            NastavGridPosition()
            NastavTlacitkaPol()
        End If
    End Sub

    Public Sub NastavTlacitkaPol()
        If Me.BindingContext(Polozky).Position = 0 Then
            btnPredosly.Enabled = False
        Else
            btnPredosly.Enabled = True
        End If
        ' With one item, position 0 equals Count - 1, so both Previous and Next are disabled.
        If Me.BindingContext(Polozky).Position = Polozky.Count - 1 Then
            btnDalsi.Enabled = False
        Else
            btnDalsi.Enabled = True
        End If
    End Sub

    Private Sub NastavPosition()
        Me.BindingContext(Polozky).Position = Polozky.IndexOf(EditObjectPol)
        NastavGridPosition()
    End Sub

    Private Sub NastavGridPosition()
        If uPanelPolozky IsNot Nothing Then
            uPanelPolozky.GridView.ClearSelection()
            ' GetRowHandle turns the collection index into the grid's row handle.
            uPanelPolozky.GridView.FocusedRowHandle = uPanelPolozky.GridView.GetRowHandle(Polozky.IndexOf(EditObjectPol))
            uPanelPolozky.GridView.SelectRow(uPanelPolozky.GridView.FocusedRowHandle)
        End If
    End Sub

    Private Sub EditForm_Load(sender As Object, e As EventArgs) Handles EditForm.Load
        If Not Systemove.IsDesignMode Then
            If uPanelPolozky IsNot Nothing Then
                ' Without a grid panel no manager is obtained, so grid row changes are never
                ' followed.
                GridBindingMgr = uPanelPolozky.GridControl.BindingContext(uPanelPolozky.GridView.DataSource)
            End If
            ' Moves the binding position onto the item passed to Init before the form is shown.
            NastavPosition()
            NastavTlacitkaPol()
        End If
    End Sub

    Private Sub GridBindingMgr_CurrentChanged(sender As Object, e As EventArgs) Handles GridBindingMgr.CurrentChanged
        Dim eFunkciaGridu As eFunkcia
        ' Equal positions mean there is nothing to follow. The direction only picks the action, so
        ' a jump of several rows forward is still reported as Ďalší.
        If Me.BindingContext(Polozky).Position <> CType(sender, CurrencyManager).Position Then
            If Me.BindingContext(Polozky).Position < CType(sender, CurrencyManager).Position Then
                eFunkciaGridu = eFunkcia.Ďalší
            Else
                eFunkciaGridu = eFunkcia.Predošlý
            End If
            Me.BindingContext(Polozky).Position = CType(sender, CurrencyManager).Position
            EditObjectPol = Me.BindingContext(Polozky).Current
            RaiseEvent PolozkaChanged(EditObjectPol, eFunkciaGridu)
            NastavTlacitkaPol()
        End If
    End Sub

    Private Sub EditForm_KeyUp(sender As Object, e As KeyEventArgs) Handles EditForm.KeyUp
        ' Unlike the buttons, these shortcuts do not raise SkontrolujCiBolImportovany.
        If e.KeyCode = Keys.F6 Then NovyClick()
        If e.KeyCode = Keys.PageDown Then DalsiClick()
        If e.KeyCode = Keys.PageUp Then PredoslyClick()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        ' The key comes from the message's WParam rather than keyData, so modifier keys are
        ' ignored. Up on btnNovy and Down on btnVymaz move focus out of this control within the
        ' parent, and returning True stops default handling.
        Select Case CType(msg.WParam.ToInt32, Keys)
            Case Keys.Right
                'None
            Case Keys.Left
                'None
            Case Keys.Up
                If ActiveControl Is btnNovy Then
                    Parent.SelectNextControl(Me, False, True, False, True)
                    Return True
                End If
            Case Keys.Down
                If ActiveControl Is btnVymaz Then
                    Parent.SelectNextControl(Me, True, True, False, True)
                    Return True
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
