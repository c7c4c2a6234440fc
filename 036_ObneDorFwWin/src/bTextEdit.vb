' A DevExpress text editor subclass that adds remembered values, Enter-key navigation settings,
' focus coloring, a shared tooltip hook and a short highlight flash. In design mode the
' constructor exits before any setup, so Hodnoty and defController stay Nothing there, while
' HodnotaUloz, HodnotaNacitaj and DajOdlozenuHodnotu all go through Hodnoty. The constructor
' subscribes to the shared default tooltip controller, and the Disposed handler removes that
' subscription. A timer subclass with no members of its own follows the editor.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports System.Drawing
Imports System.Windows.Forms


<ToolboxBitmap(GetType(TextEdit)), ToolboxItem(True)> Public Class bTextEdit : Inherits TextEdit : Implements IHodnotaPamatat, IEnterKlaves

    ''' <summary>
    ''' Holds the process-wide default controller so the handler attached in the constructor can be
    ''' detached on dispose; it stays Nothing in design mode.
    ''' </summary>
    Private defController As ToolTipController
    Public Property ReadOnlyKeepNormalColors As Boolean = True


    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    Private _hodnotaAutomatickyPamatat As Boolean = False
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(ByVal value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property
    Private _NoUpAndDown As Boolean = False
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    ''' <summary>
    ''' Sets _NoUpAndDown to True when the control is created, replacing any value assigned to
    ''' NoUpAndDown before creation; later assignments still take effect.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        _NoUpAndDown = True
        SpolFun.SetReadonlyColors(Me, ReadOnlyKeepNormalColors)
    End Sub


    Public Sub New()
        MyBase.New()
        If Systemove.IsDesignMode Then Exit Sub
        Me.EnterMoveNextControl = True
        Me.Hodnoty = New ControlsHodnoty(Me)
        Me.defController = ToolTipController.DefaultController
        Dim lToolTip As New SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = lToolTip
        ' The handler is attached to the shared controller, so it runs for active-object requests
        ' from any control using that controller, not only this editor.
        AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
        Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
    End Sub

    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        Me.Hodnoty.HodnotaUloz(Me.EditValue)
    End Sub

    ''' <summary>
    ''' Returns what Hodnoty.HodnotaNacitaj yields for the current EditValue without assigning it
    ''' back, unlike HodnotaNacitaj.
    ''' </summary>
    Public Function DajOdlozenuHodnotu() As String
        Return Hodnoty.HodnotaNacitaj(Me.EditValue)
    End Function

    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        Me.EditValue = Hodnoty.HodnotaNacitaj(Me.EditValue)
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    ''' <summary>
    ''' Without this removal the shared controller would keep a reference to the disposed editor and
    ''' keep calling its handler.
    ''' </summary>
    Private Sub Page_Disposed(Sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
    End Sub

    Private Sub bTextEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        ' When the macintosh flag is set, losing focus while the editor can still take focus
        ' simulates a carriage return through ProcessDialogChar.
        If AplikaciaBase.macintosh Then
            If Not IsNothing(Me) Then
                If CanFocus Then
                    ProcessDialogChar(vbCr)
                End If
            End If
        End If
    End Sub

    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Passes NoUpAndDown so SpolFun.ModifyUpDown can decide how the up and down keys are
        ' handled.
        Call SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
    End Sub

    Private Sub bTextEdit_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
    End Sub
    Private NacitanaHodnota As String
    Private Sub bTextEdit_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
    End Sub

    Private _enterStop As Boolean
    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(ByVal value As Boolean)
            _enterStop = value
        End Set
    End Property


    Private _enterIndex As Integer
    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(ByVal value As Integer)
            _enterIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Vyvola animáciu
    ''' </summary>
    Public Sub SpravAnimaciu()

        ' The current BackColor is saved first so the Tick handler can restore it; after 300 ms
        ' the Windows Forms timer stops, disposes itself and puts the saved color back, all on the
        ' UI thread.
        Dim fFarba As Color = Me.BackColor
        Me.BackColor = Color.LightGoldenrodYellow
        Dim timer As Timer = New Timer() With {
            .Interval = 300
        }
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   timer.Dispose()
                                   Me.BackColor = fFarba
                               End Sub
        timer.Start()
    End Sub


End Class
<ToolboxBitmap(GetType(Timer)), ToolboxItem(True)> Public Class bTimer : Inherits Timer

End Class
