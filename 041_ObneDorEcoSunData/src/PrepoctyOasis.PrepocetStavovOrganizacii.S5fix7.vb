Imports System.Text
Imports DevExpress.Xpo
' Written from its callers (tKartaStavOrganizacia.PrepocetSaldoObalovBezProgressBaru, 002 uPanelGridKarta.PrepocetSaldoObalov)
' and the code beside it (PrepocetStavovObjednavok, the shared flag prebiehaPrepocetStavovOrganizacii, KartaOrganizaciaHlpr):
' the packaging balances per partner (tKartaStavOrganizacia) are rebuilt from the document lines.
Partial Public Class PrepoctyOasis

    ''' <summary>
    ''' For every card / organisation (/ branch, when states are kept per branch) found on document lines, the balance row is
    ''' found or created and recomputed (tKartaStavBase.PrepocetJednejKomplet). lenObaly limits it to packaging cards
    ''' (eCharakterKarty.Obal; both callers recompute "saldo obalov"). zobrazPriebeh raises the Priebeh events.
    ''' overrideNastaveniePoPrevadzkach is taken by the callers' signature only: what its two values mean is not shown anywhere,
    ''' and the rows read the branch setting themselves (PoPrevadzkach), so it is not used.
    ''' </summary>
    Public Function PrepocetStavovOrganizacii(lenObaly As Boolean, zobrazPriebeh As Boolean, Optional overrideNastaveniePoPrevadzkach As Tuple(Of Boolean, Boolean) = Nothing) As StringBuilder
        Dim txt As New StringBuilder
        Dim nazovHlavnejCinnosti As String = "Prepočet stavov obalov po partneroch"
        If prebiehaPrepocetStavovOrganizacii Then
            txt.AppendLine($"&V{nazovHlavnejCinnosti} už prebieha")
            Return txt
        End If
        prebiehaPrepocetStavovOrganizacii = True
        Try
            If zobrazPriebeh Then RaiseEvent Priebeh(nazovHlavnejCinnosti, "Načítanie položiek dokladov", "1", -1, False, False)
            uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            Dim poPrevadzkach As Boolean = tKartaStavOrganizacia.PoPrevadzkach(uowPrepocet)
            Dim qpol = New XPQuery(Of tPolFS)(uowPrepocet).Where(Function(p) p.SkladKarta IsNot Nothing And p.DokladFS.Organizacia IsNot Nothing)
            If lenObaly Then qpol = qpol.Where(Function(p) p.SkladKarta.Katalog.Charakter = eCharakterKarty.Obal)
            Dim kluce As New List(Of KartaOrganizaciaHlpr)
            For Each r In (From p In qpol Select New With {.karta = p.SkladKarta.Oid, .org = p.DokladFS.Organizacia.Oid, .prevadzka = p.DokladFS.AdresaDorucenia.Prevadzka}).ToList
                Dim k As New KartaOrganizaciaHlpr With {.karta = r.karta, .organizacia = r.org, .prevadzka = If(poPrevadzkach AndAlso r.prevadzka IsNot Nothing, r.prevadzka.Oid, CType(Nothing, Guid?))}
                If Not kluce.Contains(k) Then kluce.Add(k)
            Next
            Dim pocet As Integer = kluce.Count
            If pocet > 0 Then txt.AppendLine($"&W{nazovHlavnejCinnosti} ({pocet})")
            If zobrazPriebeh Then RaiseEvent Priebeh(nazovHlavnejCinnosti, String.Empty, pocet.ToString, -10, True, False)
            Dim pocitadlo As Integer = 0
            For Each k In kluce
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    txt.AppendLine($"&VPrepočet bol prerušený ({pocitadlo}/{pocet})")
                    Exit For
                End If
                pocitadlo += 1
                Dim stav As tKartaStavOrganizacia = tKartaStavOrganizacia.NajdiKartaStavOrganizacia(uowPrepocet, k.karta, k.organizacia, k.prevadzka, True)
                If stav Is Nothing Then
                    Dim lsPrevadzka As tPrevadzka = If(k.prevadzka.HasValue, uowPrepocet.GetObjectByKey(Of tPrevadzka)(k.prevadzka.Value), Nothing)
                    stav = tKartaStavOrganizacia.VytvorKartaStavOrganizacia(uowPrepocet, uowPrepocet.GetObjectByKey(Of tKarta)(k.karta), uowPrepocet.GetObjectByKey(Of tOrganizacia)(k.organizacia), lsPrevadzka, False)
                End If
                If zobrazPriebeh Then RaiseEvent Priebeh($"{pocitadlo}/{pocet} Karta {stav.Karta?.Katalog?.Cislo}", String.Empty, String.Empty, pocitadlo, True, False)
                stav.PrepocetJednejKomplet()
            Next
        Finally
            If uowPrepocet IsNot Nothing Then uowPrepocet.Dispose()
            prebiehaPrepocetStavovOrganizacii = False
        End Try
        If zobrazPriebeh Then RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return txt
    End Function

End Class
