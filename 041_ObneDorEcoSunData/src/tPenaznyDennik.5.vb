' Fills the VAT fields of a cash-book entry from a saldo item, scaled by pomer so that a partial
' payment carries a proportional share. Without a linked document, only the basic-rate base and
' VAT are copied from the saldo, and only for invoice and pro-forma agendas. With a document, its
' VAT lines are grouped by rate and spread into the basic, reduced, second reduced and zero-rate
' slots, then rounded and passed to Prepocet. AplikacnaLogikaVypnuta stays set while these fields
' are assigned and is cleared afterwards.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPenaznyDennik : Inherits XpoEcoSunRocna : Implements iPolSaldo

    ''' <summary>
    ''' pomer multiplies every copied amount; for example, with pomer 0.5 and a saldo Dph of 20,
    ''' DphZakladna becomes 10.
    ''' </summary>
    Private Sub UhradaDPH(pSaldo As tSaldo, pomer As Decimal)
        ' The null-conditional sends a Nothing pSaldo into this branch, where the inner check then
        ' skips it, so no field changes.
        If (pSaldo?.Doklad Is Nothing) Then
            If pSaldo IsNot Nothing AndAlso (pSaldo.Agenda = eSaldoAgenda.FaktúryPrijaté _
                Or pSaldo.Agenda = eSaldoAgenda.FaktúryVystavené _
                Or pSaldo.Agenda = eSaldoAgenda.PredfaktúryPrijaté _
                Or pSaldo.Agenda = eSaldoAgenda.PredfaktúryVystavené) Then

                '´načítanie údajov z faktúry, na úhradu ktorej sa pouziva
                AplikacnaLogikaVypnuta = True
                UplatnenieDPH = eJuUplatnenieDPH.Neuplatnená_v_PD
                ' When the saldo's VAT is zero, the base and VAT keep their earlier values; this
                ' branch neither rounds nor calls Prepocet.
                If pSaldo.Dph <> 0 Then
                    ZakladZakladna = pSaldo.PredpisBezDPH * pomer
                    DphZakladna = pSaldo.Dph * pomer
                End If
                AplikacnaLogikaVypnuta = False

            End If
        Else
            AplikacnaLogikaVypnuta = True
            Dim doklad = pSaldo.Doklad
            ' Several lines with the same rate become one row with summed base, VAT and total, so
            ' the counts below count grouped rate rows, not lines.
            Dim dphpola = doklad.DphPolozkyBase.Cast(Of tDphBase)() _
                .GroupBy(Function(p) p.DphSadzba) _
                .Select(Function(g) New With {.SadzbaDPH = g.Key, .Zaklad = g.Sum(Function(p) p.Zaklad), .DPH = g.Sum(Function(p) p.Dph), .Celkom = g.Sum(Function(p) p.Celkom)}).ToList

            ' When the document belongs to another unit of work, each rate is replaced by the
            ' object with the same Oid in this entry's Uow, so the rates assigned below belong to
            ' this entry's session.
            If Uow IsNot doklad.Uow Then
                For Each i In dphpola
                    If i.SadzbaDPH IsNot Nothing Then
                        i.SadzbaDPH = Uow.FindObjectByOid(Of tDphSadzba)(i.SadzbaDPH.Oid, False)
                    End If
                Next
            End If

            Dim cnt2 = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).Count
            Dim cnt3 = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Základná).Count
            ' The highest and lowest reduced-rate rows are taken here; both are Nothing when the
            ' document has no reduced rate.
            Dim maxZnizena = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).OrderByDescending(Function(d) d.SadzbaDPH.Percento).FirstOrDefault
            Dim minZnizena = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).OrderBy(Function(d) d.SadzbaDPH.Percento).FirstOrDefault

            ' This holds the reduced-rate rows other than the highest one. With reduced rates of
            ' 5, 7 and 10 percent, the 10 percent row fills the first slot, and the 5 and 7
            ' percent rows are summed into the second slot further down.
            Dim ods = dphpola.GroupBy(Function(p) p.SadzbaDPH) _
                .Where(Function(g) g.Key.TypDph = eDphTyp.Znížená AndAlso g.Key IsNot maxZnizena.SadzbaDPH) _
                .Select(Function(g) New With {.SadzbaDPH = g.Key, .Zaklad = g.Sum(Function(p) p.Zaklad), .DPH = g.Sum(Function(p) p.DPH), .Celkom = g.Sum(Function(p) p.Celkom)}).ToList

            ' The document's rounding difference is added to the zero-rate base.
            ZakladNulova = (doklad.ZakladNulova + doklad.Zaokruhlenie) * pomer

            ' With no basic-rate row, the rate slot is left untouched. With one row, it gets that
            ' rate. With several, it is cleared, and DoplnitSadzbuDphAkPrazdna is turned off so
            ' that it stays empty.
            If cnt3 = 0 Then

            ElseIf cnt3 = 1 Then
                DphSadzbaZakladna = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Základná).OrderByDescending(Function(d) d.SadzbaDPH.Percento).Select(Function(d) d.SadzbaDPH).FirstOrDefault

            Else
                DphSadzbaZakladna = Nothing
                DoplnitSadzbuDphAkPrazdna = False
            End If
            ' The basic-rate amounts always come from the document totals, whatever the count.
            ZakladZakladna = doklad.ZakladZakladna * pomer
            DphZakladna = doklad.DphZakladna * pomer

            If cnt2 = 0 Then
                ZakladZnizena = doklad.ZakladZnizena * pomer
                DphZnizena = doklad.DphZnizena * pomer


            ElseIf cnt2 = 1 Then

                DphSadzbaZnizena = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).OrderByDescending(Function(d) d.SadzbaDPH.Percento).Select(Function(d) d.SadzbaDPH).FirstOrDefault
                ZakladZnizena = doklad.ZakladZnizena * pomer
                DphZnizena = doklad.DphZnizena * pomer

            ElseIf cnt2 = 2 Then
                ' With exactly two reduced rates, the higher one fills the first slot and the
                ' lower one the second, each with its own base and VAT instead of the document
                ' total.
                DphSadzbaZnizena = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).OrderByDescending(Function(d) d.SadzbaDPH.Percento).Select(Function(d) d.SadzbaDPH).FirstOrDefault
                ZakladZnizena = maxZnizena.Zaklad * pomer
                DphZnizena = maxZnizena.DPH * pomer

                DphSadzbaZnizena2 = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).OrderBy(Function(d) d.SadzbaDPH.Percento).Select(Function(d) d.SadzbaDPH).FirstOrDefault
                ZakladZnizena2 = minZnizena.Zaklad * pomer
                DphZnizena2 = minZnizena.DPH * pomer
            Else
                DphSadzbaZnizena = dphpola.Where(Function(d) d.SadzbaDPH.TypDph = eDphTyp.Znížená).OrderByDescending(Function(d) d.SadzbaDPH.Percento).Select(Function(d) d.SadzbaDPH).FirstOrDefault
                ZakladZnizena = maxZnizena.Zaklad * pomer
                DphZnizena = maxZnizena.DPH * pomer

                DphSadzbaZnizena2 = Nothing
                DoplnitSadzbuDphAkPrazdna = False


                ZakladZnizena2 = ods.Sum(Function(x) x.Zaklad) * pomer
                DphZnizena2 = ods.Sum(Function(x) x.DPH) * pomer

            End If

            ' Rounding is applied after scaling, so Prepocet works with the rounded values.
            ZakladZakladna = Matematicke.Round2(ZakladZakladna, Konstanty.ZaokruhlenieDokladov)
            ZakladZnizena = Matematicke.Round2(ZakladZnizena, Konstanty.ZaokruhlenieDokladov)
            ZakladZnizena2 = Matematicke.Round2(ZakladZnizena2, Konstanty.ZaokruhlenieDokladov)
            ZakladNulova = Matematicke.Round2(ZakladNulova, Konstanty.ZaokruhlenieDokladov)

            DphZakladna = Matematicke.Round2(DphZakladna, Konstanty.ZaokruhlenieDokladov)
            DphZnizena = Matematicke.Round2(DphZnizena, Konstanty.ZaokruhlenieDokladov)
            DphZnizena2 = Matematicke.Round2(DphZnizena2, Konstanty.ZaokruhlenieDokladov)
            Prepocet()

            ' Only for tDokladFS and tDokladOPF documents is VAT marked as not applied in the cash
            ' book, and the split is handed to UhradaClenenie with the same ratio.
            If TypeOf doklad Is tDokladFS _
                Or TypeOf doklad Is tDokladOPF Then
                UplatnenieDPH = eJuUplatnenieDPH.Neuplatnená_v_PD

                UhradaClenenie(doklad, pomer)
            End If

            AplikacnaLogikaVypnuta = False

        End If
    End Sub
End Class
