' Extends the DevExpress checked combo box with value memory, a field-name tooltip from the shared
' default ToolTipController, and keyboard handling that opens the popup on Space or on any typed
' character. The KeysPopup flag, updated by OnPopupShown and OnPopupClosed, decides whether
' KeyDown acts on the open popup or passes the key on to SpolFun.ModifyUpDown. Saving and
' restoring the value is handed to the shared helper bCheckedComboBoxEditPamatat, which reaches
' the ControlsHodnoty instance through IHodnotaPamatat.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

<ToolboxBitmap(GetType(DevExpress.XtraEditors.CheckedComboBoxEdit))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bCheckedComboBoxEdit : Inherits DevExpress.XtraEditors.CheckedComboBoxEdit : Implements IHodnotaPamatat

    Private defController As ToolTipController
    Public Property NoCriteriaAutoHodnota As Boolean
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Private _hodnotaAutomatickyPamatat As Boolean = False
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        bCheckedComboBoxEditPamatat.HodnotuNacitaj(Me, NoCriteriaAutoHodnota)
    End Sub

    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        bCheckedComboBoxEditPamatat.HodnotaUloz(Me)
    End Sub

    ''' <summary>
    ''' When True, Delete clears the whole checked selection by setting EditValue to Nothing.
    ''' </summary>
    Public OnDelSetNothing As Boolean = True

    Private _NoUpAndDown As Boolean = False
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me.EnterMoveNextControl = True
        defController = ToolTipController.DefaultController
        Dim lSuperTip As SuperToolTip = New SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = lSuperTip
        ' Unlike bCalcEdit, this subscribes even in design mode; Page_Disposed removes the handler
        ' whenever the controller was set.
        AddHandler defController.GetActiveObjectInfo, New ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)
        Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
        Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok
        Me.Properties.IncrementalSearch = True
        Hodnoty = New ControlsHodnoty(Me)
    End Sub

    Private Sub lToolTipController_BeforeShow(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub bCheckedComboBoxEdit_CloseUp(sender As System.Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp
        ' A cancelled close discards the changes made in the popup and sets NoEscape on the
        ' hosting _frmEditDetail.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim frm As Form = FindForm()
            If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
                CType(frm, _frmEditDetail).NoEscape = True
            End If
        End If
    End Sub

    Private Sub bCheckedComboBoxEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim frm As Form = FindForm()
        If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
            ' Clears the NoEscape flag set on a cancelled close, so the next Escape outside the
            ' popup is not affected by it.
            CType(frm, _frmEditDetail).NoEscape = False
        End If
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, New ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)
        End If
    End Sub

    Private Sub bCheckedComboBoxEdit_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Space
                e.Handled = True
                ' Space is swallowed; if the popup is closed it opens, otherwise an Enter
                ' keystroke is queued to the popup instead.
                If Not KeysPopup Then
                    MyBase.ShowPopup()
                Else
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If
            Case Windows.Forms.Keys.Delete
                If OnDelSetNothing Then Me.EditValue = Nothing
            Case Else
                ' While the popup is open, other keys are left to the popup and ModifyUpDown is
                ' not called.
                If Not KeysPopup Then SpolFun.ModifyUpDown(e, NoUpAndDown)
        End Select
    End Sub

    Dim KeysPopup As Boolean = False
    Protected Overrides Sub OnPopupShown()
        KeysPopup = True
    End Sub

    Protected Overrides Sub OnPopupClosed(closeMode As PopupCloseMode)
        KeysPopup = False
        MyBase.OnPopupClosed(closeMode)
    End Sub

    Private Sub checkedComboBoxEdit1_KeyPress(ByVal sender As Object, ByVal e As Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim edit As DevExpress.XtraEditors.CheckedComboBoxEdit = TryCast(sender, DevExpress.XtraEditors.CheckedComboBoxEdit)
        ' Opens the popup and sends the typed character again, so the keystroke also reaches the
        ' opened popup.
        If Not edit.IsPopupOpen Then
            edit.ShowPopup()
            Windows.Forms.SendKeys.Send(e.KeyChar.ToString())
        End If
    End Sub

End Class

Public Class bCheckedComboBoxEditPamatat

    Public Shared Sub HodnotuNacitaj(LookUp As DevExpress.XtraEditors.CheckedComboBoxEdit, Optional ByVal NoCriteriaAutoHodnota As Boolean = False)
        ' Exits only when there are no items and no data source either; the non-short-circuit And
        ' evaluates both sides.
        If LookUp.Properties.Items.Count = 0 And IsNothing(LookUp.Properties.DataSource) Then Exit Sub
        ' The cast throws if the editor does not implement IHodnotaPamatat, so callers must pass
        ' an editor that does.
        Dim value As String = CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaNacitaj(LookUp.EditValue)
        ' Empty text or "-" counts as nothing stored, and the current value is left unchanged.
        If String.IsNullOrEmpty(value) OrElse value = "-" Then Exit Sub
        LookUp.SetEditValue(value)
    End Sub

    Public Shared Sub HodnotaUloz(LookUp As DevExpress.XtraEditors.CheckedComboBoxEdit)
        If LookUp.EditValue Is Nothing Then Exit Sub
        If IsDBNull(LookUp.EditValue) Then Exit Sub
        ' Persistent objects are stored by their Oid; every other branch stores EditValue as it
        ' is.
        If TypeOf LookUp.EditValue Is ObneDor.Fw.Data.XPObjectObneDor Then
            CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(CType(LookUp.EditValue, ObneDor.Fw.Data.XPObjectObneDor).Oid)
        ElseIf TypeOf LookUp.EditValue Is Guid Then
            CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(LookUp.EditValue)
        ElseIf TypeOf LookUp.EditValue Is String Then
            CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(LookUp.EditValue)
        Else
            CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(LookUp.EditValue)
        End If
    End Sub
End Class
