Imports System.Runtime.InteropServices

Public Module User32
    ''' <summary>
    ''' Returns IntPtr.Zero when nothing matches; Nothing for either argument matches any.
    ''' </summary>
    <DllImport("user32.dll",
   CallingConvention:=CallingConvention.Winapi,
   ExactSpelling:=False,
   CharSet:=System.Runtime.InteropServices.CharSet.Auto,
   PreserveSig:=True,
   SetLastError:=True,
   ThrowOnUnmappableChar:=False)>
    Public Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

    End Function
End Module
