Imports System.Collections.Specialized
Imports System.IO

''' <summary>
''' Opens the attachments of a file panel: a stored one from its temporary copy, a link from its
''' original path; and puts them on the clipboard as files.
''' </summary>
Public Class OtvorPrilohu
    Private ReadOnly oPanel As uPanelGridFile

    Public Sub New(lPanel As uPanelGridFile)
        oPanel = lPanel
    End Sub

    ''' <summary>The attachments of the selected rows, the focused one when none is selected.</summary>
    Friend Shared Function VybranePrilohy(lPanel As uPanelGridFile) As List(Of tPrilohaNpBase)
        Dim lZoznam As New List(Of tPrilohaNpBase)
        For Each h In lPanel.GridView.GetSelectedRows()
            Dim p = TryCast(lPanel.GridView.GetRow(h), tPrilohaNpBase)
            If p IsNot Nothing Then lZoznam.Add(p)
        Next
        If lZoznam.Count = 0 Then
            Dim p = TryCast(lPanel.GridView.GetFocusedRow(), tPrilohaNpBase)
            If p IsNot Nothing Then lZoznam.Add(p)
        End If
        Return lZoznam
    End Function

    ''' <summary>The file of an attachment: the linked path, or the stored content written to temp.</summary>
    Public Shared Function SuborPrilohy(lPriloha As tPrilohaNpBase) As String
        If lPriloha Is Nothing Then Return Nothing
        If lPriloha.JeMimoDatabazy Then Return lPriloha.PovodnaCesta
        Return lPriloha.UlozSuborDoTemp()?.FullName
    End Function

    Public Sub jp(lNaTlac As Boolean)
        For Each p In VybranePrilohy(oPanel)
            jp(p, lNaTlac)
        Next
    End Sub

    Public Sub OtvorPrilohu(lNaTlac As Boolean)
        jp(lNaTlac)
    End Sub

    ''' <summary>Opens the attachment's file in its program (lNaTlac: prints it).</summary>
    Public Sub jp(lPriloha As tPrilohaNpBase, lNaTlac As Boolean)
        Dim lSubor = SuborPrilohy(lPriloha)
        If String.IsNullOrEmpty(lSubor) Then Exit Sub
        If Not File.Exists(lSubor) AndAlso Not Directory.Exists(lSubor) Then
            Info.Vystraha(String.Format("Súbor {0} neexistuje.", lSubor))
            Exit Sub
        End If
        Dim lInfo As New ProcessStartInfo(lSubor) With {.UseShellExecute = True}
        If lNaTlac Then lInfo.Verb = "print"
        Process.Start(lInfo)
    End Sub

    Public Sub KopirujSuboryDoSchranky()
        Dim lSubory As New StringCollection
        For Each p In VybranePrilohy(oPanel)
            Dim s = SuborPrilohy(p)
            If Not String.IsNullOrEmpty(s) Then lSubory.Add(s)
        Next
        If lSubory.Count > 0 Then Clipboard.SetFileDropList(lSubory)
    End Sub
End Class
