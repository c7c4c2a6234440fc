' A lookup editor that adjusts the keyboard and popup behaviour of its base class. When the popup
' opens, the handler finds the "teFind" search box and hooks its KeyDown. Pressing Enter there
' with a non-empty find filter focuses the first grid row and closes the popup. Any close that is
' not a cancel then sends an Enter keystroke unless PoVybereZCombaNechajFocus is set. A cancelled
' close sets NoEscape on a hosting _frmEditDetail, and losing focus clears it again. The uow
' property resolves a session from the parent form's edit object or from the data source.
Option Strict Off
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<ToolboxBitmap(GetType(SearchLookUpEdit)), ToolboxItem(True)> Public Class bTreeListLookUpEdit
    Inherits bTreeListLookUpEditBase

#Region " Konstruktor "

    ''' <summary>
    ''' The search box reference starts empty, and the flag starts False, so by default a confirmed
    ''' selection is followed by a sent Enter keystroke.
    ''' </summary>
    Public Sub New()
        lSearchTextEdit = Nothing
        PoVybereZCombaNechajFocus = False
    End Sub

#End Region

#Region " bSearchLookUpEditBase "

    ''' <summary>
    ''' A cancelled popup keeps the previous value, and NoEscape is raised on the hosting form.
    ''' bSearchLookUpEdit_LostFocus lowers it again, so the flag holds only while this editor keeps
    ''' focus.
    ''' </summary>
    Private Sub bSearchLookUpEditBase_CloseUp(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp

        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False
            ' signalizuje, že neprešiel okomentovaním na tlačidlo
            Dim lForm As Form
            lForm = Me.FindForm
            If Not IsNothing(lForm) Then
                If TypeOf lForm Is _frmEditDetail Then
                    CType(lForm, _frmEditDetail).NoEscape = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Delete is handled on key release and clears the selection by setting EditValue to Nothing.
    ''' </summary>
    Private Sub bLookUpEditBase_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Delete Then
            Me.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only where it is attached elsewhere. Without
    ''' a ToolTipController it shows nothing.
    ''' </summary>
    Private Sub lToolTipController_BeforeShow(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then
            Exit Sub
        End If
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Public ReadOnly Property uow As UnitOfWorkSun
        Get
            ' The checks run in order, and member access on CObj is late bound under Option Strict
            ' Off. The first choice is the parent's parentform.editobject.session, then Session on
            ' a data source that is not a LinqInstantFeedbackSource, then QueryHelper.Uow. The
            ' third branch is reached only when the source is a LinqInstantFeedbackSource.
            If Not Me.Parent Is Nothing AndAlso CObj(Me.Parent).parentform IsNot Nothing AndAlso CObj(Me.Parent).parentform.editobject IsNot Nothing Then
                Return CObj(Me.Parent).parentform.editobject.session
            ElseIf Not TypeOf Me.Properties.DataSource Is LinqInstantFeedbackSource Then
                Return Me.Properties.DataSource.Session
            ElseIf TypeOf Me.Properties.DataSource Is LinqInstantFeedbackSourceSun Then
                Return DirectCast(Me.Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.Uow
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Holds the find box from the most recent popup, so that Page_Disposed can detach its KeyDown
    ''' handler.
    ''' </summary>
    Dim lSearchTextEdit As TextEdit

    ''' <summary>
    ''' When True, closing the popup with a value does not send the Enter keystroke.
    ''' </summary>
    Public PoVybereZCombaNechajFocus As Boolean

    Private _enterStop As Boolean

    Private Sub BSearchLookUpEditXno_Popup(sender As Object, e As EventArgs) Handles Me.Popup
        Dim popupForm As PopupSearchLookUpEditForm = TryCast(CType(sender, IPopupControl).PopupWindow, PopupSearchLookUpEditForm)

        If popupForm Is Nothing Then
            Exit Sub
        End If

        ' Find the "Find" TextEdit on the popup form.
        Me.lSearchTextEdit = FindTextInputField(popupForm)
        If lSearchTextEdit Is Nothing Then
            Exit Sub
        End If

        ' The handler is removed before it is added, so reopening the popup never attaches it
        ' twice. Removing a handler that is not attached does nothing.
        RemoveHandler lSearchTextEdit.KeyDown, AddressOf searchTextEdit_KeyDown
        AddHandler lSearchTextEdit.KeyDown, AddressOf searchTextEdit_KeyDown
    End Sub

    ''' <summary>
    ''' Looks up a popup button by its control name and sets its caption. If no button has that
    ''' name, the call is ignored.
    ''' </summary>
    Private Shared Sub NastavButtonText(ByVal popupForm As PopupSearchLookUpEditForm, ByVal Nazov As String, ByVal Text As String)
        Dim lButton As SimpleButton
        lButton = FindPopupButton(popupForm, Nazov)
        If Not lButton Is Nothing Then
            lButton.Text = Text
        End If
    End Sub

    Private Sub BSearchLookUpEditXno_Closed(sender As Object, e As ClosedEventArgs) Handles Me.Closed
        ' Only non-cancel closes reach this point. The sent Enter goes to whichever control has
        ' focus after the popup closes.
        If Not e.CloseMode = PopupCloseMode.Cancel Then
            If PoVybereZCombaNechajFocus = False Then
                System.Windows.Forms.SendKeys.Send("{Enter}")
            End If
        End If
    End Sub

    Private Sub bSearchLookUpEdit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

        ' signalizuje, že neprešiel okomentovaním na tlačidlo
        Dim lForm As Form
        lForm = Me.FindForm
        If Not IsNothing(lForm) Then
            If TypeOf lForm Is _frmEditDetail Then
                CType(lForm, _frmEditDetail).NoEscape = False
            End If
        End If

    End Sub

    Private Shared Function FindTextInputField(ByVal popupForm As PopupSearchLookUpEditForm) As TextEdit
        If popupForm Is Nothing Then
            Return Nothing
        End If

        ' The search looks through nested controls by name, and the first match is taken.
        Dim findControls() As Control = popupForm.Controls.Find("teFind", True)
        If findControls.Length = 0 Then
            Return Nothing
        End If

        Return DirectCast(findControls(0), TextEdit)
    End Function

    Private Shared Function FindPopupButton(ByVal popupForm As PopupSearchLookUpEditForm, ByVal Nazov As String) As SimpleButton
        If popupForm Is Nothing Then
            Return Nothing
        End If

        Dim findControls() As Control = popupForm.Controls.Find(Nazov, True)
        If findControls.Length = 0 Then
            Return Nothing
        End If

        Return DirectCast(findControls(0), SimpleButton)
    End Function

    Private Sub searchTextEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The popup is closed only when the grid's find filter holds text. Row handle 0 is then
        ' the first row that matches the filter, so the popup yields that row.
        If e.KeyCode = Keys.Enter Then
            Dim popupForm As PopupSearchLookUpEditForm = TryCast(DirectCast(sender, TextEdit).FindForm, PopupSearchLookUpEditForm)
            Dim grid As GridControl = FindGridControl(popupForm)

            If Not grid Is Nothing AndAlso String.IsNullOrEmpty(DirectCast(grid.MainView, GridView).FindFilterText) = False Then
                Dim lView As GridView
                lView = TryCast(grid.MainView, GridView)
                ' nastaví prvý riadok
                lView.FocusedRowHandle = 0
                ' ukončí okno bez záveru
                ClosePopup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the control named "lc" anywhere on the form and returns its first direct child that is
    ''' a GridControl. The result is Nothing when "lc" is not found or has no such child.
    ''' </summary>
    Public Shared Function FindGridControl(ByVal parentForm As Form) As GridControl
        Dim lControls() As Control = parentForm.Controls.Find("lc", True)
        Dim lContainer As DevExpress.XtraLayout.LayoutControl
        If lControls.Length = 0 Then
            Return Nothing
        End If
        lContainer = TryCast(lControls(0), DevExpress.XtraLayout.LayoutControl)
        For Each childControl As Control In lContainer.Controls
            If TypeOf childControl Is GridControl Then
                Return DirectCast(childControl, GridControl)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Detaches the search box handler so the popup's text box keeps no reference to this editor.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If Not IsNothing(lSearchTextEdit) Then
            RemoveHandler lSearchTextEdit.KeyDown, AddressOf searchTextEdit_KeyDown
        End If
    End Sub

    Private Sub bTextEdit_Keydown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' ModifyUpDown is applied first, with NoUpAndDown deciding how the arrow keys are treated.
        SpolFun.ModifyUpDown(e, Me.NoUpAndDown)

        If e.KeyCode = Keys.Space Then
            ' The Space key is consumed rather than typed, and it opens the popup instead.
            e.Handled = True

            ShowPopup()

        End If
    End Sub

    ''' <summary>
    ''' Setting the same data source to Nothing and back makes the editor bind it again without
    ''' changing the source object.
    ''' </summary>
    Overridable Sub RefreshDataSource()
        Dim lDatasource = Me.Properties.DataSource
        Me.Properties.DataSource = Nothing
        Me.Properties.DataSource = lDatasource
    End Sub

    Private Sub bLookUpEditBase_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' The mouse wheel is enabled from a mouse click until the popup closes, so the wheel acts
        ' only after the user has clicked the editor.
        Me.Properties.AllowMouseWheel = True
    End Sub

    Private Sub bLookUpEditBase_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles Me.Closed
        Me.Properties.AllowMouseWheel = False
    End Sub

    ''' <summary>
    ''' Returns the row behind the focused tree node, looked up by node Id, or Nothing when that row
    ''' is not an XPObjectObneDor.
    ''' </summary>
    Public ReadOnly Property EditValueGrid() As XPObjectObneDor
        Get
            Dim lListItem As XPObjectObneDor

            lListItem = TryCast(Me.Properties.TreeList.GetRow(Me.Properties.TreeList.FocusedNode.Id), XPObjectObneDor)

            Return lListItem
        End Get
    End Property


#End Region

#Region " troska komponentov "

    ''' <summary>
    ''' Repository and grid view components declared with events for this editor.
    ''' </summary>
    Friend WithEvents fProperties As RepositoryItemSearchLookUpEdit
    Friend WithEvents fPropertiesView As DevExpress.XtraGrid.Views.Grid.GridView

#End Region

End Class
