' Registers one system-wide hot key through user32 and raises StlacenyKlaves when it is pressed.
' The constructor only stores the key and modifiers, and nothing is registered until Aktivuj runs.
' Aktivuj binds the key to the window of a private helper form under a fixed ID. That form's
' WndProc watches for the hot key message and calls back into its owning HotKey, which raises the
' event. Deaktivuj unregisters the same handle and ID pair.
Imports System.Windows.Forms

Public Class HotKey

    'Windows API funkcie - začiatok
    Private Declare Function RegisterHotKey Lib "user32.dll" ( _
            ByVal hWnd As IntPtr, _
            ByVal id As Integer, _
            ByVal fsModifier As Integer, _
            ByVal vk As Integer) As Integer

    Private Declare Function UnregisterHotKey Lib "user32.dll" ( _
            ByVal hwnd As IntPtr, _
            ByVal id As Integer) As Boolean
    'Windows API funkcie - koniec

    'Konštanty - začiatok
    Private FormHotKey As New frmHotKey(Me)   'Pomocní formulár pre zachytávanie Windows správy oznamujúcej stlačenie kláves
    ''' <summary>
    ''' Together with the helper form's handle, this ID identifies the registration for both Aktivuj
    ''' and Deaktivuj.
    ''' </summary>
    Private Const constHotKeyID As Integer = &HBFFF 'ID klávesovej skratky

    'Konštanty - koniec

    'Event - začiatok
    Public Event StlacenyKlaves()
    'Event - koniec

    'Vlastnosti - začiatok
    Public ReadOnly Property Klaves() As System.Windows.Forms.Keys

    Public ReadOnly Property Ctrl() As Boolean

    Public ReadOnly Property Alt() As Boolean

    Public ReadOnly Property Shift() As Boolean

    Public ReadOnly Property Win() As Boolean

    Public ReadOnly Property Aktivne() As Boolean
    'Vlastnosti - koniec

    Private Class frmHotKey
        Inherits Form

        Private Rodic As HotKey
        Private Const constHotKeyMsg As Integer = &H312  'Správa oznamujúca stlačenie kláves

        Friend Sub New(ByVal Rodic As HotKey)
            MyBase.New()
            Me.Rodic = Rodic
        End Sub


        Protected Overrides Sub WndProc(ByRef msg As System.Windows.Forms.Message)
            ' 0x312 is the hot key notification. Every message, including this one, still reaches
            ' the base form.
            If msg.Msg = constHotKeyMsg Then
                Rodic.VyvolajEvent()
            End If
            MyBase.WndProc(msg)
        End Sub

    End Class

    Public Sub New(ByVal pKlaves As System.Windows.Forms.Keys, ByVal pCtrl As Boolean, ByVal pAlt As Boolean, ByVal pShift As Boolean, ByVal pWin As Boolean)

        _Klaves = pKlaves
        _Ctrl = pCtrl
        _Alt = pAlt
        _Shift = pShift
        _Win = pWin

    End Sub

    Friend Sub VyvolajEvent()

        RaiseEvent StlacenyKlaves()

    End Sub

    Public Function Aktivuj() As Boolean

        Dim Vysledok As Integer
        Dim ModifierKlavesa As Integer = 0

        ' The flags add up to the user32 modifier mask (Alt 1, Ctrl 2, Shift 4, Win 8), so
        ' Ctrl+Shift gives 2 + 4 = 6.
        If Alt Then
            ModifierKlavesa += 1
        End If
        If Ctrl Then
            ModifierKlavesa += 2
        End If
        If Shift Then
            ModifierKlavesa += 4
        End If
        If Win Then
            ModifierKlavesa += 8
        End If

        ' Reading Handle creates the helper form's window if it does not exist yet, which the key
        ' needs before it can be bound.
        Vysledok = HotKey.RegisterHotKey(FormHotKey.Handle, constHotKeyID, ModifierKlavesa, Klaves)
        ' RegisterHotKey returns nonzero on success, so Aktivne and the result are False when
        ' registration fails.
        _Aktivne = (Vysledok <> 0)

        Return Aktivne

    End Function

    Public Function Deaktivuj() As Boolean

        Dim Vysledok As Boolean

        Vysledok = HotKey.UnregisterHotKey(FormHotKey.Handle, constHotKeyID)
        ' Aktivne is cleared even when UnregisterHotKey reports failure, so the return value is
        ' the only sign of that failure.
        _Aktivne = False

        Return Vysledok

    End Function

End Class
