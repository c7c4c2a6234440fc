' A DevExpress ButtonEdit that, outside design mode, moves focus on Enter, applies the skin focus
' colour and hooks the shared default tooltip controller so a field-name tooltip is built on
' demand. It saves and restores its EditValue through a ControlsHodnoty helper for
' IHodnotaPamatat, and it holds the Enter-navigation settings that IEnterKlaves exposes. The
' constructor subscribes to the shared controller and the Disposed handler unsubscribes, so the
' two must stay paired. Once the control is created, NoUpAndDown is set to True, and KeyDown
' passes that value to ModifyUpDown.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

''' <summary>
''' Upravený ButtonEdit
''' </summary>
<ToolboxBitmap(GetType(ButtonEdit))> _
<ToolboxItem(True)> _
Public Class bButtonEdit
    Inherits ButtonEdit
    Implements IHodnotaPamatat, IEnterKlaves

    ''' <summary>
    ''' Holds a reference to the process-wide DevExpress default controller rather than a private
    ''' one, so the event handler must be detached on dispose.
    ''' </summary>
    Private defController As ToolTipController

    ''' <summary>
    ''' Uchováva hodnoty pre spolocne funkcie pre ulozenie/vyhladavanie a pod.
    ''' </summary>
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Private _hodnotaAutomatickyPamatat As Boolean = False
    Public _NoUpAndDown As Boolean = False
    Private _enterStop As Boolean
    Private _enterIndex As Integer

    ''' <summary>
    ''' Ak je true tak sa pri nacitani formulara sama automaticky nacita hodnota zo spravy_formulara
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(value As Boolean)
            _enterStop = value
        End Set
    End Property

    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(value As Integer)
            _enterIndex = value
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Runs after the base creation step and sets the flag to True whatever was assigned before
        ' creation, so the KeyDown handler sees True from then on.
        _NoUpAndDown = True
        SetReadonlyColors(Me, False)
    End Sub

    Private Sub bButtonEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ModifyUpDown(e, NoUpAndDown)
    End Sub

    Public Sub New()
        MyBase.New()
        If Not Systemove.IsDesignMode Then
            EnterMoveNextControl = True
            Properties.AppearanceDisabled.ForeColor = Color.Black
            Hodnoty = New ControlsHodnoty(Me)
            ' Every editor of this type shares this single controller, so each instance adds its
            ' own GetActiveObjectInfo handler to the same object.
            defController = DevExpress.Utils.ToolTipController.DefaultController
            Dim lSuperTip As New SuperToolTip()
            MyBase.ToolTipController = defController
            SuperTip = lSuperTip
            ' The shared controller raises this for whichever control it is about to show a tip
            ' for, and each subscribed instance's handler runs.
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
            Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        Hodnoty.HodnotaUloz(EditValue)
    End Sub

    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        ' The current EditValue is passed in and the helper's result replaces it.
        EditValue = Hodnoty.HodnotaNacitaj(EditValue)
    End Sub

    Private Sub Page_Disposed(sender As System.Object, e As System.EventArgs) Handles Me.Disposed
        ' defController stays Nothing in design mode, because the constructor skips the
        ' subscription there, so there is nothing to remove.
        If Not IsNothing(defController) Then
            ' Without this, the shared controller would keep a delegate to the disposed editor and
            ' keep calling it.
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

    Private Sub lToolTipController_BeforeShow(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        ' Skips building the tooltip when no controller is attached to this editor.
        If IsNothing(Me.ToolTipController) Then Return
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

End Class
