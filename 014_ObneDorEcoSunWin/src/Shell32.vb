' Declares shell32's SHAppBarMessage. pData is ByRef so the shell can fill APPBARDATA fields such
' as rc, and SetLastError keeps the Win32 error code for the caller.
Imports System.Runtime.InteropServices

Public Module Shell32
    <DllImport("shell32.dll",
    CallingConvention:=CallingConvention.Winapi,
    EntryPoint:="SHAppBarMessage",
    ExactSpelling:=False,
    PreserveSig:=True,
    SetLastError:=True,
    ThrowOnUnmappableChar:=False)>
    Public Function SHAppBarMessage(ByVal dwMessage As ABM, ByRef pData As APPBARDATA) As IntPtr

    End Function

End Module
