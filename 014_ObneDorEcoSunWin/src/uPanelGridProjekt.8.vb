' Adds two actions to the project grid panel: a background recalculation of per-warehouse loan
' values for selected contracts, and sending an SMS for a case. The button handler gathers the
' selected cases, keeps only contracts and passes their Oids to a parallel loop on a worker
' thread. Each recalculation opens its own unit of work, reloads the case, writes four warehouse
' values and commits. The SMS routine optionally asks for a template, awaits the sending service
' and then reports its result.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.My.Resources

Partial Public Class uPanelGridProjekt

    Inherits uPanelGridProjektUloha
    ''' <summary>
    ''' Runs once per Oid on a parallel worker thread, so it opens its own unit of work instead of
    ''' sharing the caller's; Reload refreshes the case from storage before any value is computed.
    ''' </summary>
    Private Sub PrepocitajHodnotyZapoziciekZakazky(lzakazkaOid As Guid)
        Using oUnitOfWork As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            Dim oPripad = (From p In New XPQuery(Of tPripad)(oUnitOfWork)
                           Where p.Oid = lzakazkaOid).FirstOrDefault
            oUnitOfWork.Reload(oPripad)
            ' Each numbered member is set by name to the value for one named warehouse that takes
            ' returned items into account, so renaming a member is not caught at compile time.
            oPripad.SetMemberValue("HodnotaZapoziciekSklad01", oPripad.DajAktualnuHodnotuZakazkySOhladomNaVratene("51 - ZENVOLOR"))
            oPripad.SetMemberValue("HodnotaZapoziciekSklad02", oPripad.DajAktualnuHodnotuZakazkySOhladomNaVratene("52 - DOKA"))
            oPripad.SetMemberValue("HodnotaZapoziciekSklad03", oPripad.DajAktualnuHodnotuZakazkySOhladomNaVratene("53 - Scaserv"))
            oPripad.SetMemberValue("HodnotaZapoziciekSklad04", oPripad.DajAktualnuHodnotuZakazkySOhladomNaVratene("54 - WELBENEX"))
            oUnitOfWork.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' Declared Async Sub, so callers cannot await it; the grid is refreshed before the visibility
    ''' check and again after sending.
    ''' </summary>
    Private Shared Async Sub OdoslatSMS(AWE As AplikaciaWinEcoSun,
                                        UOW As UnitOfWorkEcoSun,
                                        meDotFindForm As Form,
                                        upanel As uPanelGrid,
                                        btn As DevExpress.XtraBars.BarButtonItem,
                                        pripad As tPripad,
                                        predvolenuSablonu As Boolean)
        upanel.RefreshGrid()

        If btn.Visibility <> BarItemVisibility.Always Then
            Exit Sub
        End If

        Dim oMailTemplate As tSablonaMail = Nothing

        ' With the default template requested, oMailTemplate stays Nothing and is passed to the
        ' service as is; otherwise cancelling the dialog or choosing no template disposes it and
        ' stops.
        If Not predvolenuSablonu Then
            Dim oVyberSablonaMail = New VyberSablonaMail(AWE, meDotFindForm, tSablonaMail.VratDokladAgenda(pripad), UOW, True)
            If oVyberSablonaMail.ShowDialog() = DialogResult.OK AndAlso oVyberSablonaMail.Sablona IsNot Nothing Then
                oMailTemplate = oVyberSablonaMail.Sablona
            Else
                oVyberSablonaMail.Dispose()
                Exit Sub
            End If
            oVyberSablonaMail.Dispose()
        End If

        ' The awaited result is a pair whose two items go unchanged to Info.OznamAleboZakaz.
        Dim sendSMS = Await DaktelaService.SendSMS(pripad, oMailTemplate)

        upanel.RefreshGrid()

        Info.OznamAleboZakaz(sendSMS.Item1, sendSMS.Item2)
    End Sub
    Private Async Sub btnPrepocitatHodnotyZapoziciekZaSklady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrepocitatHodnotyZapoziciekZaSklady.ItemClick
        If Me.oAplikaciaData.SpolocneAppData.ZenvoLor Then
            Using oUnitOfWork As New UnitOfWorkEcoSun(Me.oAplikaciaData)
                ' The wait cursor covers only the selection step; the recalculation itself runs in
                ' the background.
                Cursor.Current = Cursors.WaitCursor
                Dim oLZakazky = Me.DajOznacene(Pro_uPanelGridProjekt_VyberZaznamovNaPrepocet, Pro_uPanelGridProjekt_Potvrdit, oUnitOfWork, False, False, True, True, eTypVyberu.Standard)
                Cursor.Current = Cursors.Default
                If oLZakazky IsNot Nothing Then
                    Dim oLOid = (From p As tPripad In oLZakazky
                                 Where p.Typ = eTypPripadu.Zákazka
                                 Select p.Oid).ToList
                    Info.Oznam(Pro_uPanelGridProjekt_PrepocetHodnotyZapoziciekPoSkladochBeziNaPozadiPriebehNebude)
                    ' Task.Run keeps the UI thread free, and Parallel.ForEach returns only after
                    ' every Oid is processed, so the completion message follows all
                    ' recalculations.
                    Await Global.System.Threading.Tasks.Task.Run(Sub() Parallel.ForEach(oLOid, Sub(lzakazkaOid) PrepocitajHodnotyZapoziciekZakazky(lzakazkaOid)))
                    Info.Oznam(Pro_uPanelGridProjekt_PrepocetHodnotyZapoziciekPoSkladochDokonceny)
                End If
            End Using
        End If
    End Sub
End Class
Public Class uPanelGridProjektFunkcie
End Class
