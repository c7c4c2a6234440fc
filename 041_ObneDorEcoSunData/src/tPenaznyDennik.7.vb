' Splits a cash journal entry into allocation rows from the grouped items of a given invoice
' document, scaled by a ratio. Base and VAT are each divided into a deductible part and remainder
' parts for proportional cuts and a coefficient, and the remainder parts go to categories taken
' from the application settings. Remainder rows are looked up by their note text through
' NajdiPolozkuAleboDajNovu, so several item groups add into one shared row. After the loop, the
' last base row and the last VAT row absorb any gap to the entry's Zaklad and Dph totals.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tPenaznyDennik
    Inherits XpoEcoSunRocna

#Region "Rozuctovanie"

    ''' <summary>
    ''' (ak Koeficient = True) uskutocnuju sa opravky na Kratenie, ak je POZADOVANY NEJAKY KOEFICIENT, uskutocnuju sa opravky na Koeficientom
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UrobRozuctovanieKratenieKoeficient2(ByVal DokladFS As tDoklad, ByVal pomer As Decimal)

        ' Settings are read once per call. The category for a remainder row is set only when its
        ' setting is not Nothing.
        Dim roznizKratenieZakladu = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybZaklad
        Dim roznizKratenieBezZakladu = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KratenieBezZakladuPohyb
        Dim roznizKratenieDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybDPH

        Dim roznizKoeficientDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPohybDPH
        ' Used as a multiplier on deductible VAT. A value of zero turns off every coefficient
        ' branch below.
        Dim roznizKoeficientPriebezny = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPriebezny

        ' Holds the last VAT row touched in the loop, which then receives the VAT rounding
        ' difference.
        Dim polozkaDPH As tPenaznyDennikRozuctovanie = Nothing

        'ZAKLAD
        'Krateny, s koeficientom
        Dim gp = From d In DokladFS.PolozkyBase.Cast(Of tPol)() Where d.SpoluDPH <> 0
                                  Group d By d.PohybClenenie, d.Koeficient, d.PomernyOdpocet, d.PomernyOdpocetZaklad, d.BezKrateniaZakladu Into Group
                                  Select New With {.PohybClenenie = PohybClenenie, .SpoluBezDPH = Group.Sum(Function(x) x.SpoluBezDPH),
                                                    .SpoluDPH = Group.Sum(Function(x) x.SpoluDPH - x.SpoluBezDPH), .Poznamka = Group.First().Popis,
                                                    .Koef = Koeficient, .PomernyOdpocet = PomernyOdpocet, .PomernyOdpocetZaklad = PomernyOdpocetZaklad,
                                                    .BezKrateniaZakladu = BezKrateniaZakladu}

        'NETREBA, PRERABA SA TO NA +/-, Z POLOZKY FS + KRATENIE IDE DO POL DENNIKU. NIE 1:1 POKLAD ako na FS, STACI ZO + UROVNE
        'ak netreba krátiť - a nie každý to vie!, tak treba dať krátenie na 100% a tým to netreba robiť

        'Krateny
        For Each p In gp

            ' Groups come from items with nonzero SpoluDPH; their SpoluDPH is gross minus net, so
            ' it is the VAT amount. Groups whose scaled base is zero add no rows.
            If p.SpoluBezDPH * pomer = 0 Then Continue For

            'nekratene ide na clenenie kde je
            Dim polozkaZakladBK As tPenaznyDennikRozuctovanie
            ' Without base cutting, the whole scaled base goes to the item's own category and no
            ' base remainder row is made.
            If p.BezKrateniaZakladu Then
                'nekratene, bez krateni ide na clenenie kde je
                polozkaZakladBK = New tPenaznyDennikRozuctovanie(Uow)
                polozkaZakladBK.PenaznyDennik = Me
                polozkaZakladBK.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(p.PohybClenenie)
                polozkaZakladBK.Ciastka = p.SpoluBezDPH * pomer
                polozkaZakladBK.Poznamka = "ZÁKLAD Názov položky: " & p.Poznamka
            Else
                Dim castka As Decimal

                'zaklad
                polozkaZakladBK = New tPenaznyDennikRozuctovanie(Uow)
                polozkaZakladBK.PenaznyDennik = Me
                polozkaZakladBK.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(p.PohybClenenie)

                ' Example: SpoluBezDPH 200, PomernyOdpocetZaklad 30, pomer 0.5 gives
                ' 200*70/100*0.5 = 70 here and 30 in the remainder row.
                If p.PomernyOdpocetZaklad <> 0 Then
                    'zaklad sa kráti len jedným %, pomerom, obsahuje mixká kladné a záporné pripočitanie/odpočítanie %
                    polozkaZakladBK.Ciastka = p.SpoluBezDPH * (100 - p.PomernyOdpocetZaklad) / 100 * pomer
                Else
                    polozkaZakladBK.Ciastka = p.SpoluBezDPH * (100 - p.PomernyOdpocet) / 100 * pomer
                    polozkaZakladBK.Ciastka = Math.Round((p.SpoluBezDPH * (100 - p.PomernyOdpocet) / 100) * pomer - 0.001D, 2, MidpointRounding.AwayFromZero)
                    castka = polozkaZakladBK.Ciastka
                End If

                polozkaZakladBK.Poznamka = "ZÁKLAD Názov položky: " & p.Poznamka

                If p.PomernyOdpocet > 0 Then
                    ' += below accumulates across groups, because the same row is found again by
                    ' its note.
                    polozkaZakladBK = NajdiPolozkuAleboDajNovu("zvyšok po krátení - základ")
                    polozkaZakladBK.PenaznyDennik = Me
                    If roznizKratenieZakladu IsNot Nothing Then polozkaZakladBK.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(roznizKratenieZakladu)
                    If p.PomernyOdpocetZaklad <> 0 Then
                        polozkaZakladBK.Ciastka += p.SpoluBezDPH * p.PomernyOdpocetZaklad / 100 * pomer
                    Else
                        polozkaZakladBK.Ciastka += Math.Round(p.SpoluBezDPH * pomer - castka, 2, MidpointRounding.AwayFromZero)
                    End If
                    polozkaZakladBK.Poznamka = "zvyšok po krátení - základ"

                End If
            End If

            'DPH
            polozkaDPH = NajdiPolozkuAleboDajNovu("DPH")
            polozkaDPH.PenaznyDennik = Me
            polozkaDPH.DPH = True


            Dim pcDennik As tPohybCleneniePenaznyDennik = Nothing
            ' Income picks the category with column 25 and expense the one with column 30. If both
            ' are nonzero, the expense query runs second and wins.
            If Prijem <> 0 And Dph <> 0 Then pcDennik = (From pc In Uow.Query(Of tPohybCleneniePenaznyDennik)() Where pc.StlpecPohybu = 25 Select pc).FirstOrDefault
            If Vydaj <> 0 And Dph <> 0 Then pcDennik = (From pc In Uow.Query(Of tPohybCleneniePenaznyDennik)() Where pc.StlpecPohybu = 30 Select pc).FirstOrDefault
            polozkaDPH.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(pcDennik)

            ' Deductible VAT before scaling. Example: SpoluDPH 21, PomernyOdpocet 40 gives 12.60.
            Dim dphPlne As Decimal = p.SpoluDPH * (100 - p.PomernyOdpocet) / 100
            dphPlne = Math.Round(p.SpoluDPH * (100 - p.PomernyOdpocet) / 100, 2, MidpointRounding.AwayFromZero)
            Dim dphPoKoef As Decimal = dphPlne

            ' Example: 12.60 * 0.8 = 10.08, which is then scaled by pomer and rounded.
            If p.Koef AndAlso roznizKoeficientPriebezny <> 0 Then dphPoKoef *= roznizKoeficientPriebezny

            'nevyplnam polozkaDPH.Poznamka = "dph plne po krateni", lebo pre manazerske ucely nepotrebujem zobrazovat takuto polozku v dennikov, je priliz vela veci; ak by to bolo, tak treba post5upovat cez kvoty denniku
            dphPoKoef = Math.Round(dphPoKoef * pomer, 2, MidpointRounding.AwayFromZero)
            polozkaDPH.Ciastka += dphPoKoef

            Dim dph_z_krateny As Decimal = 0
            ' Remembers what was booked after the coefficient, so the coefficient remainder can
            ' subtract it.
            If p.Koef AndAlso roznizKoeficientPriebezny <> 0 Then dph_z_krateny = dphPoKoef Else dph_z_krateny = 0

            polozkaDPH.Poznamka = "DPH"

            'zvysok krateny
            Dim dphNeerorKrateny As Decimal
            If p.PomernyOdpocet <> 0 Then
                polozkaDPH = NajdiPolozkuAleboDajNovu("zvyšok po krátení - DPH")
                polozkaDPH.PenaznyDennik = Me
                polozkaDPH.DPH = True
                If roznizKratenieDPH IsNot Nothing Then polozkaDPH.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(roznizKratenieDPH)
                ' The cut VAT remainder. In the example, (21 - 12.60) * 1 = 8.40.
                dphNeerorKrateny = Math.Round((p.SpoluDPH - dphPlne) * pomer, 2, MidpointRounding.AwayFromZero)
                polozkaDPH.Ciastka += dphNeerorKrateny
                polozkaDPH.Poznamka = "zvyšok po krátení - DPH"
            Else
                dphNeerorKrateny = 0
            End If

            'koeficient
            If p.Koef AndAlso roznizKoeficientPriebezny <> 0 Then
                polozkaDPH = NajdiPolozkuAleboDajNovu("zvyšok po koeficiente - DPH")
                polozkaDPH.PenaznyDennik = Me
                polozkaDPH.DPH = True
                If roznizKoeficientDPH IsNot Nothing Then polozkaDPH.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(roznizKoeficientDPH)
                ' Full scaled VAT minus the parts already booked. In the example, 21 - 10.08 -
                ' 8.40 = 2.52, so the three VAT rows total 21.00.
                polozkaDPH.Ciastka += Math.Round(p.SpoluDPH * pomer, 2, MidpointRounding.AwayFromZero) - dph_z_krateny - dphNeerorKrateny
                polozkaDPH.Poznamka = "zvyšok po koeficiente - DPH"
            End If

        Next

        ' The last non-VAT row takes the gap between Zaklad and the sum of the base rows. Example:
        ' rows sum to 99.99 and Zaklad is 100.00, so 0.01 is added.
        Dim polozkaPoslBZ = (From x In Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)() Where x.DPH = False).LastOrDefault
        If polozkaPoslBZ IsNot Nothing Then
            polozkaPoslBZ.Ciastka += (Zaklad - (From x In Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)() Where x.DPH = False Select x.Ciastka).Sum)
        End If

        ' Stays Nothing when no group passed the zero check, and then no VAT correction is
        ' applied.
        If polozkaDPH IsNot Nothing Then
            polozkaDPH.Ciastka += (Dph - (From x In Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)() Where x.DPH = True Select x.Ciastka).Sum)
        End If

        Prepocet()

    End Sub

    ''' <summary>
    ''' Returns the first row in Rozuctovanie whose note matches exactly. Otherwise it returns a new
    ''' row in the same unit of work, and the caller sets its journal, category, amount and note.
    ''' </summary>
    Private Function NajdiPolozkuAleboDajNovu(ByVal hladanaPoznamka As String) As tPenaznyDennikRozuctovanie

        Dim polozka = (From x In Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)() Where x.Poznamka = hladanaPoznamka).FirstOrDefault

        If polozka IsNot Nothing Then Return polozka

        Dim polozkaNova As New tPenaznyDennikRozuctovanie(Uow)
        Return polozkaNova

    End Function

#End Region

End Class
