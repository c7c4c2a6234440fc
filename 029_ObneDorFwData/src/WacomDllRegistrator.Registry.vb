Imports Microsoft.Win32

Partial Public Class WacomDllRegistrator

    ''' <summary>
    ''' True when a COM class in the 32- or 64-bit registry view has the DLL as its in-process server
    ''' (HKCR\CLSID\{...}\InprocServer32 default value equal to the DLL's full path).
    ''' </summary>
    Private Function IsComDllRegistered(dllFullPath As String, force64Bit As Boolean) As Boolean
        Dim view As RegistryView = If(force64Bit, RegistryView.Registry64, RegistryView.Registry32)
        Using root = RegistryKey.OpenBaseKey(RegistryHive.ClassesRoot, view)
            Using clsid = root.OpenSubKey("CLSID")
                If clsid Is Nothing Then Return False
                For Each name In clsid.GetSubKeyNames()
                    Using inproc = clsid.OpenSubKey(name & "\InprocServer32")
                        Dim cesta = TryCast(inproc?.GetValue(Nothing), String)
                        If cesta IsNot Nothing AndAlso String.Equals(Environment.ExpandEnvironmentVariables(cesta), dllFullPath, StringComparison.OrdinalIgnoreCase) Then Return True
                    End Using
                Next
            End Using
        End Using
        Return False
    End Function

End Class
