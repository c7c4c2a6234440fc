' A user control pairs a grid lookup editor, which lists the records of one persistent type, with
' a button text editor that holds free text matching no record. SetParams must run first: it
' creates a unit of work and a sorted collection over that type, binds the grid lookup to one
' column, and applies an optional filter taken from the parent form's edited object. While matches
' exist the grid lookup is shown; when none remain, ToBeditText swaps to the text editor, whose
' button can save the text as a new record. Every change passes through the EditValue property,
' which writes into the bound member of the parent form's object once the control is loaded and
' raises EditValueChanged. The flags lPrepGridValue_Changed, lPrepGridValue_Changed2, neulozene,
' IsNull and lIsPopup suppress re-entrant handling while the two editors set each other's values.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports ObneDor.Fw.Data

Public Class uEditSearch
    Private TableToSearchIn As System.Type
    Private lAplikaciaWin As AplikaciaWin
    Private LookUpXPCollectionSun As XPCollectionSun
    Private EditUOW As UnitOfWorkSun
    ''' <summary>
    ''' Starts as "", and the setter turns Nothing into "", so ToString and string concatenation on
    ''' it work after any assignment; a DBNull can still be stored.
    ''' </summary>
    Private _EditValue As Object = ""
    Private _XPObject As XPObjectObneDor = Nothing
    ''' <summary>
    ''' True when the current text has no matching record. ToBeditText then copies EditValue into
    ''' the text editor instead of the reverse, and TexEditValue_Changed consumes the flag once.
    ''' </summary>
    Private neulozene As Boolean = False
    Public TableColumnToSearchIn As String
    Public Event EditValueChanged(sender As Object, e As Object)
    ''' <summary>
    ''' Shared array passed as the event argument of EditValueChanged: index 0 holds the previous
    ''' value and index 1 the new one. It is overwritten on every assignment.
    ''' </summary>
    Public ex(1) As Object
    Public Event FilterReset(sender As Object)
    Private lLastValue As String = ""
    Private lLastKeyValue As String = ""
    Private lPrepGridValue_Changed As Boolean = False
    Private lPrepGridValue_Changed2 As Boolean = False
    Private lIsPopup As Boolean = False
    Private EditFormForNew As Boolean
    Private IsNull As Boolean = False
    Private lCustomCriteria As CriteriaOperator = Nothing
    Private FilterMember As String = String.Empty
    Private FilterTable As Type = Nothing
    Private FilterField As String = String.Empty
    Private FilterValueField As String = String.Empty
    Private FilteredField As String = String.Empty
    ''' <summary>
    ''' Set at the end of Load. Before that, EditValue does not write to the bound object and
    ''' GridLookUpEdit1_TextChanged ignores changes.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Property EditValue As Object
        Get
            Return _EditValue
        End Get
        Set(value As Object)
            If value Is Nothing Then value = ""
            ex(0) = _EditValue
            ex(1) = value
            _EditValue = value


            ' The write happens only inside a parent form that has a binding with a field name.
            ' The parent form is cast to _frmEditDetail and the value is set on its EditObject by
            ' member name.
            If Not IsNothing(Me.ParentForm) AndAlso Me.DataBindings.Count > 0 Then
                If Not String.IsNullOrEmpty(Me.DataBindings(0).BindingMemberInfo.BindingField) Then
                    Dim val = EditValue
                    ' DBNull is turned into Nothing before SetMemberValue.
                    If IsDBNull(EditValue) Then
                        val = Nothing
                    End If
                    If IsLoaded Then
                        DirectCast(DirectCast(Me.ParentForm, _frmEditDetail).EditObject, XPBaseObject).SetMemberValue(Me.DataBindings(0).BindingMemberInfo.BindingField, val)
                    End If
                End If
            End If

            ' Raised on every assignment, including when the value has not changed.
            RaiseEvent EditValueChanged(Me, ex)
        End Set
    End Property

    Property XPObject As XPObjectObneDor
        Get
            Return _XPObject
        End Get
        Set(value As XPObjectObneDor)
            _XPObject = value
        End Set
    End Property

    ''' <summary>
    ''' Exits without configuring anything if any of the first three arguments is Nothing. The
    ''' filter fields are stored before SetFilter because it reads them, and the collection must
    ''' already exist because SetFilter sets its Criteria.
    ''' </summary>
    Sub SetParams(ByVal in_AplikaciaWin As AplikaciaWin, ByVal in_TableToSearchIn As System.Type, ByVal in_TableColumnToSearchIn As String, Optional ByVal in_EditFormForNew As Boolean = False, Optional ByVal in_FilterMember As String = "", Optional ByVal in_FilterTable As Type = Nothing, Optional ByVal in_FilterField As String = "", Optional ByVal in_FilterValueField As String = "", Optional ByVal in_FilteredField As String = "")

        If Microsoft.VisualBasic.IsNothing(in_AplikaciaWin) Or Microsoft.VisualBasic.IsNothing(in_TableToSearchIn) Or Microsoft.VisualBasic.IsNothing(in_TableColumnToSearchIn) Then
            Exit Sub
        End If

        EditFormForNew = in_EditFormForNew

        ' The unit of work type comes from the application data and is created with AplikaciaData
        ' as its constructor argument. The lookup collection, searches and new records all use
        ' this unit of work.
        EditUOW = Activator.CreateInstance(in_AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, in_AplikaciaWin.AplikaciaData)
        LookUpXPCollectionSun = New XPCollectionSun(EditUOW, in_TableToSearchIn, True)

        Dim Sorting As SortingCollection = New SortingCollection
        Sorting.Add(New DevExpress.Xpo.SortProperty(in_TableColumnToSearchIn, DevExpress.Xpo.DB.SortingDirection.Ascending))
        LookUpXPCollectionSun.Sorting = Sorting

        TableColumnToSearchIn = in_TableColumnToSearchIn
        TableToSearchIn = in_TableToSearchIn

        Me.FilterMember = in_FilterMember
        Me.FilterTable = in_FilterTable
        Me.FilterField = in_FilterField
        Me.FilterValueField = in_FilterValueField
        Me.FilteredField = in_FilteredField

        SetFilter()

        lAplikaciaWin = in_AplikaciaWin

        GridLookUpEdit1.Properties.DataSource = LookUpXPCollectionSun
        GridLookUpEdit1.Properties.DisplayMember = in_TableColumnToSearchIn
        ' Display and value member are the same column, so the grid lookup's EditValue is the
        ' column text, not a key.
        GridLookUpEdit1.Properties.ValueMember = in_TableColumnToSearchIn
        GridLookUpEdit1.Properties.View.OptionsBehavior.AutoPopulateColumns = False
        Dim lNewHiddenColumn As DevExpress.XtraGrid.Columns.GridColumn = GridLookUpEdit1.Properties.View.Columns.AddField("Oid")
        ' The Oid column is added but given VisibleIndex -1, so it is in the view and hidden.
        lNewHiddenColumn.VisibleIndex = -1
        Dim lNewVisibleColumn As DevExpress.XtraGrid.Columns.GridColumn = GridLookUpEdit1.Properties.View.Columns.AddField(in_TableColumnToSearchIn)
        lNewVisibleColumn.VisibleIndex = 0
        GridLookUpEdit1.Properties.TextEditStyle = TextEditStyles.Standard
        GridLookUpEdit1.Properties.View.BestFitColumns()
        GridLookUpEdit1.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.FrameResize
        GridLookUpEdit1.Properties.AutoComplete = True
        GridLookUpEdit1.Properties.ImmediatePopup = True
        GridLookUpEdit1.Properties.ShowPopupShadow = True
        GridLookUpEdit1.Properties.ShowFooter = False
        GridLookUpEdit1.Properties.View.OptionsView.ShowIndicator = False

        GridLookUpEdit1.Text = ""
        Me.BTextEdit1.Properties.Buttons(1).Enabled = True
        GridLookUpEdit1.EnterMoveNextControl = True

    End Sub

    ''' <summary>
    ''' Example: FilterMember names a member of the edited object. Its value is looked up in
    ''' FilterTable by FilterField, and the found row's FilterValueField becomes the parameter of
    ''' "[FilteredField] = ?" on this collection. When no value is found, the criteria are cleared
    ''' and the list is unfiltered.
    ''' </summary>
    Private Sub SetFilter()
        If String.IsNullOrEmpty(FilterField) Then
            ' only simple case for now
            Return
        End If

        Dim val = GetFilterValue()

        If Not IsNothing(val) Then
            lCustomCriteria = CriteriaOperator.Parse($"[{FilteredField}] = ? ", GetFilterValue)
            LookUpXPCollectionSun.Criteria = lCustomCriteria
        Else
            LookUpXPCollectionSun.Criteria = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when there is no parent form or binding field, when FilterMember's value is
    ''' Nothing, or when no FilterTable row matches.
    ''' </summary>
    Private Function GetFilterValue() As Object
        If Not IsNothing(Me.ParentForm) AndAlso Me.DataBindings.Count > 0 Then
            If Not String.IsNullOrEmpty(Me.DataBindings(0).BindingMemberInfo.BindingField) Then
                Dim FilterValue = DirectCast(DirectCast(Me.ParentForm, _frmEditDetail).EditObject, XPBaseObject).GetMemberValue(FilterMember)
                If Not IsNothing(FilterValue) Then
                    Dim ChoosedObject As XPObjectObneDor = EditUOW.FindObject(FilterTable, CriteriaOperator.Parse(String.Format("{0}=?", FilterField), FilterValue))
                    If Not IsNothing(ChoosedObject) Then
                        Return ChoosedObject.GetMemberValue(FilterValueField)
                    End If
                End If
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Reapplies the filter first. If the filtered collection has rows, the first row's value of
    ''' the member named by the binding field is pushed into both the grid and EditValue. This path
    ''' reads DataBindings(0), so the control must be bound.
    ''' </summary>
    Public Overrides Sub Refresh()
        SetFilter()

        If Not IsNothing(LookUpXPCollectionSun) Then
            If LookUpXPCollectionSun.Count > 0 Then
                If Not IsNothing(LookUpXPCollectionSun.Criteria) Then
                    Dim XPO As XPObjectObneDor = LookUpXPCollectionSun(0)
                    Dim val = XPO.GetMemberValue(Me.DataBindings(0).BindingMemberInfo.BindingField)

                    GridLookUpEdit1.EditValue = val
                    EditValue = val
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the grid text is cleared. When loaded and with the popup closed,
    ''' GridLookUpEdit1_TextChanged then sets EditValue to "".
    ''' </summary>
    Public Sub VymazSpriahnutePole()
        GridLookUpEdit1.Text = ""

    End Sub

    Private Sub GridValue_Changed(sender As Object, e As System.EventArgs) Handles GridLookUpEdit1.EditValueChanged
        ' IsNull is set by GridLookUpEdit1_EditValueChanging when the new value is an empty
        ' string. This branch clears the flag and writes back the already reset EditValue, so that
        ' change is not handled further.
        If IsNull Then
            IsNull = False
            GridLookUpEdit1.EditValue = EditValue
            Return
        End If

        ' While rows exist and ToBeditText is not hiding the grid, the grid value is accepted.
        ' lLastValue keeps it so TexEditValue_Changed can later decide to return to the grid.
        If GridLookUpEdit1View.RowCount > 0 And lPrepGridValue_Changed = False Then
            If Not IsNothing(GridLookUpEdit1.EditValue) Then
                EditValue = GridLookUpEdit1.EditValue
            End If
            lLastValue = EditValue.ToString
        Else
            ' With no rows, the switch to the text editor happens only if InvalidValue requested
            ' it through lPrepGridValue_Changed2, or if the value is marked unsaved.
            If lPrepGridValue_Changed2 OrElse neulozene Then
                lPrepGridValue_Changed2 = False
                ToBeditText()
            End If
        End If
        If IsNothing(GridLookUpEdit1.EditValue) Then
            GridLookUpEdit1.EditValue = String.Empty
        End If
    End Sub

    Private Sub GridLookUpEdit1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles GridLookUpEdit1.KeyPress
        ' Remembers the last character typed; Popup_Click appends it when the popup opens with no
        ' rows.
        lLastKeyValue = e.KeyChar
        EditValue = GridLookUpEdit1.EditValue
    End Sub

    Private Sub GridLookUpEdit1View_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridLookUpEdit1View.FocusedRowChanged

        ' Negative handles are skipped. Non-negative handles are used directly as indexes into
        ' LookUpXPCollectionSun to set XPObject.
        If e.FocusedRowHandle >= 0 Then
            XPObject = LookUpXPCollectionSun(e.FocusedRowHandle)
            If EditFormForNew Then
                GridLookUpEdit1.Properties.Buttons(1).Enabled = True
            End If
        End If

    End Sub

    Private Sub GridLookUpEdit1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridLookUpEdit1.KeyUp
        If String.IsNullOrEmpty(GridLookUpEdit1.Text) Then
            GridLookUpEdit1.ClosePopup()
        End If
    End Sub

    Private Sub GridLookUpEdit1View_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLookUpEdit1View.KeyDown
        ' Escape in the dropdown view sets NoEscape on an owning _frmEditDetail and then disposes
        ' the owning form.
        If e.KeyCode = Keys.Escape Then
            Dim mDiaOtvorenehoFormu As System.Windows.Forms.Form = Me.FindForm
            If Not IsNothing(mDiaOtvorenehoFormu) Then
                If TypeOf mDiaOtvorenehoFormu Is _frmEditDetail Then
                    CType(mDiaOtvorenehoFormu, _frmEditDetail).NoEscape = True
                End If
            End If
            mDiaOtvorenehoFormu.Dispose()
        End If
    End Sub

    Private Sub GridLookUpEdit1View_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLookUpEdit1View.KeyUp
        If String.IsNullOrEmpty(GridLookUpEdit1.Text) Then
            GridLookUpEdit1.ClosePopup()
        End If
    End Sub

    Private Sub Popup_Click(sender As Object, e As EventArgs) Handles GridLookUpEdit1.Popup
        ' The filter is reapplied on every opening. Once lIsPopup becomes True, later openings do
        ' only that.
        SetFilter()

        If lIsPopup Then Exit Sub
        lIsPopup = GridLookUpEdit1.IsPopupOpen
        ' Example: EditValue "Ab", last key "c", and no rows gives EditValue "Abc" in the text
        ' editor. The key is appended because the popup can open before the typed character
        ' reaches the value.
        If GridLookUpEdit1View.RowCount = 0 Or Not GridLookUpEdit1.Visible Then
            GridLookUpEdit1.ClosePopup()
            EditValue = EditValue + lLastKeyValue
            BTextEdit1.EditValue = EditValue
            ToBeditText()
        End If
    End Sub

    Private Sub InvalidValue(ByVal sender As Object, ByVal e As EventArgs) Handles GridLookUpEdit1View.RowCountChanged
        ' When the list empties, the collection is reloaded once. If it is still empty and the
        ' grid already shows EditValue, only lPrepGridValue_Changed2 is set and GridValue_Changed
        ' does the switch. Otherwise the text editor takes the grid value and ToBeditText runs.
        If GridLookUpEdit1View.RowCount = 0 Then
            LookUpXPCollectionSun.Reload()
            If GridLookUpEdit1View.RowCount > 0 Then Exit Sub
            If Object.Equals(GridLookUpEdit1.EditValue, EditValue) And lPrepGridValue_Changed2 = False Then
                lPrepGridValue_Changed2 = True
                Exit Sub
            End If
            BTextEdit1.EditValue = GridLookUpEdit1.EditValue
            GridLookUpEdit1.Focus()
            ToBeditText()

        End If
    End Sub

    Private Sub Otvor_Zoznam(ByVal sender As Object, ByVal e As EventArgs) Handles BTextEdit1.ButtonClick
        ' Button 0 brings back the grid with the text editor's value and opens the list. Any other
        ' button saves the text as a new record.
        If DirectCast(e, ButtonPressedEventArgs).Button.Index = 0 Then
            GridLookUpEdit1.Visible = True
            GridLookUpEdit1.Focus()
            BTextEdit1.Visible = False
            EditValue = BTextEdit1.EditValue
            GridLookUpEdit1.ShowPopup()
        Else
            cmdUlozit_Click()
            GridLookUpEdit1.ClosePopup()
        End If
    End Sub

    ''' <summary>
    ''' XPObject is cleared because the text no longer refers to a record. The copy direction
    ''' depends on neulozene.
    ''' </summary>
    Private Sub ToBeditText()
        XPObject = Nothing
        If neulozene Then
            BTextEdit1.EditValue = EditValue
        Else
            EditValue = BTextEdit1.EditValue
        End If
        neulozene = False
        BTextEdit1.Visible = True
        ' Held True while the grid is hidden, so GridValue_Changed does not push the grid value
        ' into EditValue during the swap.
        lPrepGridValue_Changed = True
        GridLookUpEdit1.Visible = False
        BTextEdit1.Focus()
        ' Places the caret at the end for texts of up to 100 characters.
        BTextEdit1.SelectionStart = 100
        BTextEdit1.SelectionLength = 0
        lPrepGridValue_Changed = False
        lPrepGridValue_Changed2 = False
    End Sub

    Private Sub TexEditValue_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles BTextEdit1.EditValueChanged
        If neulozene Then
            neulozene = False
            Return
        End If
        EditValue = BTextEdit1.EditValue
        If Not IsNothing(EditValue) Then
            ' Example: lLastValue "Bratislava" and typed "Brat" satisfies Contains, so the grid
            ' returns. Empty text, an exact repeat, or a value ValueExists finds do the same;
            ' otherwise the text editor stays.
            If lLastValue = EditValue.ToString Or EditValue.ToString = "" Or lLastValue.Contains(EditValue.ToString) Or ValueExists() Then
                GridLookUpEdit1.Visible = True
                If EditValue.ToString <> "" Then
                    GridLookUpEdit1.Visible = True
                    GridLookUpEdit1.ShowPopup()
                    GridLookUpEdit1View.Focus()
                    GridLookUpEdit1.EditValue = EditValue
                    ' Selection starts after the typed text, so further typing replaces the
                    ' completed part.
                    GridLookUpEdit1.SelectionStart = BTextEdit1.EditValue.ToString.Length
                    GridLookUpEdit1.SelectionLength = 100
                Else
                    GridLookUpEdit1.Focus()
                End If
                BTextEdit1.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The collection and unit of work are created by SetParams and released here with the control.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed

        If Not IsNothing(LookUpXPCollectionSun) Then
            LookUpXPCollectionSun.Dispose()
        End If

        If Not IsNothing(EditUOW) Then
            EditUOW.Dispose()
        End If
    End Sub

    Private Sub cmdUlozit_Click()
        ' Nothing is created if a record already has this display value. ValueExists compares
        ' EditValue, while the new record gets the trimmed text.
        If ValueExists() Then Exit Sub
        ' TableToSearchIn needs a constructor taking the unit of work. The object is added and
        ' committed only when the text is non-empty.
        Dim novy As XPObjectObneDor = Activator.CreateInstance(TableToSearchIn, EditUOW)
        novy.SetMemberValue(TableColumnToSearchIn, Trim(BTextEdit1.Text))
        If Not String.IsNullOrEmpty(BTextEdit1.Text) Then
            LookUpXPCollectionSun.Add(novy)
            EditUOW.CommitChanges()
            LookUpXPCollectionSun.Reload()
            XPObject = novy
        End If
        GridLookUpEdit1.Visible = True
        GridLookUpEdit1.Focus()
        ' The grid text shows the new or previously focused record's column value, if there is
        ' one.
        If Not IsNothing(XPObject) AndAlso Not IsNothing(XPObject.GetMemberValue(TableColumnToSearchIn)) Then
            GridLookUpEdit1.Text = XPObject.GetMemberValue(TableColumnToSearchIn).ToString
        End If
        BTextEdit1.Visible = False
        novy = Nothing
    End Sub

    Private Sub GridLookUpEdit1_OtvorZoznam(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GridLookUpEdit1.ButtonClick
        Dim XPObjekt As XPObjectObneDor = Nothing
        ' Button 1 is shown only when EditFormForNew is set. It reloads XPObject by Oid in this
        ' unit of work, opens the edit window for it, then reloads the list and shows the possibly
        ' changed column value.
        If e.Button.Index = 1 Then
            Dim val = EditUOW.FindObject(TableToSearchIn, CriteriaOperator.Parse("Oid=?", XPObject.Oid))
            AplikaciaWin.MainForm.SpustEditOknoEditObj(val, Nothing, lAplikaciaWin, Nothing, EditMod.Edit, Nothing, XPObjekt, "", Nothing, Nothing, Nothing, True)
            LookUpXPCollectionSun.Reload()
            XPObject = val
            Dim ColName = XPObject.GetMemberValue(TableColumnToSearchIn)
            If Not IsNothing(ColName) Then
                GridLookUpEdit1.Text = XPObject.GetMemberValue(TableColumnToSearchIn).ToString
            End If

            val = Nothing
        End If

    End Sub

    Private Sub uEditSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridLookUpEdit1.Properties.Buttons(1).Visible = EditFormForNew

        If Not Base.Systemove.IsDesignMode Then

            ' A stored value with no matching record is flagged as unsaved, so the first swap
            ' keeps it in the text editor.
            If Not IsNothing(EditValue) AndAlso EditValue IsNot DBNull.Value Then

                neulozene = Not ValueExists()

                GridLookUpEdit1.EditValue = EditValue
                GridLookUpEdit1.Properties.Buttons(1).Enabled = True
            Else
                GridLookUpEdit1.Text = ""
                GridLookUpEdit1.Properties.Buttons(1).Enabled = False
            End If
        End If
        IsLoaded = True
    End Sub

    ''' <summary>
    ''' Exact match of DisplayMember against EditValue's text. It returns False before SetParams,
    ''' since DisplayMember is empty, and it reloads the collection on every call.
    ''' </summary>
    Private Function ValueExists() As Boolean
        Dim Existing As XPObjectObneDor
        Dim lExists As Boolean = False

        If Not String.IsNullOrEmpty(GridLookUpEdit1.Properties.DisplayMember) Then
            Existing = EditUOW.FindObject(TableToSearchIn, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", GridLookUpEdit1.Properties.DisplayMember), EditValue.ToString))
            If Not IsNothing(Existing) Then
                lExists = True
            End If
            LookUpXPCollectionSun.Reload()
        End If

        Return lExists
    End Function

    Private Sub GridLookUpEdit1_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles GridLookUpEdit1.EditValueChanging

        ' An empty new value resets the remembered key and last value, and sets IsNull for
        ' GridValue_Changed.
        If e.NewValue Is String.Empty Then
            EditValue = ""
            lLastKeyValue = ""
            lLastValue = ""
            IsNull = True
        Else
            IsNull = False
        End If

    End Sub

    Private Sub GridLookUpEdit1_TextChanged(sender As Object, e As EventArgs) Handles GridLookUpEdit1.TextChanged

        If Not IsLoaded Then Return
        ' Only text typed with the popup closed is handled. Text with no record moves to the text
        ' editor, and it is marked unsaved when the list is also empty, so ToBeditText keeps
        ' EditValue.
        If GridLookUpEdit1.IsPopupOpen Then Return

        Dim value = GridLookUpEdit1.Text
        EditValue = value

        If String.IsNullOrEmpty(value) Then Return

        If Not ValueExists() Then
            If GridLookUpEdit1View.RowCount = 0 Then
                neulozene = True
            End If
            lLastValue = ""
            ToBeditText()
        End If
    End Sub

    Private Sub BTextEdit1_VisibleChanged(sender As Object, e As EventArgs) Handles BTextEdit1.VisibleChanged
        ' FilterReset is raised each time the text editor becomes visible, which happens on every
        ' switch away from the grid.
        If BTextEdit1.Visible Then
            RaiseEvent FilterReset(Me)
        End If

    End Sub


End Class
