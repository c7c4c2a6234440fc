Imports System.IO

' Written from the caller (014 AldeRixExportDoOffline): the counterpart of OdstranSuborReadOnly.
Partial Public Module Subory

    ''' <summary> Nastaví súboru príznak "len na čítanie"; chýbajúci súbor nechá tak. </summary>
    Public Sub NastavSuborReadOnly(ByVal pSubor As String)
        If String.IsNullOrEmpty(pSubor) OrElse Not File.Exists(pSubor) Then Exit Sub
        File.SetAttributes(pSubor, File.GetAttributes(pSubor) Or FileAttributes.ReadOnly)
    End Sub

End Module
