' Extends the DevExpress search lookup editor with keyboard handling, popup customisation, display
' of deleted objects and value persistence. Opening the popup relabels its buttons and hooks Enter
' on the search box, which picks a grid row and closes the popup. Closing the popup with a value
' accepted sends an Enter keystroke so focus moves on. EditValueObject keeps an XPO object
' alongside EditValue and notifies listeners. The shared default tooltip controller and the popup
' search box are subscribed while the control lives and unsubscribed in Disposed.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Popup
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data.Linq

Imports System.ComponentModel
<System.Drawing.ToolboxBitmap(GetType(SearchLookUpEdit))>
<ToolboxItem(True)>
Public Class bSearchLookUpEditBase
    Inherits SearchLookUpEdit
    Implements IHodnotaPamatat
    Implements IEnterKlaves
    Public Property DajLenPrezeranie As Boolean
    Public Stlpce As List(Of GridColumn)
    Dim defController As ToolTipController = Nothing
    Dim lSearchTextEdit As TextEdit = Nothing
    Public EditValueObjectType As Type
    ''' <summary>
    ''' Gates the EditValueObject setter; while False, assignments to that property are ignored.
    ''' </summary>
    Public jeLinq As Boolean = False
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Raised by the EditValueObject setter after EditValue has been updated, carrying the newly
    ''' assigned object, which may be Nothing.
    ''' </summary>
    Public Event EditValueObjectChanged(sender As bSearchLookUpEditBase, value As XPObjectObneDor)
    ''' <summary>
    ''' Selects how Enter in the popup search box chooses a row: True scans cells against the search
    ''' text, False takes the first row.
    ''' </summary>
    Public PamEnter As Boolean = False
    Public Ceny As Object    'pre evidenciu služieb
    Public PoVybereZCombaNechajFocus As Boolean = False    'nech vyskoci v neopdatovanom stave a nenastavuje focus na dalsiu kontrolu
    Public ViacslovneVyhladavanie As Boolean = False
    Private _editValueObject As XPObjectObneDor
    Public ReadOnly Property uow As ObneDor.Fw.Data.UnitOfWorkSun
        Get
            ' Branches are tried in order: the parent's late-bound parentform.editobject session
            ' first, then a late-bound Session on any data source that is not a
            ' LinqInstantFeedbackSource, then the query helper's unit of work for the
            ' LinqInstantFeedbackSourceSun case; other Linq sources give Nothing.
            If Me.Parent IsNot Nothing AndAlso CObj(Me.Parent).parentform IsNot Nothing AndAlso CObj(Me.Parent).parentform.editobject IsNot Nothing Then
                Return CObj(Me.Parent).parentform.editobject.session
            ElseIf Not TypeOf Me.Properties.DataSource Is LinqInstantFeedbackSource Then
                Return Me.Properties.DataSource.Session
            ElseIf TypeOf Me.Properties.DataSource Is LinqInstantFeedbackSourceSun Then
                Return CType(Me.Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.Uow
            Else
                Return Nothing
            End If
        End Get
    End Property
    <Bindable(True)>
    Public Property EditValueObject() As ObneDor.Fw.Data.XPObjectObneDor
        Get
            Return _editValueObject
        End Get
        Set(ByVal value As ObneDor.Fw.Data.XPObjectObneDor)
            ' Both conditions must hold or the assignment has no effect, so _editValueObject is
            ' left unchanged at design time and when jeLinq is False.
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                If Me.jeLinq Then
                    _editValueObject = value
                    ' Only the first binding is pushed, and this happens before EditValue changes.
                    If Me.DataBindings.Count > 0 Then
                        Me.DataBindings(0).WriteValue()
                    End If
                    If value Is Nothing Then
                        Me.EditValue = Nothing
                    Else
                        ' EditValue holds the object's Oid, not the object, and CustomDisplayText
                        ' maps a Guid value back through EditValueObject.
                        Me.EditValue = value.Oid
                    End If
                    RaiseEvent EditValueObjectChanged(Me, value)
                End If
            End If
        End Set
    End Property
    Public ReadOnly Property EditValueGrid() As ObneDor.Fw.Data.XPObjectObneDor
        Get
            ' Returns Nothing when the focused row is missing or is not an XPObjectObneDor.
            Return TryCast(Me.Properties.View.GetRow(Me.Properties.View.FocusedRowHandle), ObneDor.Fw.Data.XPObjectObneDor)
        End Get
    End Property
    Friend WithEvents fProperties As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents fPropertiesView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _enterStop As Boolean
    Public Property EnterStop() As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(ByVal value As Boolean)
            _enterStop = value
        End Set
    End Property
    Private _enterIndex As Integer
    Public Property EnterIndex() As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(ByVal value As Integer)
            _enterIndex = value
        End Set
    End Property
#Region "vlastny pristup k datam"
    ''' <summary>
    ''' Sets lookup defaults: "-" for an empty value, Enter moves to the next control, and the mouse
    ''' wheel stays off until the editor is clicked.
    ''' </summary>
    Public Sub New()
        Me.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.Properties.NullText = "-"
        Me.EnterMoveNextControl = True
        Me.Properties.AllowNullInput = DefaultBoolean.True
        Me.Properties.AppearanceDisabled.ForeColor = Color.Black
        Me.Properties.AllowMouseWheel = False
        Me.hodnoty = New ControlsHodnoty(Me)
        ' The application-wide default controller is shared with other controls, so its handler is
        ' removed in Page_Disposed.
        defController = ToolTipController.DefaultController
        Dim lToolTipInfo As New DevExpress.Utils.SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = lToolTipInfo
        AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
    End Sub
#End Region
#Region "closeup v headeri"
    Private Sub bSearchLookUpEditBase_CloseUp(sender As Object, e As CloseUpEventArgs) Handles Me.CloseUp
        ' Cancelling leaves the previous value and flags an enclosing _frmEditDetail through
        ' NoEscape; bSearchLookUpEdit_LostFocus clears the flag.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim parent As Form = Me.FindForm()
            If Not IsNothing(parent) AndAlso TypeOf (parent) Is _frmEditDetail Then
                CType(parent, _frmEditDetail).NoEscape = True
            End If
        End If
    End Sub
#End Region
#Region "tooltipsOnPropertyName"
    Private Sub bLookUpEditBase_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Delete Then
            Me.EditValue = Nothing
        End If
    End Sub
    Private Sub lToolTipController_BeforeShow(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then
            Exit Sub
        End If
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub
#End Region
#Region "Searclookupedit vlastnosti"
    Private Sub BSearchLookUpEditXno_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub
    Private Sub BSearchLookUpEditXno_Popup(sender As Object, e As EventArgs) Handles Me.Popup
        Dim popupForm = TryCast(CType(sender, IPopupControl).PopupWindow, PopupSearchLookUpEditForm)
        If popupForm Is Nothing Then Return
        If Me.Properties.ShowAddNewButton Then
            ' Button texts come from resources and are set each time the popup opens; a missing
            ' button is skipped.
            NastavButtonText(popupForm, "btAddNew", My.Resources.Nový)
        End If
        If Me.Properties.ShowClearButton Then
            NastavButtonText(popupForm, "btClear", My.Resources.Prázdne)
        End If

        lSearchTextEdit = FindTextInputField(popupForm)
        If lSearchTextEdit Is Nothing Then Return
        ' Removing before adding keeps one subscription even though the popup raises this event
        ' each time it opens.
        RemoveHandler lSearchTextEdit.KeyDown, AddressOf searchTextEdit_KeyDown
        AddHandler lSearchTextEdit.KeyDown, AddressOf searchTextEdit_KeyDown
    End Sub
    Private Shared Sub NastavButtonText(popupForm As PopupSearchLookUpEditForm, Nazov As String, Text As String)
        Dim addNewButton = FindPopupButton(popupForm, Nazov)
        If addNewButton IsNot Nothing Then
            addNewButton.Text = Text
        End If
    End Sub
    Private Sub BSearchLookUpEditXno_Closed(sender As Object, e As ClosedEventArgs) Handles Me.Closed
        ' Cancelled closes send nothing. Otherwise an Enter keystroke is sent, which with
        ' EnterMoveNextControl moves focus to the next control unless PoVybereZCombaNechajFocus is
        ' set.
        If e.CloseMode = PopupCloseMode.Cancel Then Return
        If Not PoVybereZCombaNechajFocus Then
            Try
                SendKeys.Send("{Enter}")
            Catch ex As Win32Exception
                ' An access-denied Win32Exception, recognised by its message text in any of three
                ' languages, is ignored; any other Win32Exception is rethrown.
                If ex.Message.Contains("Access is denied") OrElse ex.Message.Contains("Přístup byl odepřen") OrElse ex.Message.Contains("Prístup je odmietnutý") Then
                Else
                    Throw
                End If
            End Try

        End If
    End Sub
    Private Sub bSearchLookUpEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim parent As Form = Me.FindForm()
        If Not IsNothing(parent) AndAlso TypeOf (parent) Is _frmEditDetail Then
            CType(parent, _frmEditDetail).NoEscape = False
        End If
    End Sub
    Private Shared Function FindTextInputField(popupForm As PopupSearchLookUpEditForm) As TextEdit
        If popupForm Is Nothing Then Return Nothing
        ' Searches nested controls for the name "teFind" and returns the first match; Nothing when
        ' none is found.
        Dim lNaplName As Control() = popupForm.Controls.Find("teFind", True)
        If lNaplName.Length = 0 Then Return Nothing
        Return lNaplName(0)
    End Function
    Private Shared Function FindPopupButton(popupForm As PopupSearchLookUpEditForm, Nazov As String) As SimpleButton
        If popupForm Is Nothing Then Return Nothing
        ' Looks up a button by control name anywhere in the popup; Nothing when none is found.
        Dim lNaplName As Control() = popupForm.Controls.Find(Nazov, True)
        If lNaplName.Length = 0 Then Return Nothing
        Return lNaplName(0)
    End Function
    Private Sub searchTextEdit_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return

        Dim parentForm = TryCast(CType(sender, TextEdit).FindForm(), PopupSearchLookUpEditForm)
        Dim gc As GridControl = bSearchLookUpEditBase.FindGridControl(parentForm)
        ' Returns without acting when the grid cannot be found or no search text has been typed.
        If gc Is Nothing OrElse String.IsNullOrEmpty(CType(gc.MainView, GridView).FindFilterText) Then Return

        Dim gv As GridView = TryCast(gc.MainView, GridView)
        ' In PamEnter mode the first row with a cell whose text occurs inside the search text is
        ' chosen: with search text "Novak Jan", a row with a cell "Jan" matches. When no row
        ' matches, the popup stays open.
        If PamEnter Then
            If gv.DataRowCount > 0 Then
                For i As Integer = 0 To gv.DataRowCount - 1
                    For j As Integer = 0 To gv.Columns.Count - 1
                        Dim value = gv.GetRowCellValue(i, gv.Columns(j))
                        If Not IsNothing(value) Then
                            If gv.FindFilterText.Contains(value.ToString()) Then
                                gv.FocusedRowHandle = i
                                gv.Focus()
                                TryCast(parentForm.OwnerEdit, SearchLookUpEdit).ClosePopup()
                                Return
                            End If
                        End If
                    Next j
                Next i
            End If
        Else
            ' Without PamEnter, Enter takes the first row, handle 0, and closes the popup.
            gv.FocusedRowHandle = 0
            Me.ClosePopup()
        End If
    End Sub
    ''' <summary>
    ''' Looks for a control named "lc" anywhere in the form and returns the first GridControl among
    ''' its direct children, or Nothing when either is absent.
    ''' </summary>
    Public Shared Function FindGridControl(parentForm As Form) As GridControl
        Dim lLc As Control() = parentForm.Controls.Find("lc", True)

        If lLc.Length = 0 Then Return Nothing
        Dim lLC_ As LayoutControl = TryCast(lLc(0), LayoutControl)
        For Each ctrl As Control In lLC_.Controls
            If TypeOf ctrl Is DevExpress.XtraGrid.GridControl Then
                Return TryCast(ctrl, DevExpress.XtraGrid.GridControl)
            End If
        Next
        Return Nothing
    End Function
#End Region
    Private Sub bLookUpEditXpc_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs) Handles Me.CustomDisplayText
        Dim prvoc As XPObjectObneDor = Nothing
        ' An object value is used as it is; a Guid value is assumed to belong to the current
        ' EditValueObject.
        If TypeOf e.Value Is XPObjectObneDor Then
            prvoc = e.Value
        ElseIf TypeOf e.Value Is Guid Then
            prvoc = Me.EditValueObject
        End If
        Try
            ' A Nothing object yields Nothing from the null-conditional access, which the If
            ' treats as False. A deleted object displays as "*" plus its DisplayMember value plus
            ' " (vymazaný)", so "Smith" shows as "*Smith (vymazaný)". Errors while reading the
            ' member leave the default text.
            If prvoc?.IsDeleted Then
                e.DisplayText = "*" & prvoc.GetMemberValue(Me.Properties.DisplayMember).ToString & " (vymazaný)"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Unsubscribes from the shared tooltip controller and the last hooked search box, so they no
    ''' longer keep this control reachable.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
        If Not IsNothing(lSearchTextEdit) Then
            RemoveHandler lSearchTextEdit.KeyDown, AddressOf searchTextEdit_KeyDown
        End If
    End Sub
    Public Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    Public Property HodnotaAutomatickyPamatat As Boolean = False Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        ' Loading and saving are delegated to bLookUpHodnotaPamatat.
        bLookUpHodnotaPamatat.HodnotuNacitaj(Me, False)
    End Sub
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        bLookUpHodnotaPamatat.HodnotaUloz(Me)
    End Sub
    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Up and down key handling goes through SpolFun.ModifyUpDown with NoUpAndDown. Space opens
        ' the popup and is marked handled, so no space is typed into the editor.
        SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            Me.ShowPopup()
        End If
    End Sub

    Private _NoUpAndDown As Boolean = False
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Any NoUpAndDown value assigned before the control is created is replaced by True; assign
        ' it afterwards to change it.
        _NoUpAndDown = True
    End Sub
    ''' <summary>
    ''' Setting the data source to Nothing and then restoring it makes the editor rebind to the same
    ''' source and reload its rows.
    ''' </summary>
    Public Overridable Sub RefreshDataSource()
        Dim lDS As Object = Me.Properties.DataSource
        Me.Properties.DataSource = Nothing
        Me.Properties.DataSource = lDS
    End Sub
    Public Class CustomPopupSearchLookUpEditForm
        Inherits PopupSearchLookUpEditForm

        ''' <summary>
        ''' Unless multi-word search is requested, the popup view's find panel gets a fixed parser
        ''' kind. Otherwise the view's own setting is kept.
        ''' </summary>
        Public Sub New(ByVal edit As SearchLookUpEdit, Optional ByVal viacslovneVyhladavanie As Boolean = False)
            MyBase.New(edit)

            Dim lview As ColumnView = Me.OwnerEdit.Properties.PopupView

            If lview IsNot Nothing AndAlso Not viacslovneVyhladavanie Then
                lview.OptionsFind.ParserKind = CType(2, FindPanelParserKind)
            End If
        End Sub

    End Class
    Protected Overrides Function CreatePopupForm() As PopupBaseForm
        ' The popup form is built with the ViacslovneVyhladavanie value current at the time it is
        ' created.
        Dim res = New CustomPopupSearchLookUpEditForm(Me, Me.ViacslovneVyhladavanie)
        Return res
    End Function
    Private Sub bLookUpEditBase_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Mouse wheel scrolling is enabled only after a click and turned off again when the popup
        ' closes, so scrolling a form over the editor does not change its value.
        Me.Properties.AllowMouseWheel = True
    End Sub
    Private Sub bLookUpEditBase_Closed(sender As Object, e As ClosedEventArgs) Handles Me.Closed
        Me.Properties.AllowMouseWheel = False
    End Sub
End Class
