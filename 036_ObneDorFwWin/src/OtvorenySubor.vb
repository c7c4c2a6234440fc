' Keeps track of one attachment that has been copied to a temporary file and opened outside the
' application, and saves edits back through the attachment panel. The constructor stores the
' attachment, its Oid, the temp file path and the panel. StartFileWatcher then watches the temp
' file's folder, and each change or rename is passed to the panel's op.SaveChangedFiles while that
' panel is still open. The OtvorenaPriloha overloads fetch the attachment again in the caller's
' session. UzavriSubor removes the object from the panel's OtvoreneSubory list and disposes it,
' but only once no other process holds the file.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Xpo.Helpers
Imports ObneDor.Fw.Data

Public Class OtvorenySubor
    Implements IDisposable

    Public PrilohaOid As Guid
    Private _tempSubor As String

    Public Property TempSubor() As String
        Get
            Return _tempSubor
        End Get
        Set(ByVal value As String)
            _tempSubor = value
        End Set
    End Property

    Public WithEvents Proces As Process
    Public WithEvents FileWatcher As FileSystemWatcher
    Public PanelGridFile As uPanelGridFile
    Public VTransakcii As Boolean
    Public Priloha As tPrilohaNpBase
    Public PoslednyPokusSave As Date

    ''' <summary>
    ''' Returns the folder of TempSubor, for example "C:\Temp\x" for "C:\Temp\x\a.docx". It throws
    ''' if TempSubor is Nothing, which is the case after Dispose.
    ''' </summary>
    Public ReadOnly Property TempPath() As String
        Get
            Dim f As FileInfo
            f = New FileInfo(TempSubor)
            Return f.DirectoryName
        End Get
    End Property

    Public Sub New(lPriloha As tPrilohaNpBase, lTempSubor As String, lPanel As uPanelGridFile)
        PrilohaOid = lPriloha.Oid
        Priloha = lPriloha
        TempSubor = lTempSubor
        PanelGridFile = lPanel
    End Sub

    ''' <summary>
    ''' An empty Oid means the held instance is returned as is. Otherwise the object is looked up by
    ''' type and key in the grid source's session, so the caller gets an instance bound to that
    ''' session. The source is read late-bound here. When it is Nothing, the optional uow is used
    ''' instead, and the result is Nothing if both are Nothing.
    ''' </summary>
    Public Function OtvorenaPriloha(lGridViewDataSource As Object, Optional uow As UnitOfWorkSun = Nothing) As tPrilohaNpBase
        If PrilohaOid = Guid.Empty Then
            Return Priloha
        Else
            Dim lPriloha As tPrilohaNpBase = lGridViewDataSource?.Session.GetObjectByKey(Priloha.GetType, PrilohaOid)
            If lGridViewDataSource Is Nothing Then
                Return uow?.GetObjectByKey(Priloha.GetType, PrilohaOid)
            Else
                Return lPriloha
            End If
        End If
    End Function

    Public Function OtvorenaPriloha(lGridViewDataSource As XPCollectionSun) As tPrilohaNpBase
        If PrilohaOid = Guid.Empty Then
            Return Priloha
        Else
            Return lGridViewDataSource.Session.GetObjectByKey(Priloha.GetType, PrilohaOid)
        End If
    End Function

    Public Function OtvorenaPriloha(lGridViewDataSource As XpoServerModeCore) As tPrilohaNpBase
        If PrilohaOid = Guid.Empty Then
            Return Priloha
        Else
            Dim lPriloha As tPrilohaNpBase = lGridViewDataSource.Session.GetObjectByKey(Priloha.GetType, PrilohaOid)
            Return lPriloha
        End If
    End Function

    Public Sub SetProces(p As Process)
        Proces = p
        p.EnableRaisingEvents = True 'momentalne to nevyuzivam,urobil som inak
    End Sub

    Public Sub StartFileWatcher()
        ' Create a new FileSystemWatcher.
        FileWatcher = New FileSystemWatcher()
        ' Watch for changes in names, attributes, size, write and creation times.
        FileWatcher.NotifyFilter = IO.NotifyFilters.FileName Or
        IO.NotifyFilters.DirectoryName Or
        IO.NotifyFilters.Attributes Or
        IO.NotifyFilters.Size Or
        IO.NotifyFilters.LastWrite Or
        IO.NotifyFilters.CreationTime
        ' With a form set, watcher events are raised on that form's UI thread. Without a panel
        ' they arrive on a worker thread.
        FileWatcher.SynchronizingObject = PanelGridFile?.ParentForm
        FileWatcher.Path = TempPath
        ' The whole folder is watched, including subfolders, so events for any file in it reach
        ' the handlers with their own full path.
        FileWatcher.IncludeSubdirectories = True
        ' Begin watching.
        FileWatcher.EnableRaisingEvents = True
    End Sub

    ''' <summary>
    ''' FileWatcher must not be Nothing here. StartFileWatcher has to run first, and JeMoznySave
    ''' must not have already cleared it.
    ''' </summary>
    Public Sub StopFileWatcher()
        FileWatcher.EnableRaisingEvents = False
        FileWatcher = Nothing
    End Sub

    Private Sub FileWatcher_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles FileWatcher.Changed
        If e.ChangeType = System.IO.WatcherChangeTypes.Changed Then
            If JeMoznySave() Then
                PanelGridFile?.op?.SaveChangedFiles(e.FullPath)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the panel or its op is gone, the user is warned with the temp file name. The watcher is
    ''' then disposed so no further events arrive, and False is returned.
    ''' </summary>
    Private Function JeMoznySave() As Boolean
        If PanelGridFile?.op Is Nothing Then
            Dim lNazovSuboru As String = New IO.FileInfo(TempSubor).Name
            Info.Vystraha(String.Format("Panel príloh bol zatvorený, zmeny v prílohe {0} nebudú uložené", lNazovSuboru))
            FileWatcher.Dispose()
            FileWatcher = Nothing
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' The new path in e.FullPath is the one passed on for saving, not the old name.
    ''' </summary>
    Private Sub FileWatcher_Renamed(sender As Object, e As IO.RenamedEventArgs) Handles FileWatcher.Renamed
        If e.ChangeType = IO.WatcherChangeTypes.Renamed Then
            If JeMoznySave() Then
                PanelGridFile?.op?.SaveChangedFiles(e.FullPath)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tries to open the file for reading with no sharing. Success means no other process holds it,
    ''' so the result is False. Any exception gives True, and that includes a missing file or denied
    ''' access.
    ''' </summary>
    Private Function IsFileOpen(ByVal filename As String) As Boolean
        Dim Stream As FileStream = Nothing

        Try
            Stream = File.Open(filename, FileMode.Open, FileAccess.Read, FileShare.None)
            Stream.Close()
            Stream.Dispose()

            Return False
        Catch ex As Exception
            If Stream Is Nothing Then

            Else
                Stream.Close()
            End If
            If Stream IsNot Nothing Then Stream.Dispose()
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Does nothing while VTransakcii is set. If the file is still held elsewhere, the object stays
    ''' registered and undisposed.
    ''' </summary>
    Public Sub UzavriSubor()
        If VTransakcii Then
            Exit Sub
        End If
        Dim lMozeVymazat As Boolean = False
        lMozeVymazat = IsFileOpen(TempSubor)
        If Not lMozeVymazat Then
            If FileWatcher IsNot Nothing Then
                FileWatcher.EnableRaisingEvents = False
            End If
            PanelGridFile?.op?.OtvoreneSubory?.Remove(Me)
            Dispose()
        End If
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls
    ''' <summary>
    ''' disposedValue is set even when disposing is False. The references are cleared only on an
    ''' explicit Dispose.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                FileWatcher?.Dispose()
                PanelGridFile = Nothing
                Priloha = Nothing
                PrilohaOid = Nothing
                TempSubor = Nothing
            End If

        End If
        Me.disposedValue = True
    End Sub
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
    Private Sub Proces_Exited(sender As Object, e As EventArgs) Handles Proces.Exited

    End Sub

End Class
