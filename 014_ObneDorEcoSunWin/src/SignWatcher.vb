' Watches the user's sign folder for PDFs whose names start with a prefix and attaches the first
' written one to a record. After StartWatch, the Changed handler reloads the record in its own
' unit of work, saves the attachment, refreshes the panel's grid, then releases the record, panel
' and watcher.
Option Compare Text

Imports System.IO
Imports System.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Class SignWatcher
  Private WithEvents Watcher As FileSystemWatcher
  Private Subor As String
  Private Zaznam As XPObjectObneDor
  Private Panel As uPanelGrid
  Public Sub New(pSubor As String, pZaznam As XPObjectObneDor, pPanel As uPanelGrid)
    Subor = pSubor
    Zaznam = pZaznam
    Panel = pPanel
  End Sub

  Public Sub StartWatch()
    Watcher = New FileSystemWatcher()
    ' Events are raised on the panel's UI thread, so the grid refresh runs there.
    Watcher.SynchronizingObject = Panel
    Watcher.NotifyFilter = (NotifyFilters.LastWrite)
    Watcher.Path = CType(Panel.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.SignPriecinok
    Watcher.IncludeSubdirectories = False
    Watcher.EnableRaisingEvents = True
    Watcher.Filter = Subor & "*.pdf"
  End Sub

  Private Sub FileSignWatcher_Created(sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles Watcher.Changed
    Dim bsm As FileSystemEventArgs = e
    Using Uow As New UnitOfWorkEcoSun(Zaznam.Uow.AplikaciaData)
      Dim oZaznam As XPObjectObneDor = Uow.GetObjectByOid(Zaznam)
      Dim zoznamPrilohXpCol = CType(oZaznam.GetMemberValue("Prilohy"), ObneDor.Fw.Data.XPCollectionSun)
      ' Option Compare Text makes the name match case-insensitive, and the newest of today's
      ' matches is taken.
      Dim pPriloha As tPriloha = zoznamPrilohXpCol.Cast(Of tPriloha).Where(Function(p) p.NazovSuboru = bsm.Name And
                                                                                     p.DatumOriginalu.Date = Today).OrderByDescending(Function(p) p.DatumPridania).FirstOrDefault()
      If pPriloha Is Nothing Then
        pPriloha = New tPriloha(Uow)
      Else
        ' An attachment added 10 seconds ago is reused and refilled, while one added 45 seconds
        ' ago gets a new attachment.
        If Now.Subtract(pPriloha.DatumPridania).TotalSeconds > 30 Then
          pPriloha = New tPriloha(Uow)
        End If
      End If
      PridajPrilohu.NaplnPrilohuZoSuboru(bsm.FullPath, "Protokol o prevzatí OOPP", Now, False, pPriloha, Nothing, Panel.oAplikaciaData, False, False)
      zoznamPrilohXpCol.Add(pPriloha)
      ' Further events stop before the commit, so later writes do not attach the file again.
      Watcher.EnableRaisingEvents = False
      Uow.CommitChanges()
      Try
        If Not Panel Is Nothing Then
          Panel.RefreshGrid()
        End If
      Finally
      End Try
      Panel = Nothing
      oZaznam = Nothing
      Zaznam = Nothing
      Watcher.Dispose()
    End Using
  End Sub


End Class
