Imports System.Runtime.InteropServices

' Written from its caller (014 LowLevelKeyboard: the scanner reader switches NumLock on before it listens, so that
' the scanners' keypad digits arrive as digits).
Partial Public Module Systemove

    <DllImport("user32.dll")>
    Private Function GetKeyState(ByVal nVirtKey As Integer) As Short
    End Function

    <DllImport("user32.dll")>
    Private Sub keybd_event(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As IntPtr)
    End Sub

    ''' <summary> Zapne NumLock, ak je vypnutý (stlačí a pustí kláves NumLock). </summary>
    Public Sub ZapniNumLock()
        Const VK_NUMLOCK As Integer = &H90
        Const KEYEVENTF_EXTENDEDKEY As Integer = &H1
        Const KEYEVENTF_KEYUP As Integer = &H2
        Try
            If (GetKeyState(VK_NUMLOCK) And 1) = 0 Then
                keybd_event(VK_NUMLOCK, &H45, KEYEVENTF_EXTENDEDKEY, IntPtr.Zero)
                keybd_event(VK_NUMLOCK, &H45, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, IntPtr.Zero)
            End If
        Catch ex As DllNotFoundException
            ' No user32 (Mono on Linux): the keyboard's lock state is the desktop's to keep.
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub

End Module
