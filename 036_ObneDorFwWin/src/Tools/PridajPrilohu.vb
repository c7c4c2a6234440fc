Imports System.IO

''' <summary>
''' Adds attachments to a file panel: from files (picked, dropped, pasted or from templates), as
''' links to a file or folder, and edits their description.
''' </summary>
Public Class PridajPrilohu
    Private ReadOnly oPanel As uPanelGridFile

    Public Sub New(lPanel As uPanelGridFile)
        oPanel = lPanel
    End Sub

    ''' <summary>
    ''' Makes an attachment of the file (or, as a link, of a folder): name, extension, size, dates,
    ''' content unless it is a link. lUlozit commits it at once in a grid panel.
    ''' </summary>
    Public Function UrobPrilohuZoSuboru(lCesta As String, lPopis As String, lDatum As Date, lAkoOdkaz As Boolean, lJeSablona As Boolean, lUlozit As Boolean) As tPrilohaNpBase
        Dim lJeAdresar = lAkoOdkaz AndAlso Directory.Exists(lCesta)
        If Not lJeAdresar AndAlso Not File.Exists(lCesta) Then Return Nothing
        Dim lPriloha = oPanel.VytvorPrilohu()
        Dim lFi As FileSystemInfo = If(lJeAdresar, New DirectoryInfo(lCesta), New FileInfo(lCesta))
        lPriloha.NazovSuboru = lFi.Name
        lPriloha.Pripona = lFi.Extension.TrimStart("."c)
        lPriloha.Popis = If(String.IsNullOrEmpty(lPopis), Path.GetFileNameWithoutExtension(lFi.Name), lPopis)
        lPriloha.DatumOriginalu = If(lDatum = Date.MinValue, lFi.LastWriteTime, lDatum)
        lPriloha.DatumPridania = Now
        lPriloha.DatumUlozenia = Now
        lPriloha.PovodnaCesta = lFi.FullName
        lPriloha.JeMimoDatabazy = lAkoOdkaz
        lPriloha.JeSablona = lJeSablona
        If Not lJeAdresar Then
            Dim lData = File.ReadAllBytes(lCesta)
            lPriloha.Velkost = lData.LongLength
            Using md5 = Security.Cryptography.MD5.Create()
                lPriloha.HashCode = BitConverter.ToString(md5.ComputeHash(lData)).Replace("-", "")
            End Using
            If Not lAkoOdkaz Then lPriloha.Data = lData
        End If
        lPriloha.Cislo = oPanel.GetMaxCisloPrilohy(lPriloha)
        Dim lZoznam = TryCast(oPanel.GridControl.DataSource, IList)
        If lZoznam IsNot Nothing AndAlso Not lZoznam.Contains(lPriloha) Then lZoznam.Add(lPriloha)
        If lUlozit AndAlso oPanel.IsInGridForm Then
            oPanel.Uow.CommitChanges()
            oPanel.RefreshGrid()
        End If
        oPanel.JePridanaPriloha(lPriloha)
        Return lPriloha
    End Function

    ''' <summary>Files picked in a dialog (lFilter its filter) or the given one become attachments.</summary>
    Public Sub jo(lCesta As String, lAkoOdkaz As Boolean, lFilter As String, lJeSablona As Boolean)
        If oPanel.jePrezeraciMod Then Exit Sub
        For Each s In VyberSubory(lCesta, lFilter)
            UrobPrilohuZoSuboru(s, "", Date.MinValue, lAkoOdkaz, lJeSablona, True)
        Next
    End Sub

    Private Function VyberSubory(lCesta As String, lFilter As String) As String()
        If Not String.IsNullOrEmpty(lCesta) AndAlso File.Exists(lCesta) Then Return {lCesta}
        Using d As New OpenFileDialog With {.Multiselect = True}
            If Not String.IsNullOrEmpty(lFilter) Then d.Filter = lFilter
            If Not String.IsNullOrEmpty(lCesta) AndAlso Directory.Exists(lCesta) Then d.InitialDirectory = lCesta
            If d.ShowDialog() = DialogResult.OK Then Return d.FileNames
        End Using
        Return New String() {}
    End Function

    ''' <summary>Edits the description of the given attachment, or of the focused one.</summary>
    Public Sub PopisPrilohu(lNova As Boolean, lPriloha As tPrilohaNpBase)
        If lPriloha Is Nothing Then lPriloha = OtvorPrilohu.VybranePrilohy(oPanel).FirstOrDefault()
        If lPriloha Is Nothing OrElse oPanel.jePrezeraciMod Then Exit Sub
        Dim lPopis = InputBox("Popis", lPriloha.NazovSuboru, lPriloha.Popis)
        If lPopis = "" OrElse lPopis = lPriloha.Popis Then Exit Sub
        lPriloha.Popis = lPopis
        If oPanel.IsInGridForm Then
            oPanel.Uow.CommitChanges()
            oPanel.RefreshGrid()
        End If
    End Sub

    ''' <summary>Files on the clipboard, or a picture on it (saved as PNG), become attachments.</summary>
    Public Sub VlozSuborZoSchranky()
        If Clipboard.ContainsFileDropList() Then
            For Each s In Clipboard.GetFileDropList()
                UrobPrilohuZoSuboru(s, "", Date.MinValue, False, False, True)
            Next
        ElseIf Clipboard.ContainsImage() Then
            PridajObrazok(Clipboard.GetImage())
        End If
    End Sub

    Private Sub PridajObrazok(lObrazok As Image)
        If lObrazok Is Nothing Then Exit Sub
        Dim s = Path.Combine(Path.GetTempPath(), $"Obrazok_{Now:yyyyMMdd_HHmmss}.png")
        lObrazok.Save(s, Imaging.ImageFormat.Png)
        UrobPrilohuZoSuboru(s, "", Date.MinValue, False, False, True)
        File.Delete(s)
    End Sub

    Public Sub DragEnterPriloha(e As DragEventArgs)
        e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop) OrElse e.Data.GetDataPresent(DataFormats.Bitmap), DragDropEffects.Copy, DragDropEffects.None)
    End Sub

    ''' <summary>Dropped files become attachments; without file names a dropped picture does.</summary>
    Public Sub DragDropPriloha(e As DragEventArgs, lSubory As String())
        If lSubory Is Nothing Then
            If e.Data.GetDataPresent(DataFormats.Bitmap) Then PridajObrazok(TryCast(e.Data.GetData(DataFormats.Bitmap), Image))
            Exit Sub
        End If
        For Each s In lSubory
            UrobPrilohuZoSuboru(s, "", Date.MinValue, False, False, True)
        Next
    End Sub

    ''' <summary>A copy of a template file (picked in a dialog) becomes an attachment.</summary>
    Public Sub PridajPrilohuZoSablony()
        jo("", False, "", False)
    End Sub

    ''' <summary>As PridajPrilohuZoSablony, then the panel merges and opens it.</summary>
    Public Sub PridajPrilohuZoSablonyZlucit()
        PridajPrilohuZoSablony()
        oPanel.PrilohuZlucitOtvorit()
    End Sub

    ''' <summary>A link to a file (or a folder, lAdresar) picked in a dialog or given in lCesta.</summary>
    Public Sub PridajPrilohuAkoOdkaz(lAdresar As Boolean, lCesta As String, lJeSablona As Boolean, lFilter As String)
        If oPanel.jePrezeraciMod Then Exit Sub
        If lAdresar Then
            If String.IsNullOrEmpty(lCesta) Then
                Using d As New FolderBrowserDialog
                    If d.ShowDialog() <> DialogResult.OK Then Exit Sub
                    lCesta = d.SelectedPath
                End Using
            End If
            UrobPrilohuZoSuboru(lCesta, "", Date.MinValue, True, lJeSablona, True)
        Else
            jo(lCesta, True, lFilter, lJeSablona)
        End If
    End Sub
End Class
