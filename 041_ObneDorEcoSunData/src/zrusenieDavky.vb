' Deletes tDennikDoklad documents after relaxing their reference checks, running each deletion
' through VDavkovomRezime so the audit log is in Davkovy_Rezim and is restored afterwards.
' ZrusitDavku always commits and ZrusitDoklad commits only on request. ZrusitDoklady only queues
' deletions, so a caller follows it with CommitZrusenia or a commit of its own.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class ZrusenieDavky

    Private Uow As UnitOfWorkSun
    Private CisloDavky As Long

    Public Sub New(ByVal lUow As UnitOfWorkSun, ByVal lCisloDavky As Long)
        Uow = lUow
        CisloDavky = lCisloDavky
    End Sub

    Public Sub New(ByVal lUow As UnitOfWorkSun)
        Uow = lUow
    End Sub

    Public Sub ZrusitDoklad(ByVal dendok As tDennikDoklad, ByVal commit As Boolean)
        Dim punDendok = dendok
        Dim punCommit = commit

        ' These flags and ZhodPriznakZauctovania are applied before batch mode is entered, so only
        ' the Delete and the optional commit run under Davkovy_Rezim.
        dendok.NekontrolujReferenciePriDelete = True
        dendok.PovolDeleteBezVyhladaniaReferencii()
        dendok.ZhodPriznakZauctovania()
        For Each j As tDennik In dendok.Polozky
            j.NekontrolovatCiBolGenerovany = True
        Next

        VDavkovomRezime(Sub()
                            Uow.Delete(punDendok)
                            If punCommit Then Uow.CommitChanges()
                        End Sub)
    End Sub

    Public Sub CommitZrusenia()
        VDavkovomRezime(Sub()
                            Uow.CommitChanges()
                        End Sub)
    End Sub

    ''' <summary>
    ''' Finally restores the previous mode even when the action throws, so a failed delete or commit
    ''' does not leave the unit of work in batch mode.
    ''' </summary>
    Private Sub VDavkovomRezime(ByVal akcia As Action)
        Dim povodnyRezimLogu = Uow.RezimAuditLogu
        Uow.RezimAuditLogu = eRezimAuditLogu.Davkovy_Rezim
        Try
            akcia.Invoke()
        Finally
            Uow.RezimAuditLogu = povodnyRezimLogu
        End Try
    End Sub

    Public Sub ZrusitDoklady(ByVal doklady As IList(Of tDennikDoklad),
                             Optional ByVal priebeh As Action(Of Integer, Integer) = Nothing)
        ' Nothing or an empty list returns before the audit mode is touched.
        If doklady Is Nothing OrElse doklady.Count = 0 Then Exit Sub
        VDavkovomRezime(Sub()
                            ' The whole list is handed over in one call together with priebeh, and
                            ' the deletes that follow in the loop are left uncommitted.
                            tDennikDoklad.ZhodPriznakZauctovaniaHromadne(Uow, doklady, priebeh)
                            For Each dendok In doklady
                                dendok.NekontrolujReferenciePriDelete = True
                                dendok.PovolDeleteBezVyhladaniaReferencii()
                                For Each j As tDennik In dendok.Polozky
                                    j.NekontrolovatCiBolGenerovany = True
                                Next
                                Uow.Delete(dendok)
                            Next
                        End Sub)
    End Sub

    Public Sub ZrusitDavku(ByVal criteria As CriteriaOperator)
        ' All documents matching the criteria are loaded through the collection, then deleted and
        ' committed together inside a single batch-mode call.
        Dim dokladyDavky = New XPCollectionSun(Of tDennikDoklad)(Uow, criteria)
        VDavkovomRezime(Sub()
                            For Each dok In dokladyDavky
                                dok.ZhodPriznakZauctovania()
                            Next
                            Uow.Delete(dokladyDavky)
                            Uow.CommitChanges()
                        End Sub)
    End Sub

End Class
