' Turns each card's stock movements for a warehouse and unfinished case into a date-ordered list
' of quantity segments for the OdDatumu–DoDatumu period, appended to Zoznam. For each group, the
' matching cards are first recomputed and committed in a separate unit of work, then read through
' the form's own uow. A card starts with an opening segment whose quantity comes from a
' caller-chosen member, moved forward by the same month's earlier movements. Each later movement
' closes the open segment, may add a one-day return row, and opens a new segment with the
' remaining quantity. Zero-quantity rows are removed at the end and the generate button is
' re-enabled.
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class FormVypocetZapozicek
        Inherits bXtraForm

        ''' <summary>
        ''' PoleStavu names the tKartaStavPripad member read as the opening quantity, and
        ''' zoznamSkupin supplies the warehouse and case pairs. Results build up in Zoznam and
        ''' zoznamZakaziek, which are not cleared here first.
        ''' </summary>
        Private Sub VyrobZoznamPredFa(PoleStavu As String, zoznamSkupin As List(Of ZoznamGroup))
            ' PrevData holds the segment currently open for the card being processed, and it is
            ' reset to Nothing for each card.
            Dim PrevData As tKartaStavPripad.tGenerovanieZapozicky = Nothing
            For Each poz In zoznamSkupin
                ' Only Oids are collected, so each card is fetched separately in the recompute
                ' unit of work and again in Me.uow. Cases with Dokoncene set yield no cards.
                Dim xs = New XPQuery(Of tKartaStavPripad)(uow).
                        Where(Function(kar) kar.Karta.Sklad.Oid = poz.SkladQ.Oid And
                            kar.Pripad.Oid = poz.ZakazkaQ.Oid AndAlso CType(poz.ZakazkaQ, tPripad).Dokoncene = False).Select(Function(x) x.Oid).ToList
                If xs IsNot Nothing Then
                    ' Each card is recomputed and committed here before it is read through Me.uow
                    ' below. The unit of work is disposed once all of the group's cards are done.
                    Using uowPrepocet As New UnitOfWorkEcoSun(ADE)
                        Dim kprep As tKartaStavPripad
                        For Each k In xs
                            kprep = uowPrepocet.GetObjectByKey(Of tKartaStavPripad)(k)
                            If kprep IsNot Nothing Then
                                kprep.PrepocetJednejKomplet(Nothing)
                                uowPrepocet.CommitChanges()
                            Else
                                ' A key that no longer resolves is skipped without adding anything
                                ' to Zoznam.
                                Continue For
                            End If
                            Dim KS = Me.uow.GetObjectByKey(Of tKartaStavPripad)(k)
                            ' zoznamZakaziek keeps one entry per case Oid, even when several cards
                            ' share the case.
                            If Not zoznamZakaziek.ContainsKey(KS.Pripad.Oid) Then
                                zoznamZakaziek.Add(KS.Pripad.Oid, KS.Pripad)
                            End If
                            ' With Welsalio, the card computes its own rows and the segment logic
                            ' below is skipped.
                            If ADE.SpolocneAppData.Welsalio Then
                                With KS
                                    ' Reload refreshes KS from the data store, so the Welsalio
                                    ' calculation sees the values committed through uowPrepocet.
                                    Me.uow.Reload(KS)
                                    For Each item In KS.VypocitajZapozickyWelsalio(OdDatumu, DoDatumu, DatumVylukyOD, DatumVylukyDO)
                                        Me.Zoznam.Add(item)
                                    Next
                                End With
                                Continue For
                            End If

                            PrevData = Nothing
                            ' f holds the card's VI and PI movements on this case's delivery-note
                            ' documents within the period, ordered by date. The order matters
                            ' because each movement closes the segment opened by the previous one.
                            Dim f = New XPQuery(Of tPolFS)(Me.uow).Where(Function(lqPohyb) lqPohyb.DokladFS.Zakazka.Oid = poz.ZakazkaQ.Oid And lqPohyb.DokladFS.DL = True And
                                                                             (CType(lqPohyb.DokladFS.Tpoh, Integer) = eTpoh.VI Or
                                                                                 CType(lqPohyb.DokladFS.Tpoh, Integer) = eTpoh.PI) And
                                                                                 lqPohyb.SkladKarta.Oid = KS.Karta.Oid And
                                                                                 lqPohyb.DokladFS.Datum.Date >= OdDatumu And lqPohyb.DokladFS.Datum.Date <= DoDatumu).OrderBy(Function(lqPohyb) lqPohyb.DokladFS.Datum)
                            ' f1 selects the same kind of movements from the first of OdDatumu's
                            ' month up to the day before OdDatumu, to move the opening quantity
                            ' forward to OdDatumu.
                            Dim f1 = New XPQuery(Of tPolFS)(Me.uow).Where(Function(lqPohyb) lqPohyb.DokladFS.Zakazka.Oid = poz.ZakazkaQ.Oid And lqPohyb.DokladFS.DL = True And
                                                                     (CType(lqPohyb.DokladFS.Tpoh, Integer) = eTpoh.VI Or
                                                                         CType(lqPohyb.DokladFS.Tpoh, Integer) = eTpoh.PI) And
                                                                         lqPohyb.SkladKarta.Oid = KS.Karta.Oid And
                                                                         lqPohyb.DokladFS.Datum.Date < OdDatumu And
                                                                         lqPohyb.DokladFS.Datum.Date >= New Date(OdDatumu.Year, OdDatumu.Month, 1)).OrderBy(Function(lqPohyb) lqPohyb.DokladFS.Datum)
                            ' bb collects outgoing and AA incoming quantity for one movement:
                            ' positive Vydaj and negative Prijem count as outgoing, negative Vydaj
                            ' and positive Prijem as incoming. For example, Vydaj 0 and Prijem -2
                            ' give bb 2 and AA 0.
                            Dim bb As Decimal
                            Dim AA As Decimal

                            Dim P = New tKartaStavPripad.tGenerovanieZapozicky(Me.uow) With {.KartaStavPripad = KS, .OdDatum = OdDatumu, .DoDatum = DoDatumu}
                            If uow.AplikaciaDataEcoSun.SpolocneAppData.Welsalio OrElse uow.AplikaciaDataEcoSun.SpolocneAppData.Bratetra Then
                                P.KartaStavPripad.CenaBezDPH = KS.CenaBezDPH
                                P.KartaStavPripad.TagNum1 = KS.TagNum1
                            End If
                            P.PocetDni = DajPocetDniPreZapozicku(P.OdDatum, P.DoDatum)
                            ' GetMemberValue reads the persistent member named by PoleStavu, so
                            ' the caller decides which stock field is the starting quantity.
                            P.Kusy = CDec(KS.GetMemberValue(PoleStavu))
                            P.PocStav = P.Kusy
                            P.PrenosKusy = P.Kusy
                            ' The note records the quantity before the f1 adjustments below.
                            If P.Kusy <> 0 Then P.PoznamkaText = String.Format("{0} Počiatočný stav: {1}{2}", P.OdDatum, P.Kusy, vbCrLf)

                            ' On the first day of a month the f1 range is empty, so the adjustment
                            ' is skipped.
                            If OdDatumu.Day > 1 Then
                                For Each pp As tPolFS In f1
                                    bb = 0
                                    AA = 0
                                    If pp.Vydaj > 0 Then
                                        bb = pp.Vydaj
                                    Else
                                        AA = -pp.Vydaj
                                    End If
                                    If pp.Prijem > 0 Then
                                        AA = AA + pp.Prijem
                                    Else
                                        bb = bb + -pp.Prijem
                                    End If
                                    ' Example: a start of 10 and one earlier movement with Vydaj 3
                                    ' and Prijem 1 give 10 - 3 + 1 = 8 as the opening quantity on
                                    ' OdDatumu.
                                    P.Kusy = (P.Kusy - bb) + AA
                                    P.PocStav = P.Kusy
                                    P.PrenosKusy = P.Kusy
                                Next
                            End If

                            If uow.AplikaciaDataEcoSun.SpolocneAppData.Welsalio OrElse uow.AplikaciaDataEcoSun.SpolocneAppData.Bratetra Then
                                P.KartaStavPripad.CenaBezDPH = KS.CenaBezDPH
                                P.KartaStavPripad.TagNum1 = KS.TagNum1
                            End If

                            ' The opening segment becomes the open segment and is added even at
                            ' zero; zero rows are dropped at the end.
                            PrevData = P
                            Zoznam.Add(P)
                            Dim napln As Decimal = 0
                            For Each pp As tPolFS In f
                                bb = 0
                                AA = 0
                                If pp.Vydaj > 0 Then
                                    bb = pp.Vydaj
                                Else
                                    AA = -pp.Vydaj
                                End If
                                If pp.Prijem > 0 Then
                                    AA = AA + pp.Prijem
                                Else
                                    bb = bb + -pp.Prijem
                                End If

                                ' A movement dated on the open segment's start day changes that
                                ' segment in place instead of starting a new one.
                                If PrevData.OdDatum = pp.DokladFS.Datum.Date Then
                                    If AA > 0 Then
                                        PrevData.Prijem += AA
                                        PrevData.kDatum = pp.DokladFS.Datum.Date
                                        PrevData.Kusy += AA
                                        PrevData.PrenosKusy += AA
                                        PrevData.PoznamkaText &= String.Format(" Požičané: {0} z dátumu {1} dokladom {2}{3}", AA, PrevData.kDatum.ToShortDateString, pp.DokladFS.Cislo, vbCrLf)
                                    End If

                                    ' A return on the start day ends the open segment that same
                                    ' day and adds a one-day row for the returned quantity. Both
                                    ' Kusy and PrenosKusy of the open segment drop because it
                                    ' begins on the return day. PrevData stays the same object, so
                                    ' another movement on that day still matches it.
                                    If bb > 0 Then
                                        Dim cc = New tKartaStavPripad.tGenerovanieZapozicky(Me.uow) With {.KartaStavPripad = KS, .OdDatum = pp.DokladFS.Datum.Date, .Vydaj = bb, .kDatum = pp.DokladFS.Datum.Date}
                                        P = cc
                                        P.DoDatum = P.OdDatum
                                        PrevData.Naplnene = True
                                        P.PocetDni = DajPocetDniPreZapozicku(P.OdDatum, P.DoDatum)
                                        P.Kusy = bb

                                        PrevData.DoDatum = pp.DokladFS.Datum.Date
                                        PrevData.PocetDni = DajPocetDniPreZapozicku(PrevData.OdDatum, PrevData.DoDatum)
                                        P.PoznamkaText = String.Format(" Vrátenie: {0} z dátumu {1} dokladom {2}{3}", bb, P.kDatum.ToShortDateString, pp.DokladFS.Cislo, vbCrLf)
                                        PrevData.Kusy -= bb
                                        PrevData.PrenosKusy -= bb
                                        Zoznam.Add(P)
                                    End If
                                Else
                                    ' A movement on a later date ends the open segment the day
                                    ' before. Example: a segment from the 1st with 10, then a
                                    ' return of 3 on the 5th, gives 1st–4th at 10, a return row
                                    ' for the 5th with 3, and a new segment from the 5th with 7.
                                    PrevData.DoDatum = pp.DokladFS.Datum.Date.AddDays(-1)
                                    PrevData.PocetDni = DajPocetDniPreZapozicku(PrevData.OdDatum, PrevData.DoDatum)
                                    PrevData.Naplnene = True
                                    If bb > 0 Then
                                        P = New tKartaStavPripad.tGenerovanieZapozicky(Me.uow) With {.KartaStavPripad = KS, .OdDatum = pp.DokladFS.Datum.Date, .DoDatum = pp.DokladFS.Datum.Date, .PocetDni = DajPocetDniPreZapozicku(pp.DokladFS.Datum.Date, pp.DokladFS.Datum.Date),
                                                                    .Prijem = 0, .Vydaj = bb, .Naplnene = True, .kDatum = pp.DokladFS.Datum.Date, .Kusy = bb}
                                        P.PoznamkaText = String.Format(" Vrátenie: {0} z dátumu {1} dokladom {2}{3}", bb, P.kDatum.ToShortDateString, pp.DokladFS.Cislo, vbCrLf)
                                        ' Only PrenosKusy drops here; the closed segment keeps its
                                        ' Kusy for the days before the return.
                                        PrevData.PrenosKusy -= bb
                                        P.PrenosKusy = P.Kusy
                                        Zoznam.Add(P)
                                    End If
                                    PrevData.Naplnene = True
                                    ' The new segment starts on the movement date with the carried
                                    ' quantity plus any incoming AA. It is left without Naplnene,
                                    ' so it stays open until the next movement or the period end.
                                    Dim y = New tKartaStavPripad.tGenerovanieZapozicky(Me.uow) With {.KartaStavPripad = KS, .OdDatum = pp.DokladFS.Datum.Date, .Naplnene = False, .Prijem = AA, .Vydaj = 0}
                                    P = y
                                    If AA > 0 Then
                                        P.kDatum = pp.DokladFS.Datum.Date
                                        P.PoznamkaText = String.Format(" Požičané: {0} z dátumu {1} dokladom {2}{3}", AA, P.kDatum.ToShortDateString, pp.DokladFS.Cislo, vbCrLf)
                                    End If
                                    P.Kusy = (PrevData.PrenosKusy + AA)
                                    P.PrenosKusy = P.Kusy
                                    PrevData = P
                                    Zoznam.Add(P)
                                End If
                            Next
                            If PrevData IsNot Nothing Then
                                ' A segment still open after the last movement runs to DoDatumu.
                                If Not PrevData.Naplnene Then
                                    PrevData.DoDatum = DoDatumu
                                    PrevData.PocetDni = DajPocetDniPreZapozicku(PrevData.OdDatum, PrevData.DoDatum)
                                End If
                                ' When the last segment was closed by a return on its start day
                                ' before DoDatumu, the remaining quantity gets a trailing segment
                                ' up to DoDatumu. Example: a segment begins on the 10th with 5,
                                ' and a return of 2 on the 10th closes it there; a segment from
                                ' the 11th to DoDatumu with 3 is added.
                                If PrevData.PrenosKusy > 0 And PrevData.DoDatum < DoDatumu Then
                                    Dim d = New tKartaStavPripad.tGenerovanieZapozicky(Me.uow) With {.KartaStavPripad = PrevData.KartaStavPripad, .Kusy = PrevData.PrenosKusy, .OdDatum = PrevData.DoDatum.AddDays(1), .DoDatum = DoDatumu, .Naplnene = False}
                                    P = d
                                    P.PocetDni = DajPocetDniPreZapozicku(P.OdDatum, P.DoDatum)
                                    Zoznam.Add(P)
                                End If
                                PrevData = Nothing
                            End If
                        Next k
                    End Using
                End If
            Next
            ' Every zero-quantity row in Zoznam is removed, including rows from other groups and
            ' any rows added before this call.
            Dim vymazat = Zoznam.Where(Function(x) x.Kusy = 0).ToList

            For Each k In vymazat
                Zoznam.Remove(k)
            Next
            ' Generation is enabled once the whole list has been built.
            BSimpleButtonGenerovat.Enabled = True

        End Sub

    End Class

End Namespace
