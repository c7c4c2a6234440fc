' Search lookup editor in which pressing Enter in the popup's find box picks the grid's first row.
' When the popup opens, a KeyDown handler is attached to the find box, reached by reflection.
' Enter stores the first row and closes the popup, OnPopupClosing substitutes that value, and the
' handler is detached after closing. The custom popup form also quotes the search text unless
' UseSeparator is set.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Public Class CustomSearchLookUpEdit
    Inherits SearchLookUpEdit

    Shared Sub New()
        bRepositoryItemSearchLookupEditEnterVyber1.RegisterRepositoryItemMySearch()
    End Sub

    Public Sub New()
    End Sub

    Private shouldAcceptValue As Boolean = False
    Private value As Object = Nothing

    Protected Overrides Sub OnPopupShown()
        MyBase.OnPopupShown()

        Dim searchForm As PopupSearchLookUpEditForm = PopupForm

        ' FindEdit is not public, so it is read by reflection with instance and non-public binding
        ' flags.
        Dim findEditPropertyInfo As Reflection.PropertyInfo = GetType(PopupSearchLookUpEditForm).GetProperty("FindEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim findEdit As TextEdit = DirectCast(findEditPropertyInfo.GetValue(searchForm, Nothing), TextEdit)

        AddHandler findEdit.KeyDown, AddressOf textEdit_KeyDown
    End Sub
    Protected Overrides Sub OnPopupClosed(ByVal closeMode As PopupCloseMode)
        MyBase.OnPopupClosed(closeMode)

        Dim searchForm As PopupSearchLookUpEditForm = PopupForm

        Dim findEditPropertyInfo As Reflection.PropertyInfo = GetType(PopupSearchLookUpEditForm).GetProperty("FindEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim findEdit As TextEdit = DirectCast(findEditPropertyInfo.GetValue(searchForm, Nothing), TextEdit)

        RemoveHandler findEdit.KeyDown, AddressOf textEdit_KeyDown
    End Sub
    Protected Overrides Sub OnPopupClosing(ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        MyBase.OnPopupClosing(e)
        ' Applies the row stored by textEdit_KeyDown once and clears the flag, so later closes
        ' keep their own value.
        If shouldAcceptValue Then
            e.Value = value
            shouldAcceptValue = False
        End If
    End Sub
    Private Sub textEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim grid As GridView = Properties.View
            value = Nothing
            ' With no rows the popup still closes normally but no value is substituted; otherwise
            ' the row object at handle 0, the first in the view's current order, is taken.
            If grid.RowCount > 0 Then
                value = grid.GetRow(0)
                grid.FocusedRowHandle = 0
                e.Handled = True
                shouldAcceptValue = True
            End If
            ClosePopup(PopupCloseMode.Normal)
        End If
    End Sub

    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return "CustomSearchLookUpEdit"
        End Get
    End Property

    <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Content)>
    Public Shadows ReadOnly Property Properties() As bRepositoryItemSearchLookupEditEnterVyber1
        Get
            Return TryCast(MyBase.Properties, bRepositoryItemSearchLookupEditEnterVyber1)
        End Get
    End Property
    Protected Overrides Function CreatePopupForm() As PopupBaseForm
        Return New myPopupSearchLookUpEditForm(Me)
    End Function

    Public Function GetSelectedDataRow() As Object
        ' Maps EditValue to an index into DataSource, which must be an IList; returns Nothing when
        ' the key is not found.
        Dim ix As Integer = Properties.GetIndexByKeyValue(Me.EditValue)
        If ix >= 0 Then
            Dim dataList As IList = TryCast(Properties.DataSource, IList)
            Dim selected As Object = dataList(ix)
            Return selected
        End If
        Return Nothing
    End Function
End Class

Public Class myPopupSearchLookUpEditForm
    Inherits PopupSearchLookUpEditForm
    Public Sub New(ByVal ownerEdit As CustomSearchLookUpEdit)
        MyBase.New(ownerEdit)
    End Sub
    Protected Overrides Sub FindClick(ByVal text As String, ByVal isButtonClick As Boolean)
        ' Without UseSeparator the text is wrapped in double quotes, so the find panel searches
        ' for it as one phrase rather than separate words.
        If Not TryCast(OwnerEdit.Properties, bRepositoryItemSearchLookupEditEnterVyber1).UseSeparator Then
            text = String.Format("""{0}""", text)
        End If
        MyBase.FindClick(text, isButtonClick)
    End Sub
    Public Shadows ReadOnly Property Properties() As bRepositoryItemSearchLookupEditEnterVyber1
        Get
            Return TryCast(MyBase.Properties, bRepositoryItemSearchLookupEditEnterVyber1)
        End Get
    End Property

End Class
