''' <summary>
''' Enums and sequential structures passed to the shell's SHAppBarMessage in Shell32. ABM members
''' take message numbers 0 to 10 in order. ABE and TaskbarPosition share the edge numbering 0 to 3,
''' with Unknown at -1. APPBARDATA embeds RECT for the bar's screen rectangle.
''' </summary>
Public Enum ABM As UInteger
    _New
    Remove
    QueryPos
    SetPos
    GetState
    GetTaskbarPos
    Activate
    GetAutoHideBar
    SetAutoHideBar
    WindowPosChanged
    SetState
End Enum

Public Enum ABE
    Left = 0
    Top
    Right
    Bottom
End Enum

Public Module ABS
    Public Const Autohide As Integer = 1
    Public Const AlwaysOnTop As Integer = 2
End Module

<System.Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)>
Public Structure APPBARDATA
    Public cbSize As UInteger
    Public hWnd As IntPtr
    Public uCallbackMessage As UInteger
    Public uEdge As ABE
    Public rc As RECT
    Public lParam As Int32   'MessageParam is specific to eact callback message
End Structure

Public Enum TaskbarPosition
    Unknown = -1
    Left
    Top
    Right
    Bottom
End Enum

<System.Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)>
Public Structure RECT
    Public left As Int32
    Public top As Int32
    Public right As Int32
    Public bottom As Int32
End Structure
