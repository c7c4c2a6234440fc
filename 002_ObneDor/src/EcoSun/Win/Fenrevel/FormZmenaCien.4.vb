' Copies Prirazka values from a group object (KartaSkupina) onto tKatalog or tKarta records and
' has tKatalog.PrepocitajPrirazku recompute each copied value. Both public routines build an
' IQueryable of Oids, either every record or those from DajPodlaZvolenychTovSkupin when
' uPrehladavacKarta.TovaroveSkupiny is set. They narrow it with PridajFilterPodlaTypuVyberu and
' take the chosen numbers 1 to 8 from DajZvoleneHladiny. Each routine then loads every object
' through uPanel.Uow, reports progress through AplikaciaWin.AktualizujProgress and stops when
' PomocneFunkcie.ProgressCancelled is raised. It commits after every 1000 records and once more at
' the end.
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCien
    Inherits ObneDor.Fw.Win.bXtraForm




#Region "Priraz podla tovaroveho katalogu "

    Public Sub NastavPrirazkyPodlaTovarovejSkupiny_tKatalog(Optional idemCezKarty As Boolean = False)
        ' When GlobalOasis.NeviazaneTovaroveSkupiny is set, nothing is changed; the warning
        ' appears only when idemCezKarty is False, so callers passing True return silently.
        If AplikaciaData.Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny Then
            If Not idemCezKarty Then Info.Vystraha($"Je zapnutý parameter neviazaných tovarových skupín. {vbCrLf}Prepočet podľa tov. skup. je možné spusťiť len z okna kariet.")
            Exit Sub
        End If

        Dim data As IQueryable(Of Guid)

        ' Nothing means no group filter, so every tKatalog Oid is queried; otherwise
        ' DajPodlaZvolenychTovSkupin(False) supplies the Oids.
        If uPrehladavacKarta.TovaroveSkupiny Is Nothing Then
            Dim q As New XPQuery(Of tKatalog)(uPanel.Uow)
            data = From k As tKatalog In q
                   Select k.Oid

        Else
            data = DajPodlaZvolenychTovSkupin(False)
        End If


        ' idemCezKarty is forwarded as katalogyCezKarty, so the marked-item lookup can resolve
        ' catalogs through cards.
        data = PridajFilterPodlaTypuVyberu(data, idemCezKarty)

        Dim hladiny As Integer() = DajZvoleneHladiny()

        ' Count runs the query for the progress total; the For Each below enumerates it again.
        Dim pocet As Integer = data.Count
        Dim i As Integer = 1

        Dim g As tNastaveniaOasisGlobal = uPanel.Uow.AplikaciaData.Nastavenia.GlobalOasis
        AplikaciaWin.AktualizujProgress("Aktualizácia prirážok", "", pocet.ToString, -1, True, False)

        For Each oid As Guid In data
            Dim k As tKatalog = uPanel.Uow.FindObjectByOid(Of tKatalog)(oid, False)

            ' Items without KartaSkupina are skipped before i is incremented, so the counter
            ' counts only processed items: if 3 of 10 lack a group, i ends at 8 after 7 updates.
            If k.KartaSkupina Is Nothing Then
                Continue For
            End If

            ' The flag is reset so the next run does not stop at once; Exit For still reaches the
            ' final CommitChanges, so items updated before cancelling are saved.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            AplikaciaWin.AktualizujProgress($"{i}/{pocet} Aktualizujem prirážku pre {k.CisloNazov}", "", "", i, True, False)

            ' The flag stays True while the copied values are recomputed and is cleared at the end
            ' of the item.
            k.NemenitCenyPodlaImportPrirazky = True
            ' Each of the eight blocks copies the same-numbered Prirazka from KartaSkupina, then
            ' recomputes with the number as text, False, the global settings and
            ' uPrehladavacKarta.Zaokruhlenie.
            If hladiny.Contains(1) Then
                k.Prirazka1 = k.KartaSkupina.Prirazka1
                tKatalog.PrepocitajPrirazku(k, "1", False, g, uPrehladavacKarta.Zaokruhlenie)
            End If

            If hladiny.Contains(2) Then
                k.Prirazka2 = k.KartaSkupina.Prirazka2
                tKatalog.PrepocitajPrirazku(k, "2", False, g, uPrehladavacKarta.Zaokruhlenie)
            End If

            If hladiny.Contains(3) Then
                k.Prirazka3 = k.KartaSkupina.Prirazka3
                tKatalog.PrepocitajPrirazku(k, "3", False, g, uPrehladavacKarta.Zaokruhlenie)

            End If
            If hladiny.Contains(4) Then
                k.Prirazka4 = k.KartaSkupina.Prirazka4
                tKatalog.PrepocitajPrirazku(k, "4", False, g, uPrehladavacKarta.Zaokruhlenie)

            End If
            If hladiny.Contains(5) Then
                k.Prirazka5 = k.KartaSkupina.Prirazka5
                tKatalog.PrepocitajPrirazku(k, "5", False, g, uPrehladavacKarta.Zaokruhlenie)

            End If
            If hladiny.Contains(6) Then
                k.Prirazka6 = k.KartaSkupina.Prirazka6
                tKatalog.PrepocitajPrirazku(k, "6", False, g, uPrehladavacKarta.Zaokruhlenie)

            End If
            If hladiny.Contains(7) Then
                k.Prirazka7 = k.KartaSkupina.Prirazka7
                tKatalog.PrepocitajPrirazku(k, "7", False, g, uPrehladavacKarta.Zaokruhlenie)

            End If
            If hladiny.Contains(8) Then
                k.Prirazka8 = k.KartaSkupina.Prirazka8
                tKatalog.PrepocitajPrirazku(k, "8", False, g, uPrehladavacKarta.Zaokruhlenie)
            End If

            k.NemenitCenyPodlaImportPrirazky = False

            ' Intermediate save after i = 1000, 2000 and so on, which keeps the unit of work from
            ' holding every change until the end.
            If i Mod 1000 = 0 Then
                AplikaciaWin.AktualizujProgress("Priebežne ukladám aktualizované...", "", "", i, True, False)
                uPanel.Uow.CommitChanges()

            End If
            i += 1

        Next

        ' The position is 90% of the total, e.g. 450 for 500 items; this commit also saves items
        ' after the last multiple of 1000.
        AplikaciaWin.AktualizujProgress("Ukladám aktualizované...", "", "", pocet * 0.9, False, False)
        uPanel.Uow.CommitChanges()

        AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)

    End Sub
#End Region

#Region "Prirazka podla tovarovej skupiny"
    ''' <summary>
    ''' Unlike the catalog routine, there is no early exit for NeviazaneTovaroveSkupiny. For each
    ''' card, the value is written either to the card's own PrirazkaNNeviazana member or to its
    ''' Katalog's PrirazkaN.
    ''' </summary>
    Public Sub NastavPrirazkyPodlaTovarovejSkupiny_tKarta()

        Dim neviazaneTavKatalogy As Boolean = CInt(BLookUpEditTypVyberu.EditValue) <> eTypVyberu.Zaskrtnut_K

        Dim data As IQueryable(Of Guid)

        If uPrehladavacKarta.TovaroveSkupiny Is Nothing Then
            ' Without a group filter, all cards are taken when the global flag is set; otherwise
            ' only cards whose Sklad.Neviazany is True.
            If AplikaciaData.Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny Then
                Dim q As New XPQuery(Of tKarta)(uPanel.Uow)
                data = From k As tKarta In q
                       Select k.Oid
            Else
                Dim q As IQueryable(Of tKarta) = New XPQuery(Of tKarta)(uPanel.Uow).Where(Function(k) k.Sklad.Neviazany)
                data = From k As tKarta In q
                       Select k.Oid
            End If
        Else
            data = DajPodlaZvolenychTovSkupin(True)
        End If

        data = PridajFilterPodlaTypuVyberu(data, False)

        Dim hladiny As Integer() = DajZvoleneHladiny()

        Dim pocet As Integer = data.Count
        Dim i As Integer = 1

        Dim g As tNastaveniaOasisGlobal = uPanel.Uow.AplikaciaData.Nastavenia.GlobalOasis

        AplikaciaWin.AktualizujProgress("Aktualizácia prirážok", "", pocet.ToString, -1, True, False)

        For Each oid As Guid In data
            Dim k As tKarta = uPanel.Uow.FindObjectByOid(Of tKarta)(oid, False)

            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            ' No card is skipped for a missing group here, and the cancel check runs before any
            ' change.
            AplikaciaWin.AktualizujProgress($"{i}/{pocet} Aktualizujem prirážku pre {k.KatalogCisloNazov}", "", "", i, False, False)

            ' Members are addressed by built names: hladina 3 reads "Prirazka3" from a group and
            ' writes "Prirazka3Neviazana" on the card or "Prirazka3" on the catalog.
            For Each hladina As Integer In hladiny
                k.NemenitCenyPodlaImportPrirazky = True
                ' The first branch takes the catalog's group for cards in a Neviazany warehouse;
                ' the second takes the card's own KartaSkupina; the third copies the catalog's
                ' group into the catalog. Every branch recomputes with True.
                If (k.Sklad.Neviazany AndAlso k.Katalog.KartaSkupina IsNot Nothing) Then
                    k.SetMemberValue("Prirazka" & hladina & "Neviazana", k.Katalog.KartaSkupina.GetMemberValue("Prirazka" & hladina))
                    tKatalog.PrepocitajPrirazku(k, hladina.ToString, True, g, uPrehladavacKarta.Zaokruhlenie)

                ElseIf k.NeviazaneTovaroveSkupiny AndAlso k.GetKartaSkupina IsNot Nothing Then
                    ' With the card's own group, the card's Sklad.Neviazany chooses the target:
                    ' the card member if True, otherwise the catalog.
                    If k.Sklad.Neviazany Then
                        k.SetMemberValue("Prirazka" & hladina & "Neviazana", k.KartaSkupina.GetMemberValue("Prirazka" & hladina))
                        tKatalog.PrepocitajPrirazku(k, hladina.ToString, True, g, uPrehladavacKarta.Zaokruhlenie)
                    Else
                        k.Katalog.SetMemberValue("Prirazka" & hladina, k.KartaSkupina.GetMemberValue("Prirazka" & hladina))
                        tKatalog.PrepocitajPrirazku(k, hladina.ToString, True, g, uPrehladavacKarta.Zaokruhlenie)
                    End If
                Else
                    k.Katalog.SetMemberValue("Prirazka" & hladina, k.Katalog.KartaSkupina.GetMemberValue("Prirazka" & hladina))
                    tKatalog.PrepocitajPrirazku(k, hladina.ToString, True, g, uPrehladavacKarta.Zaokruhlenie)
                End If
                k.NemenitCenyPodlaImportPrirazky = False
            Next

            ' Same 1000-record intermediate save as in the catalog routine.
            If i Mod 1000 = 0 Then
                AplikaciaWin.AktualizujProgress("Priebežne ukladám aktualizované...", "", "", i, False, False)
                uPanel.Uow.CommitChanges()
            End If

            i += 1
        Next

        AplikaciaWin.AktualizujProgress("Ukladám aktualizované...", "", "", pocet * 0.9, False, False)
        uPanel.Uow.CommitChanges()

        AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)

    End Sub
#End Region

#Region "Ciselniky"

    ''' <summary>
    ''' Keeps only Oids also returned by DajOidOznacenych for the type chosen in
    ''' BLookUpEditTypVyberu; Intersect also drops duplicate Oids.
    ''' </summary>
    Private Function PridajFilterPodlaTypuVyberu(ByVal doterajsieOids As IQueryable(Of Guid), Optional katalogyCezKarty As Boolean = False) As IQueryable(Of Guid)
        Dim neviazaneTavKatalogy As Boolean = CInt(BLookUpEditTypVyberu.EditValue) <> eTypVyberu.Zaskrtnut_K


        Dim oidAvybraneKatalogy As List(Of Guid) = uPrehladavacKarta.DajOidOznacenych(AplikaciaData, uPanel, CInt(BLookUpEditTypVyberu.EditValue), katalogyCezKarty)
        doterajsieOids = doterajsieOids.Intersect(oidAvybraneKatalogy)


        Return doterajsieOids
    End Function

    ''' <summary>
    ''' Scans the check editors named CHB_NAME plus 1 to 8 in BLayoutControl1; a number counts only
    ''' if its editor is both checked and enabled, so 1 and 3 checked with 3 disabled gives just 1.
    ''' </summary>
    Private Function DajZvoleneHladiny() As Integer()
        Dim hladiny As Integer() = Nothing
        Dim chb As bCheckEdit
        For i = 1 To 8
            chb = BLayoutControl1.GetControlByName(CHB_NAME & i.ToString)

            If chb.Checked And chb.Enabled Then
                hladiny.Add(i)
            End If
        Next

        Return hladiny
    End Function



#End Region

End Class
End Namespace
