' Moves audit-log records (tAuditLog) dated before a cutoff out of the application database and
' into a separate archive database, then deletes them from the source. Archivuj first collects the
' matching Oids, sorted by date. It then walks that list in batches of 1000: each batch is loaded
' in a source unit of work, copied into a new archive unit of work and committed there. Only after
' that commit are the originals deleted and committed in the source. Progress and end markers are
' raised through the Priebeh event, and a failure stops all later batches and leaves its text in
' ChybovaSprava.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.Fw.Base
Public Class ArchivaciaAuditLog
    Private oAplikaciaData As AplikaciaData
    Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Cutoff date; only records whose Datum is strictly earlier are archived.
    ''' </summary>
    Private Datum As DateTime
    ''' <summary>
    ''' Stays empty unless an archive write or a source delete failed; the caller reads it after
    ''' Archivuj returns.
    ''' </summary>
    Public ChybovaSprava As String = String.Empty
    Public Sub New(pAplikaciaData As AplikaciaData, pDatum As Date)
        oAplikaciaData = pAplikaciaData
        Datum = pDatum
    End Sub
    Public Sub Archivuj(worker As System.ComponentModel.BackgroundWorker)
        Dim CelkovyPocet As Integer
        Dim Pocet As Integer
        Dim oTAuditLog As tAuditLog
        Dim oAuditLogLocalList As List(Of tAuditLog)
        Dim oAuditLogList As List(Of tAuditLog)
        ' 1-based batch number used to page through OidList.
        Dim ListSkor As Integer = 1
        RaiseEvent Priebeh("Archivácia histórie zmien", "Inicializácia", "1", -1, False, False)
        oAplikaciaData.DokonciAuditLog(10000)
        '============================================================
        'Načítanie zoznamu ktoré sa budú archivovat
        '============================================================
        Dim lDataBaseAudit As AplikaciaData = AplikaciaMainData.AplikaciaDataAuditLog(oAplikaciaData)
        Dim OidList As List(Of Guid)
        Using loUnitOfWork As UnitOfWorkSun = New UnitOfWorkSun(oAplikaciaData)
            ' The Oid list is read once and held in memory, so deleting archived rows later does
            ' not shift the pages taken from it.
            OidList = (From d In New XPQuery(Of tAuditLog)(loUnitOfWork) Where d.Datum < Datum Order By d.Datum Select d.Oid).ToList
        End Using
        CelkovyPocet = OidList.Count
        Pocet = 0
        oAuditLogLocalList = New List(Of tAuditLog)
        RaiseEvent Priebeh("Archivácia histórie zmien", String.Empty, CelkovyPocet.ToString, -10, True, False)
        ' Paging example: with 2500 Oids, batches 1, 2 and 3 take 1000, 1000 and 500 Oids (Skip 0,
        ' 1000, 2000), and batch 4 finds none and leaves the loop; the loop bound only caps the
        ' number of passes.
        For ls = 1 To 10000000
            Using unitOfWorkSql As UnitOfWorkSun = New UnitOfWorkSun(oAplikaciaData)
                Dim OidListPass = OidList.Skip((ListSkor - 1) * 1000).Take(1000).ToList
                If OidListPass.Count = 0 Then
                    Exit For

                End If
                Dim oAuditLogList1 = (From o In New XPQuery(Of tAuditLog)(unitOfWorkSql) Where OidListPass.Contains(o.Oid) Select o).ToList
                Using UnitOfWorkSun As UnitOfWorkSun = New UnitOfWorkSun(lDataBaseAudit)
                    For Each jj1 As tAuditLog In oAuditLogList1
                        ' Cancelling stops copying the rest of this batch, but the records already
                        ' copied are still committed to the archive and deleted from the source
                        ' below.
                        If PomocneFunkcie.ProgressCancelled OrElse worker?.CancellationPending Then
                            Exit For

                        End If
                        Pocet += 1
                        RaiseEvent Priebeh($"{Pocet}/{CelkovyPocet}", String.Empty, String.Empty, Pocet, True, False)
                        oTAuditLog = New tAuditLog(UnitOfWorkSun)
                        oTAuditLog.Oid = jj1.Oid
                        oTAuditLog.Datum = jj1.Datum
                        oTAuditLog.Rok = jj1.Rok
                        oTAuditLog.Uzivatel = jj1.Uzivatel
                        oTAuditLog.Tabulka = jj1.Tabulka
                        oTAuditLog.Popis = jj1.Popis
                        oTAuditLog.Zmena = jj1.Zmena
                        oTAuditLog.ZmenenePolia = jj1.ZmenenePolia
                        oTAuditLog.ObjektOid = jj1.ObjektOid
                        ' The source record is remembered so that it is deleted only after its
                        ' copy has been committed.
                        oAuditLogLocalList.Add(jj1)
                    Next

                    Try
                        UnitOfWorkSun.CommitChanges()
                    Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                        ''Zisteni zduplikovať
                        'Vymaž vypísané záznamy
                        'Môže sa stať že zruším všetky kopie nie len staršie
                        Dim OidListError = (From o In New XPQuery(Of tAuditLog)(UnitOfWorkSun) Where OidListPass.Contains(o.Oid) Select o.Oid).ToList
                        ' On a constraint violation, the pending copies whose Oid the archive
                        ' query returns for this batch are dropped from the unit of work and the
                        ' rest are committed again; the matching source records are still deleted
                        ' below.
                        For Each oTAuditLog1 As tAuditLog In UnitOfWorkSun.GetObjectsToSave
                            If OidListError.Contains(oTAuditLog1.Oid) Then
                                UnitOfWorkSun.Delete(oTAuditLog1)
                            End If
                        Next
                        Try
                            UnitOfWorkSun.CommitChanges()
                        Catch ex1 As Exception
                            ' Every Exit For in these handlers leaves the outer batch loop, so a
                            ' failed batch ends the whole run and the source records of that batch
                            ' stay in place.
                            ChybovaSprava = "Došlo k chybe pri zápise do archívu: " & ex.Message
                            Exit For
                        End Try

                    Catch ex As Exception
                        ChybovaSprava = "Došlo k chybe pri zápise do archívu: " & ex.Message
                        Exit For

                    End Try
                    Try
                        unitOfWorkSql.Delete(oAuditLogLocalList)
                        unitOfWorkSql.CommitChanges()


                        ' Clearing only after a successful delete keeps the list limited to the
                        ' current batch.
                        oAuditLogLocalList.Clear()
                    Catch ex As Exception
                        ChybovaSprava = "Došlo k chybe pri výmaze záznamov z histórie zmien: " & ex.Message
                        Exit For
                    End Try
                End Using
            End Using
            If PomocneFunkcie.ProgressCancelled OrElse worker?.CancellationPending Then
                Exit For
            End If
            ListSkor += 1
        Next
        ' The shared cancel flag is reset so that the next job watching it does not start out
        ' cancelled.
        PomocneFunkcie.ProgressCancelled = False
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

End Class
