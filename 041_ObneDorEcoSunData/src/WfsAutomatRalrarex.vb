' Runs the automatic approval of open workflow steps that carry a price offer, then re-checks open
' actions whose dates fall on or before the older automat's cutoff. Spracuj first reads the keys
' of the candidates in a short-lived unit of work. It then handles each key in its own fresh unit
' of work from NovaUow, so a failure is logged by ZapisChybu and the loop goes on. SpracujKrok
' approves one step inside a serializable transaction, and only after the commit writes audit
' entries, sends e-mails and runs deferred actions.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.fw.base
Imports ObneDor.fw.data

''' <summary>
''' Automatické schválenie RALRAREX s cenovou ponukou.
''' </summary>
Public NotInheritable Class WfsAutomatRalrarex

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Prejde kandidátov RALRAREX s cenovou ponukou, jeden krok na UnitOfWork.
    ''' </summary>
    Public Shared Function Spracuj(ByVal app As AplikaciaDataEcosun, ByVal datumHranice As Date, ByVal hranicaPovodnehoAutomatu As Date) As Boolean
        ' Becomes True once any step is approved or any action is committed, and is returned to
        ' the caller.
        Dim spracovane As Boolean = False
        Using layer As New SimpleDataLayerSun(app.DictionarySun, XpoDefault.GetConnectionProvider(app.SpolocneAppData.ConnectStringSun, AutoCreateOption.SchemaAlreadyExists))
            Dim krokoveOids As Guid()
            Using uow As UnitOfWorkEcoSun = NovaUow(app, layer)
                Dim query = New XPQuery(Of tWfsKrok)(uow)
                ' Only keys are read here, so each later pass loads its step afresh in its own
                ' unit of work and sees the current database state.
                krokoveOids = (From k In query Where Not k.Ukonceny AndAlso k.Stav = 0 AndAlso k.Wfs.Stav = 0 AndAlso k.Wfs.CenovaPonuka IsNot Nothing Select k.Oid).ToArray
            End Using
            For Each oid In krokoveOids
                Try
                    Using krokovaUow As UnitOfWorkEcoSun = NovaUow(app, layer)
                        Dim vysledok = SpracujKrok(krokovaUow, oid, datumHranice)
                        If vysledok = eWfsAutomatRalrarexVysledok.Schvalene Then spracovane = True
                        ' A skipped step is recorded as an error, but it does not stop the loop
                        ' and does not count as processed.
                        If vysledok = eWfsAutomatRalrarexVysledok.Preskocene Then ZapisChybu(app, New InvalidOperationException($"RALRAREX: neúplné údaje alebo historická výnimka kroku {oid.ToString}"))
                    End Using
                Catch ex As Exception
                    ZapisChybu(app, ex)
                End Try
            Next
            ' There are two passes over open actions: the first uses the repeat-call date
            ' (DatumZopakovatVyzvu), the second the expected completion date
            ' (DatumPredpoklUkoncenia).
            For Each preVyzvu In {True, False}
                Dim ukonovOids As Guid()
                Using uow As UnitOfWorkEcoSun = NovaUow(app, layer)
                    Dim query = New XPQuery(Of tWfsUkon)(uow)
                    Dim filter = From u In query Where Not u.Ukonceny
                    If preVyzvu Then
                        filter = filter.Where(Function(u) u.DatumZopakovatVyzvu <= hranicaPovodnehoAutomatu)
                    Else
                        filter = filter.Where(Function(u) u.DatumPredpoklUkoncenia <= hranicaPovodnehoAutomatu)
                    End If
                    ukonovOids = filter.Select(Function(u) u.Oid).ToArray
                End Using
                For Each ukonOid In ukonovOids
                    Try
                        Using ukonUow As UnitOfWorkEcoSun = NovaUow(app, layer)
                            Dim ukon = ukonUow.GetObjectByKey(Of tWfsUkon)(ukonOid)
                            ' The action is reloaded and checked again because it may have been
                            ' closed or changed since its key was read.
                            If ukon Is Nothing OrElse ukon.Ukonceny OrElse ukon.Post Is Nothing Then Continue For
                            Dim hranica = If(preVyzvu, ukon.DatumZopakovatVyzvu, ukon.DatumPredpoklUkoncenia)
                            ' Dates from datumHranice up to three months later are left alone;
                            ' earlier dates go on with False and later ones with True. For
                            ' example, with datumHranice of 1 March, 15 April is skipped, 10
                            ' February passes False and 1 July passes True.
                            If hranica >= datumHranice AndAlso Not hranica > datumHranice.AddMonths(3) Then Continue For
                            If preVyzvu Then
                                ukon.PreverVyzvu(ukon.Post.Nazov, hranica >= datumHranice)
                            Else
                                ukon.PreverUkoncenie(ukon.Post.Nazov, hranica >= datumHranice)
                            End If
                            ' Each action is committed on its own, so an exception in a later one
                            ' leaves earlier commits in place.
                            ukonUow.CommitChanges()
                            spracovane = True
                        End Using
                    Catch ex As Exception
                        ZapisChybu(app, ex)
                    End Try
                Next
            Next
            layer.ConnectionSun?.Dispose()
        End Using
        Return spracovane
    End Function

    ''' <summary>
    ''' Every unit of work here uses optimistic locking that throws on a read conflict, so a row
    ''' changed by another writer surfaces as an exception that the callers log.
    ''' </summary>
    Private Shared Function NovaUow(ByVal app As AplikaciaDataEcosun, ByVal layer As SimpleDataLayerSun) As UnitOfWorkEcoSun
        Dim uow As New UnitOfWorkEcoSun(layer)
        uow.AplikaciaData = app
        uow.LockingOption = LockingOption.Optimistic
        uow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.ThrowException
        uow.OdmietnutZlucenieKonfliktov = True
        Return uow
    End Function

    ''' <summary>
    ''' Spracuje jeden krok v samostatnej sériovanej transakcii. Zámok čítania zostane držaný až do commitu.
    ''' </summary>
    Public Shared Function SpracujKrok(ByVal uow As UnitOfWorkEcoSun, ByVal oid As Guid, ByVal datumHranice As Date) As eWfsAutomatRalrarexVysledok
        ' Without this check, a pending change would be flushed inside this transaction and
        ' committed together with the approval.
        If uow.GetObjectsToSave.Count <> 0 OrElse uow.GetObjectsToDelete.Count <> 0 Then Throw New InvalidOperationException("RALRAREX automat vyžaduje čistú UnitOfWork.")
        uow.ExplicitBeginTransaction(IsolationLevel.Serializable)
        Dim krok As tWfsKrok = Nothing
        Dim odlozeneAkcie As New List(Of Action)
        Dim commitSuccesful As Boolean = False
        Dim writeLogPovodne As Boolean = uow.WriteLog
        ' Objects saved during the commit are gathered here so their audit entries can be written
        ' after the transaction closes, while WriteLog is off for the commit itself.
        Dim zmeneneObjekty As New HashSet(Of XPObjectObneDor)
        Dim objektZmenenyHandler As New ObjectManipulationEventHandler(
            Sub(sender, e)
                Dim objektSunCommited = TryCast(e.Object, XPObjectObneDor)
                If objektSunCommited IsNot Nothing Then zmeneneObjekty.Add(objektSunCommited)
            End Sub)
        Try
            krok = uow.GetObjectByKey(Of tWfsKrok)(oid)
            If krok Is Nothing Then Return eWfsAutomatRalrarexVysledok.NeuplatnujeSa
            Dim datumSchvalenia As Date = uow.AplikaciaData.Teraz
            Dim povodnyVysledok = krok.OverAutomatickeSchvalenieRalrarex(datumSchvalenia, datumHranice)
            ' Returning here still runs Finally, which rolls back the open transaction because
            ' commitSuccesful is False.
            If povodnyVysledok <> eWfsAutomatRalrarexVysledok.Pripravene Then Return povodnyVysledok
            ' These lines repeat NovaUow's settings because a caller may pass in a unit of work
            ' created elsewhere.
            uow.LockingOption = LockingOption.Optimistic
            uow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.ThrowException
            uow.OdmietnutZlucenieKonfliktov = True
            ' The list is attached to the workflow only for this call and detached in Finally; its
            ' actions run after the commit, and only when notifications are enabled.
            krok.Wfs.OdlozeneAkcieRalrarex = odlozeneAkcie
            krok.SchvalAutomatickyRalrarex(datumSchvalenia)
            uow.WriteLog = False
            AddHandler uow.ObjectSaved, objektZmenenyHandler
            uow.CommitChanges()
            uow.ExplicitCommitTransaction()
            commitSuccesful = True
        Finally
            RemoveHandler uow.ObjectSaved, objektZmenenyHandler
            uow.WriteLog = writeLogPovodne
            ' Any exception before the explicit commit, including a locking conflict, undoes the
            ' whole transaction.
            If Not commitSuccesful Then uow.ExplicitRollbackTransaction()
            If krok?.Wfs IsNot Nothing Then krok.Wfs.OdlozeneAkcieRalrarex = Nothing
        End Try
        ' This is post-commit work: failures here are logged and the method still reports
        ' Schvalene, since the approval is already stored.
        Try
            For Each obj In zmeneneObjekty
                obj.WriteAuditLog()
            Next
            If Not CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then
                For Each ukon In krok.Ukony
                    ' Only actions whose expected completion is on or after datumHranice get the
                    ' automatically-resolved e-mail.
                    If ukon.DatumPredpoklUkoncenia >= datumHranice Then
                        ukon.PosliEmailAutomatickyVyriesene(eWfsStav.Schválené, ukon.Post.Nazov)
                    End If
                Next
                For Each akcia In odlozeneAkcie
                    akcia.Invoke()
                Next
                If krok.Ukony.Any(Function(u) u.DatumPredpoklUkoncenia >= datumHranice) Then krok.PosliNotifikacieRalrarex()
            End If

            ' Saves whatever the audit, e-mail and deferred steps changed; this commit runs
            ' outside the transaction that was already committed.
            uow.CommitChanges()
        Catch ex As Exception
            ZapisChybu(CType(uow.AplikaciaData, AplikaciaDataEcosun), ex)
        End Try
        Return eWfsAutomatRalrarexVysledok.Schvalene
    End Function

    Private Shared Sub ZapisChybu(ByVal app As AplikaciaDataEcosun, ByVal ex As Exception)
        GlobalDataError.WriteErrorLog(ex, "RALRAREX automatické schválenie s cenovou ponukou", app)
    End Sub

End Class
