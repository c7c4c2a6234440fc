' Builds the receivable ledger (tSaldo) of a sales document from its amounts per payment kind, and
' rebuilds it for documents flagged JeDesiatka. FakturaSaldoPridat replaces any existing saldo
' with a new one. It adds a prescription item and then a payment item for each non-zero amount,
' and a zero cash payment when no cash amount exists. FakturaSaldoZmenitJU keeps the saldo item
' linked to a cash-journal entry, deletes the others and re-adds items from the current amounts.
' Both methods finish by passing the same amount dictionary to FakturaSaldoPridatPlatidla.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Partial Public Class FiscalEcoSun : Implements IDisposable

    Public Sub FakturaSaldoPridat(ByVal Hlavicka As tDokladVE, ByVal LinkPreSaldo As XpoEcoSun)
        Dim VsetkyPlatidla As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim Desiatka As tParagon = Nothing
        PD = Nothing
        ' The flag is set before Prepocet so the recalculation runs with it on, and this method
        ' never resets it.
        Hlavicka.NespustajSaldoPrepocet = True
        Hlavicka.Prepocet()
        ' For a JeDesiatka document whose link is a tParagon, amounts are read from that paragon
        ' instead of the document.
        If Hlavicka.JeDesiatka AndAlso TypeOf LinkPreSaldo Is tParagon Then
            Desiatka = DirectCast(LinkPreSaldo, tParagon)
        End If

        If Desiatka IsNot Nothing Then
            VsetkyPlatidla = VratZoznamPlatidiel(Desiatka, False)
        Else
            VsetkyPlatidla = VratZoznamPlatidiel(Hlavicka, False)
        End If
        ' With no amounts the method returns before touching the saldo, so an existing saldo stays
        ' as it was.
        If VsetkyPlatidla.Count = 0 Then Exit Sub

        If Desiatka IsNot Nothing Then
            If Not ADE.SpolocneAppData.Lanrevex Then Hlavicka.CisloFa = VratDesiatkaCislo(Desiatka)
        End If
        ' Any existing saldo is cleared through DokladVymazSaldo before a new tSaldo is assigned,
        ' so items from the old one are not carried over.
        If Hlavicka.Saldo IsNot Nothing Then
            DokladVymazSaldo(Hlavicka)
        End If
        Hlavicka.Saldo = New tSaldo(Hlavicka.Uow)
        Hlavicka.NaplnSaldoPodlaTypuDokladu()
        Hlavicka.Saldo.Agenda = eSaldoAgenda.InéPohľadávky
        Hlavicka.Saldo.PovolNulovePolozky = True

        Dim newFSP As tSaldoPol
        ' Ordering by Druh gives a stable item order, and zero amounts are skipped. The first
        ' prescription item added becomes Hlavicka.Predpis unless a live one is already set.
        For Each vsetkyPlatidla_In As KeyValuePair(Of PlatidloDruhUcet, Decimal) In VsetkyPlatidla.OrderBy(Function(x) x.Key.Druh)
            If vsetkyPlatidla_In.Value <> 0 Then
                newFSP = VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, VsetkyPlatidla, eSaldoPolTyp.Predpis, vsetkyPlatidla_In.Key, vsetkyPlatidla_In.Value, False)
                Hlavicka.Saldo.Polozky.Add(newFSP)
                If Hlavicka.Predpis Is Nothing OrElse Hlavicka.Predpis.IsDeleted Then
                    Hlavicka.Predpis = newFSP
                End If
            End If
        Next
        ' The second pass adds a payment item with the same key and amount for each prescription.
        ' For example, {card: 12.50} yields one prescription and one payment of 12.50.
        For Each vsetkyPlatidla_In As KeyValuePair(Of PlatidloDruhUcet, Decimal) In VsetkyPlatidla.OrderBy(Function(x) x.Key.Druh)
            If vsetkyPlatidla_In.Value <> 0 Then Hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, VsetkyPlatidla, eSaldoPolTyp.Úhrada, vsetkyPlatidla_In.Key, vsetkyPlatidla_In.Value, False))
        Next
        ' When no cash key exists, a zero-amount cash payment is added against the JU cash journal
        ' (AppJU licence) or the cash register's account, but only if one is found.
        ' PovolNulovePolozky was set above.
        If VsetkyPlatidla.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Count = 0 Then
            If ADE.Licencie.AppJU Then
                Dim jupokl As tAgendaPenaznyDennik = VratPokladnuJU(Hlavicka.Uow, False)
                If jupokl IsNot Nothing Then
                    Hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, VsetkyPlatidla, eSaldoPolTyp.Úhrada, New PlatidloDruhUcet With {.Druh = eDruhPlatidla.Hotovost, .PohybClenenie = Nothing}, 0D, False))
                End If
            Else
                Dim pokl As tPokladna = VratPokladnu(Hlavicka.Uow, False)
                If pokl IsNot Nothing Then
                    Hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, VsetkyPlatidla, eSaldoPolTyp.Úhrada, New PlatidloDruhUcet With {.Druh = eDruhPlatidla.Hotovost, .Ucet = pokl.Ucet}, 0D, False))
                End If
            End If
        End If
        ' Runs after all items are added, so the saldo, its variable symbol and every item carry
        ' the same document number.
        Hlavicka.Saldo.CisloDokladu = Hlavicka.CisloFa
        Hlavicka.Saldo.VarSymbol = Hlavicka.CisloFa.ToString

        For Each spolozka As tSaldoPol In Hlavicka.Saldo.Polozky
            spolozka.CisloDokladu = Hlavicka.CisloFa
        Next

        FakturaSaldoPridatPlatidla(Hlavicka, LinkPreSaldo, VsetkyPlatidla)

    End Sub

    Private Sub FakturaSaldoZmenitJU(ByVal hlavicka As tDokladVE)

        Dim VsetkyPlatidla As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim ss As tSaldo
        Dim Desiatka As tParagon
        Dim penDennik As tPenaznyDennik = Nothing
        Dim spd As tSaldoPol = Nothing
        Dim zistovacie_hlaska As String = String.Empty
        ' Exits unless the document is JeDesiatka, has a tParagon and already has a saldo; amounts
        ' come from the document itself.
        If Not hlavicka.JeDesiatka Then Exit Sub

        Desiatka = hlavicka.Paragony.OfType(Of tParagon)().FirstOrDefault()
        If Desiatka Is Nothing Then Exit Sub

        If hlavicka.Saldo Is Nothing Then Exit Sub

        VsetkyPlatidla = VratZoznamPlatidiel(hlavicka, False)
        If VsetkyPlatidla.Count = 0 Then Exit Sub
        hlavicka.Saldo.PovolNulovePolozky = True

        '################################
        Dim spolozky_mimo_pd As New List(Of tSaldoPol)
        Dim filterUhrady As Func(Of KeyValuePair(Of PlatidloDruhUcet, Decimal), Boolean)

        ' Items linked to a cash-journal entry are kept; if several exist, the last one found
        ' becomes spd. The others are collected and deleted after the loop, not during
        ' enumeration, with ZauctUhr cleared first.
        For Each polozka As tSaldoPol In hlavicka.Saldo.Polozky
            If Not polozka.OidPenaznyDennikPol.Equals(Guid.Empty) Then
                spd = polozka
                penDennik = hlavicka.Uow.FindObjectByOid(Of tPenaznyDennik)(polozka.OidPenaznyDennikPol, False)
            Else
                spolozky_mimo_pd.Add(polozka)
            End If
        Next
        For Each actSaldoPol As tSaldoPol In spolozky_mimo_pd
            actSaldoPol.ZauctUhr = False
            actSaldoPol.Delete()
        Next
        '################################
        If penDennik IsNot Nothing AndAlso spd IsNot Nothing Then

            ' Builds one text line per payment kind, including the journal movement type when
            ' PohybClenenie is set.
            For Each vsetkyPlatidla_In As KeyValuePair(Of PlatidloDruhUcet, Decimal) In VsetkyPlatidla.OrderBy(Function(x) x.Key.Druh)
                If vsetkyPlatidla_In.Key.PohybClenenie Is Nothing Then
                    zistovacie_hlaska = zistovacie_hlaska & $"{vsetkyPlatidla_In.Key.Druh} = {vsetkyPlatidla_In.Value.ToCurrency}{vbCrLf}"
                Else
                    zistovacie_hlaska = zistovacie_hlaska & $"{vsetkyPlatidla_In.Key.Druh} (pohyb PD: {vsetkyPlatidla_In.Key.PohybClenenie.DruhPohybu}) = {vsetkyPlatidla_In.Value.ToCurrency}{vbCrLf}"
                End If
            Next

            ' The note is prefixed with the document total and stored in the journal document as
            ' RTF.
            If Not zistovacie_hlaska.IsEmpty Then
                zistovacie_hlaska = $"OASIS doklad celkom: {hlavicka.Celkom.ToCurrency}{vbCrLf}Rozpis platidiel:{vbCrLf}{zistovacie_hlaska}"
                penDennik.DennikDoklad.Poznamka = Retazce.Text2Rtf(zistovacie_hlaska)
            End If

            ' Cash amounts are summed into the kept item and the journal receipt. For example,
            ' cash keys of 20 and 5 give 25.
            spd.Uhrada = VsetkyPlatidla.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Sum(Function(x) x.Value)
            penDennik.PovolNulovePolozky = True
            penDennik.Prijem = spd.Uhrada

            ' With a journal item present, cash is left out of the new payment items because that
            ' item already covers it; otherwise every kind is added.
            filterUhrady = Function(x) x.Key.Druh <> eDruhPlatidla.Hotovost
        Else
            filterUhrady = Function(x) True
        End If

        '################################
        For Each vsetkyPlatidla_In As KeyValuePair(Of PlatidloDruhUcet, Decimal) In VsetkyPlatidla.OrderBy(Function(x) x.Key.Druh)
            If vsetkyPlatidla_In.Value <> 0 Then hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(hlavicka, hlavicka.Saldo, VsetkyPlatidla, eSaldoPolTyp.Predpis, vsetkyPlatidla_In.Key, vsetkyPlatidla_In.Value, False))
        Next
        '################################
        For Each vsetkyPlatidla_In As KeyValuePair(Of PlatidloDruhUcet, Decimal) In VsetkyPlatidla.Where(filterUhrady).OrderBy(Function(x) x.Key.Druh)
            If vsetkyPlatidla_In.Value <> 0 Then hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(hlavicka, hlavicka.Saldo, VsetkyPlatidla, eSaldoPolTyp.Úhrada, vsetkyPlatidla_In.Key, vsetkyPlatidla_In.Value, False))
        Next
        '################################
        For Each ss In DataSpolfunEcoSun.VratNorritecPlatidiel(Desiatka)
            ss.Delete()
        Next
        '################################
        FakturaSaldoPridatPlatidla(hlavicka, Desiatka, VsetkyPlatidla)

    End Sub


End Class
