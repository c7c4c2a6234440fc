Imports System.IO

''' <summary> Lists the files of a folder by name pattern (the names only, without reading file details); a folder that does not exist has none. </summary>
Public Class FastDirectoryEnumerator
    Public Shared Function GetFilesArray(ByVal path As String, Optional ByVal searchPattern As String = "*", Optional ByVal searchOption As SearchOption = SearchOption.TopDirectoryOnly) As String()
        If Not Directory.Exists(path) Then Return New String() {}
        Return Directory.EnumerateFiles(path, searchPattern, searchOption).ToArray()
    End Function
    ''' <summary>The files of a folder (top level), full paths, as My.Computer.FileSystem.GetFiles gives them.</summary>
    Public Shared Function GetFiles(ByVal path As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Return GetFiles(path, FileIO.SearchOption.SearchTopLevelOnly, "*")
    End Function

    Public Shared Function GetFiles(ByVal path As String, ByVal searchType As FileIO.SearchOption, ParamArray wildcards() As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim volba = If(searchType = FileIO.SearchOption.SearchAllSubDirectories, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)
        Dim vzory = If(wildcards Is Nothing OrElse wildcards.Length = 0, New String() {"*"}, wildcards)
        Return vzory.SelectMany(Function(v) Directory.EnumerateFiles(path, v, volba)).Distinct().ToList().AsReadOnly()
    End Function
End Class
