' Reads where the Windows taskbar sits and how it behaves, once, in the constructor. It finds the
' tray window by class name, then asks the shell for its edge and rectangle and for its state
' flags. Location and Size are both derived from Bounds.
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports ObneDor.Utility.RawInput

Public Class TaskBarHelper
    Private Const CLASS_NAME = "Shell_TrayWnd"

    Public Property Bounds As Drawing.Rectangle
    Public Property Position As TaskbarPosition
    Public ReadOnly Property Location As Point
        Get
            Return Bounds.Location
        End Get
    End Property

    Public ReadOnly Property Size As Size
        Get
            Return Bounds.Size
        End Get
    End Property

    Public Property AlwaysOnTop As Boolean
    Public Property AutoHide As Boolean

    Public Sub New()
        Dim taskbarHandle As IntPtr = User32.FindWindow(CLASS_NAME, Nothing)
        Dim data As New APPBARDATA()
        data.cbSize = Marshal.SizeOf(GetType(APPBARDATA))
        data.hWnd = taskbarHandle

        Dim result As IntPtr = Shell32.SHAppBarMessage(ABM.GetTaskbarPos, data)

        ' A zero result means the position query failed, so the constructor throws and leaves no
        ' object behind.
        If result = IntPtr.Zero Then
            Throw New InvalidOperationException()
        End If

        Me.Position = CType(data.uEdge, TaskbarPosition)
        Me.Bounds = Rectangle.FromLTRB(data.rc.left, data.rc.top, data.rc.right, data.rc.bottom)

        data.cbSize = Marshal.SizeOf(GetType(APPBARDATA))
        result = Shell32.SHAppBarMessage(ABM.GetState, data)

        ' For the state query, the return value is a bit mask: bit 1 means auto-hide and bit 2
        ' means always-on-top.
        Dim state As Integer = CInt(result.ToInt32())

        Me.AlwaysOnTop = ((state And 2) = 2)
        Me.AutoHide = ((state And 1) = 1)
    End Sub
End Class
