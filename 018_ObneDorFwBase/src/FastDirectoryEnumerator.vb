Imports System.IO

''' <summary> Lists the files of a folder by name pattern (the names only, without reading file details). </summary>
Public Class FastDirectoryEnumerator
    Public Shared Function GetFilesArray(ByVal path As String, ByVal searchPattern As String, ByVal searchOption As SearchOption) As String()
        Return Directory.EnumerateFiles(path, searchPattern, searchOption).ToArray()
    End Function
End Class
