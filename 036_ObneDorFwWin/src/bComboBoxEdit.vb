' Extends the DevExpress combo box with value remembering through ControlsHodnoty, Enter-key
' navigation, the shared field-name tooltip and custom keyboard handling. KeysPopup, set by
' OnPopupShown and cleared by OnPopupClosed, decides what Space and the other keys do in KeyDown.
' Cancelling the popup sets NoEscape on an owning _frmEditDetail, and losing focus resets it to
' False. As in the check box, the tooltip handler added to the default controller is removed again
' on Disposed.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Text
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' ComboBoxEdit 
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(ComboBoxEdit)), System.ComponentModel.ToolboxItemAttribute(True)>
Public Class bComboBoxEdit
    Inherits DevExpress.XtraEditors.ComboBoxEdit
    Implements IHodnotaPamatat
    Implements IEnterKlaves

    Private defController As DevExpress.Utils.ToolTipController

    ''' <summary>
    ''' Kolekcia hodnôt pre ComboBox
    ''' </summary>
    ''' <remarks></remarks>
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    ''' <summary>
    ''' Metóda na uloženie hodnoty
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        ' The raw EditValue is passed to the helper, not a converted value as in the check box.
        Me.Hodnoty.HodnotaUloz(Me.EditValue)
    End Sub
    ''' <summary>
    ''' Metóda na získanie hodnoty
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        ' The helper's result is assigned without conversion, and the current EditValue is passed
        ' in with the call.
        Me.EditValue = Me.Hodnoty.HodnotaNacitaj(Me.EditValue)
    End Sub
    Public Property HodnotaAutomatickyPamatat As Boolean = False Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
    ''' <summary>
    ''' Passed to SpolFun.ModifyUpDown for keys pressed while the list is closed.
    ''' </summary>
    Public Property NoUpAndDown As Boolean = False
    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
    Sub New()
        If Not Systemove.IsDesignMode Then
            Me.Hodnoty = New ControlsHodnoty(Me)
            EnterMoveNextControl = True
            Me.Properties.UseCtrlScroll = True
            defController = DevExpress.Utils.ToolTipController.DefaultController
            Dim lSuperTip = New DevExpress.Utils.SuperToolTip()

            Me.ToolTipController = defController
            Me.SuperTip = lSuperTip
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub bComboBoxEdit_CloseUp(sender As Object, e As CloseUpEventArgs) Handles Me.CloseUp
        If e.CloseMode = PopupCloseMode.Cancel Then
            ' AcceptValue False discards the value highlighted in the list when the popup is
            ' cancelled.
            e.AcceptValue = False
            Dim lForm As Form = Me.FindForm
            If Not IsNothing(lForm) Then
                If TypeOf lForm Is _frmEditDetail Then
                    DirectCast(lForm, _frmEditDetail).NoEscape = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on any loss of focus, so the flag set by a cancelled popup lasts only while this editor
    ''' keeps focus.
    ''' </summary>
    Private Sub bComboBoxEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim lForm As Form = Me.FindForm
        If Not IsNothing(lForm) Then
            If TypeOf lForm Is _frmEditDetail Then
                DirectCast(lForm, _frmEditDetail).NoEscape = False
            End If
        End If
    End Sub
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If

    End Sub

    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Space never types a character. With the list closed it opens it; with the list open
            ' it sends an Enter keystroke instead.
            Case Keys.Space
                e.Handled = True
                If Not KeysPopup Then
                    Me.ShowPopup()
                Else
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If


            Case Else
                ' Other keys go through ModifyUpDown only while the list is closed, so an open
                ' list keeps its own arrow-key handling.
                If KeysPopup = False Then
                    SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
                End If
        End Select
    End Sub
    Private KeysPopup As Boolean = False

    Protected Overrides Sub OnPopupShown()
        KeysPopup = True
    End Sub

    ''' <summary>
    ''' The flag is reset before the base runs, so handlers raised by the base already see the list
    ''' as closed.
    ''' </summary>
    Protected Overrides Sub OnPopupClosed(closeMode As PopupCloseMode)
        KeysPopup = False
        MyBase.OnPopupClosed(closeMode)
    End Sub
End Class
