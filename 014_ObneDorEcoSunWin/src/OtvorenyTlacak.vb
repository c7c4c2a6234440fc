' Tracks one attachment that has been written to a temporary file and opened in an external
' process, together with the grid panel it came from. OtvorenaPriloha returns the attachment
' either as the held object, when there is no Oid, or by reloading it through the data source's
' session. StartFileWatcher watches the temporary file's folder and StopFileWatcher releases the
' watcher.
Imports ObneDor.Fw.Data
Imports System.IO

Public Class OtvorenyTlacak
  Public PrilohaOid As Guid
  Public TempSubor As String
  Public VTransakcii As Boolean
  Public Priloha As tPrilohaBase
  Public WithEvents Proces As Process
  Public WithEvents FileWatcher As FileSystemWatcher
  Public PanelGridFile As TlacakBase
  Public WithEvents Timer As New System.Windows.Forms.Timer
  Public ReadOnly Property TempPath As String
    Get
      ' The folder is derived from TempSubor alone, and FileInfo does not require the file to
      ' exist.
      Return New System.IO.FileInfo(Me.TempSubor).DirectoryName
    End Get
  End Property

  Sub New(lPriloha As tPrilohaBase, lTempSubor As String, lPanel As TlacakBase)
    Me.PrilohaOid = lPriloha.Oid
    Me.Priloha = lPriloha
    Me.TempSubor = lTempSubor
    Me.PanelGridFile = lPanel

    ' The timer starts disabled with a two-second interval.
    Me.Timer.Enabled = False
    Me.Timer.Interval = 2000

  End Sub

  ''' <summary>
  ''' This overload is late bound and needs a runtime object exposing Session.
  ''' </summary>
  Function OtvorenaPriloha(lGridViewDataSource As Object) As tPrilohaBase

    If Me.PrilohaOid = Guid.Empty Then
      Return Me.Priloha
    Else
      Return lGridViewDataSource.Session.GetObjectByKey(GetType(tPrilohaBase), Me.PrilohaOid, True)
    End If

  End Function

  Function OtvorenaPriloha(lGridViewDataSource As XPCollectionSun) As tPrilohaBase
    If Me.PrilohaOid = Guid.Empty Then
      Return Me.Priloha
    Else
      Return CType(lGridViewDataSource.Session.GetObjectByKey(GetType(tPrilohaBase), Me.PrilohaOid, True), tPrilohaBase)
    End If
  End Function

  Function OtvorenaPriloha(lGridViewDataSource As DevExpress.Xpo.Helpers.XpoServerModeCore) As tPrilohaBase
    If Me.PrilohaOid = Guid.Empty Then
      Return Me.Priloha
    Else
      Return CType(lGridViewDataSource.Session.GetObjectByKey(GetType(tPrilohaBase), Me.PrilohaOid, True), tPrilohaBase)
    End If
  End Function

  Sub SetProces(p As Process)
    Me.Proces = p
    ' Without EnableRaisingEvents the process never raises Exited to the WithEvents field.
    p.EnableRaisingEvents = True
  End Sub

  Public Sub StartFileWatcher()
    Me.FileWatcher = New System.IO.FileSystemWatcher()
    Me.FileWatcher.NotifyFilter = (IO.NotifyFilters.DirectoryName Or IO.NotifyFilters.FileName Or IO.NotifyFilters.Attributes Or IO.NotifyFilters.Size Or IO.NotifyFilters.LastWrite Or IO.NotifyFilters.CreationTime)
    ' Watcher events are marshalled onto the panel's parent form thread, so handlers can touch UI
    ' controls.
    Me.FileWatcher.SynchronizingObject = Me.PanelGridFile.ParentForm()
    Me.FileWatcher.Path = Me.TempPath
    Me.FileWatcher.IncludeSubdirectories = True
    Me.FileWatcher.EnableRaisingEvents = True
  End Sub

  Public Sub StopFileWatcher()
    Me.FileWatcher.EnableRaisingEvents = False
    Me.FileWatcher = Nothing
  End Sub

  Private Sub FileWatcher_Changed(ByVal sender As Object, ByVal e As IO.FileSystemEventArgs) Handles FileWatcher.Changed
    If e.ChangeType = IO.WatcherChangeTypes.Changed Then
    End If
  End Sub

  Private Sub FileWatcher_Renamed(ByVal sender As Object, ByVal e As IO.RenamedEventArgs) Handles FileWatcher.Renamed
    If e.ChangeType = IO.WatcherChangeTypes.Renamed Then
    End If
  End Sub


  Private Function IsFileOpen(filename As String) As Boolean

    Try
      ' An exclusive read open fails while another process holds the file, and any exception is
      ' treated as the file being open.
      System.IO.File.Open(filename, System.IO.FileMode.Open,
System.IO.FileAccess.Read, System.IO.FileShare.None).Close()
      FileClose(1)
      Return False
    Catch ex As Exception
      Return True
    End Try
  End Function

  Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick

  End Sub

End Class
