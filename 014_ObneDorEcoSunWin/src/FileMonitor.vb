Imports System.IO

''' <summary>
''' Watches a folder for new files with one extension and reports each one (SuborVznikol) on the
''' thread of the given window, so handlers may touch the program's windows and data. A folder that is not
''' there yet is made (its owners leave the subfolders to be made on demand: TerminalEanAndroidDorraTix.Inicializacia).
''' </summary>
Public Class FileMonitor
    Implements IDisposable

    Public Event SuborVznikol(ByVal Subor As FileInfo)

    Private ReadOnly Watcher As FileSystemWatcher

    Public Sub New(ByVal pOkno As ComponentModel.ISynchronizeInvoke, ByVal pAdresar As String, ByVal pPripona As String)
        Directory.CreateDirectory(pAdresar)
        Watcher = New FileSystemWatcher(pAdresar, "*." & pPripona.TrimStart("."c)) With {
            .SynchronizingObject = pOkno,
            .NotifyFilter = NotifyFilters.FileName Or NotifyFilters.LastWrite
        }
        AddHandler Watcher.Created, AddressOf Watcher_Zmena
        AddHandler Watcher.Renamed, AddressOf Watcher_Zmena
    End Sub

    Public Sub Start()
        Watcher.EnableRaisingEvents = True
    End Sub

    Public Sub [Stop]()
        Watcher.EnableRaisingEvents = False
    End Sub

    Private Sub Watcher_Zmena(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        RaiseEvent SuborVznikol(New FileInfo(e.FullPath))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watcher.Dispose()
    End Sub
End Class
