' Ties a customer card to the current receipt (Paragon) and later turns the card's values into
' card movements, with the shop-wide ZlavaZakaznickeKartyTyp setting choosing the rule in both
' steps. ZakaznickaKartaPrirad clears the receipt's card turnover, entitlement and redeemed
' amount, may show a birthday or name-day notice, and then hands off to one mode-specific routine
' that fills those three fields or changes the discount or prices. ZakaznickaKartaGenerovatPohyb
' clears the receipt's movements and writes new ones from those stored fields, so for most modes
' it depends on the assignment having run first.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Sk
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun


#Region " Zakaznicka karta "
    ''' <summary>
    ''' Passing Nothing still resets the three card fields to zero. Every Case guard below then
    ''' fails through the null-conditional checks, so the receipt is left with no card values.
    ''' </summary>
    Private Sub ZakaznickaKartaPrirad(pZakaznickaKarta As tZakaznickaKarta)
        Paragon.ZakaznickaKarta = pZakaznickaKarta
        Paragon.ZakaznickaKartaObrat = 0
        Paragon.ZakaznickaKartaNarok = 0
        Paragon.ZakaznickaKartaUplatnene = 0
        If Paragon.ZakaznickaKarta IsNot Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp <> tNastaveniaShopGlobal.eZakaznickeKartyTyp.Vypnute AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartySviatokOsoby Then
            ' Remembering the card's Oid on the receipt means the notice appears once per card,
            ' not again each time the same card is reassigned.
            If Paragon.ZakaznickaKartaUpozornenieNaSviatokOsobyOidKarty <> Paragon.ZakaznickaKarta.Oid Then
                Paragon.ZakaznickaKartaUpozornenieNaSviatokOsobyOidKarty = Paragon.ZakaznickaKarta.Oid
                Me.ZakaznickaKartaUpozornenieNaSviatokOsoby(Paragon.ZakaznickaKarta)
            End If
        End If

        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita
                If Paragon.ZakaznickaKarta?.Typ IsNot Nothing AndAlso Paragon.ZakaznickaKarta.Typ.Percento <> 0 Then
                    Me.ZakaznickaKartaPriradOkamzita(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina
                ' Reprices every item with the card type's CenovaHladina, but only when that value
                ' evaluates as true.
                If Paragon.ZakaznickaKarta?.Typ IsNot Nothing AndAlso Paragon.ZakaznickaKarta.Typ.CenovaHladina Then
                    Me.PolozkyZmenaCenyVsetky(Paragon.ZakaznickaKarta.Typ.CenovaHladina, True)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                If Paragon.ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    Me.ZakaznickaKartaPriradOkamzitaObratova(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                If Paragon.ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    Me.ZakaznickaKartaPriradKumulovanaObratova(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                ' This mode, like OkamzitaNaSkupinuLimit, needs only a card type and not an
                ' ObratovaZlava table. The called routines decide how turnover is used.
                If Paragon.ZakaznickaKarta?.Typ IsNot Nothing Then
                    Me.ZakaznickaKartaPriradOkamzitaObratovaPlusKumulovanaObratova(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                If Paragon.ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    Me.ZakaznickaKartaPriradKumulovanaBodyDarceky(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
                If Paragon.ZakaznickaKarta?.Typ IsNot Nothing Then
                    Me.ZakaznickaKartaPriradOkamzitaNaSkupinuLimit(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
                If Paragon.ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    Me.ZakaznickaKartaPriradKumulovanaKvantum(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex
                If Paragon.ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    Me.ZakaznickaKartaPriradPelmevex(Paragon.ZakaznickaKarta)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.PodlaTypuKarty
                If Paragon.ZakaznickaKarta?.Typ IsNot Nothing Then
                    ' In this mode the card type chooses between the instant and instant-turnover
                    ' rules. Any other TypZlavy value applies no card discount.
                    Select Case Paragon.ZakaznickaKarta?.Typ?.TypZlavy
                        Case tZakaznickaKartaTyp.eTypZlavy.Okamzita
                            If Paragon.ZakaznickaKarta.Typ.Percento <> 0 Then
                                Me.ZakaznickaKartaPriradOkamzita(Paragon.ZakaznickaKarta)
                            End If
                        Case tZakaznickaKartaTyp.eTypZlavy.OkamzitaObratova
                            If Paragon.ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                                Me.ZakaznickaKartaPriradOkamzitaObratova(Paragon.ZakaznickaKarta)
                            End If
                    End Select
                End If
        End Select
    End Sub
    Private Sub ZakaznickaKartaPriradOkamzita(pKarta As tZakaznickaKarta)
        ' The card percentage can only raise the individual discount, never lower it. With 10 %
        ' already set, a 5 % card leaves 10, and a 15 % card sets 15.
        If pKarta.Typ.Percento > Paragon.ZlavaIndividualnaPerc Then
            Paragon.ZlavaIndividualnaPerc = pKarta.Typ.Percento
        End If
    End Sub
    Private Sub ZakaznickaKartaPriradOkamzitaObratova(pKarta As tZakaznickaKarta)
        ' The card's turnover for ObratovaZlavaPocetDni is looked up in the type's ObratovaZlava
        ' table to get a percentage.
        Dim aObratovaZlavaObrat = pKarta.VratZakaznickaKartaObrat(pKarta.ObratovaZlavaPocetDni)
        Dim aObratovaZlavaPercento = pKarta.VratZakaznickaKartaObratovaZlavaPercento(pKarta.Typ.ObratovaZlava, aObratovaZlavaObrat)

        ' Turnover is stored only when the turnover percentage wins. Otherwise
        ' ZakaznickaKartaObrat keeps the zero from the reset in ZakaznickaKartaPrirad.
        If aObratovaZlavaPercento > Paragon.ZlavaIndividualnaPerc Then
            Paragon.ZakaznickaKartaObrat = aObratovaZlavaObrat
            Paragon.ZlavaIndividualnaPerc = aObratovaZlavaPercento
        End If
    End Sub
    Private Sub ZakaznickaKartaPriradKumulovanaObratova(pKarta As tZakaznickaKarta)
        Paragon.ZakaznickaKartaObrat = pKarta.VratZakaznickaKartaObrat(pKarta.ObratovaZlavaPocetDni)
        Dim aObratovaZlavaPercento = pKarta.VratZakaznickaKartaObratovaZlavaPercento(pKarta.Typ.ObratovaZlava, Paragon.ZakaznickaKartaObrat)

        If aObratovaZlavaPercento <> 0 Then
            ' The entitlement is the turnover minus the value VypocitajZlavuNaCene returns for
            ' that percentage. A zero percentage leaves Narok at zero.
            Paragon.ZakaznickaKartaNarok = Paragon.ZakaznickaKartaObrat - PrepoctyOasis.VypocitajZlavuNaCene(Paragon.ZakaznickaKartaObrat, aObratovaZlavaPercento, 2)
        End If
        ' The redeemed amount is recalculated from the receipt's current items on each assignment,
        ' not carried over.
        Paragon.ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaObratova()
    End Sub
    Private Sub ZakaznickaKartaPriradOkamzitaObratovaPlusKumulovanaObratova(pKarta As tZakaznickaKarta)
        ' Unlike the turnover modes, this one passes 0 instead of the card's
        ' ObratovaZlavaPocetDni. The entitlement is fetched for this receipt's oid.
        Paragon.ZakaznickaKartaObrat = pKarta.VratZakaznickaKartaObrat(0)
        Paragon.ZakaznickaKartaNarok = pKarta.VratZakaznickaKartaNarok(Paragon.oid)
        Paragon.ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaObratova()
    End Sub
    Private Sub ZakaznickaKartaPriradKumulovanaBodyDarceky(pKarta As tZakaznickaKarta)
        Paragon.ZakaznickaKartaObrat = pKarta.VratZakaznickaKartaObrat(pKarta.ObratovaZlavaPocetDni)
        Paragon.ZakaznickaKartaNarok = pKarta.VratZakaznickaKartaNarok(Paragon.oid)
        Paragon.ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaBodyDarceky()
    End Sub
    Private Sub ZakaznickaKartaPriradOkamzitaNaSkupinuLimit(pKarta As tZakaznickaKarta)
        Paragon.ZakaznickaKartaObrat = pKarta.VratZakaznickaKartaObrat(0)
        Paragon.ZakaznickaKartaNarok = pKarta.VratZakaznickaKartaNarokLimit(Paragon.oid)
        ' Nothing counts as redeemed at assignment in this mode. Any later value has to be set
        ' elsewhere before movements are generated.
        Paragon.ZakaznickaKartaUplatnene = 0
    End Sub
    Private Sub ZakaznickaKartaPriradKumulovanaKvantum(pKarta As tZakaznickaKarta)
        Paragon.ZakaznickaKartaObrat = pKarta.VratZakaznickaKartaObrat(pKarta.ObratovaZlavaPocetDni)
        Paragon.ZakaznickaKartaNarok = pKarta.VratZakaznickaKartaNarokKvantum(Paragon.oid)
        Paragon.ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaObratova()
    End Sub
    Private Sub ZakaznickaKartaPriradPelmevex(pKarta As tZakaznickaKarta)
        Paragon.ZakaznickaKartaObrat = pKarta.VratZakaznickaKartaObrat(pKarta.ObratovaZlavaPocetDni)
        Paragon.ZakaznickaKartaNarok = pKarta.VratZakaznickaKartaNarok(Paragon.oid)
        Paragon.ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaObratova()
    End Sub
    Private Sub ZakaznickaKartaUpozornenieNaSviatokOsoby(pZakaznickaKarta As tZakaznickaKarta)
        Dim aKonkretnyKluc As String
        ' Starts as an empty array so that Contains is simply False when the calendar has no entry
        ' for today.
        Dim aMenina() As String = New String(-1) {}
        If pZakaznickaKarta?.Osoba Is Nothing Then
            Exit Sub
        End If
        If pZakaznickaKarta.Osoba.DatumNarodenia.IsNotEmpty() Then
            ' Only day and month are compared, so the year is ignored. A 29 February birth date
            ' matches only in leap years.
            If Now.Day = pZakaznickaKarta.Osoba.DatumNarodenia.Day AndAlso Now.Month = pZakaznickaKarta.Osoba.DatumNarodenia.Month Then
                Info.Oznam("Zákazník má dnes narodeniny!")
            End If
        End If
        If pZakaznickaKarta.Osoba.Meno.IsNotEmpty() Then
            If Fiscal.Kalendarium IsNot Nothing Then
                ' The key is two-digit day followed by two-digit month, so 5 March gives "0503".
                aKonkretnyKluc = Now.ToString("ddMM")
                If Fiscal.Kalendarium.ContainsKey(aKonkretnyKluc) Then
                    aMenina = Fiscal.Kalendarium(aKonkretnyKluc)
                End If
                ' The first name is matched to today's names ignoring case, using invariant
                ' culture. The second message lists every name for the day.
                If aMenina.Contains(pZakaznickaKarta.Osoba.Meno, StringComparer.InvariantCultureIgnoreCase) Then
                    ' Dnes majú meniny Filip, Fila.
                    Info.Oznam("Zákazník má dnes meniny!", $"Dnešní oslávenci: {String.Join(", ", aMenina)}.")
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the card movements for the receipt, using the mode's amounts and the values
    ''' ZakaznickaKartaPrirad left on Paragon. It ends early when no card is assigned or when
    ''' ZakaznickaKartaVratitPohybyPodlaUid returns True.
    ''' </summary>
    Private Sub ZakaznickaKartaGenerovatPohyb()
        Dim aKoeficient As Decimal
        Dim aObratovaZlavaPercento As Decimal
        Dim aKreditPouzitieMnozstvo As Decimal

        If Paragon.ZakaznickaKarta Is Nothing Then
            Exit Sub
        End If
        ' Clearing comes before the UID check, so both paths start from an empty movement list and
        ' regenerating never duplicates movements.
        Paragon.ZakaznickaKartaPohybVymazat()

        If ZakaznickaKartaVratitPohybyPodlaUid() Then
            Exit Sub
        End If

        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita
                ' Worked example: with Celkom 90 and ZlavaIndividualnaCelkom 10, the call writes
                ' 90 and 100.
                Paragon.ZakaznickaKartaPohybZapis(Paragon.Celkom, Paragon.Celkom + Paragon.ZlavaIndividualnaCelkom)
            ' No movement is written for price-level cards.
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina
                ' orienotvane na polozku, nulovat pri vytvoreni pohybu
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                Paragon.ZakaznickaKartaPohybZapis(Paragon.Celkom, Paragon.Celkom)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.PodlaTypuKarty
                Paragon.ZakaznickaKartaPohybZapis(Paragon.Celkom, Paragon.Celkom)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                ' A negative coefficient movement is written only when both entitlement and
                ' redeemed amount are non-zero. The receipt total plus the redeemed amount is then
                ' recorded, so Celkom 80 and Uplatnene 20 give 100 and 100.
                If Paragon.ZakaznickaKartaNarok <> 0 AndAlso Paragon.ZakaznickaKartaUplatnene <> 0 Then
                    aKoeficient = -tZakaznickaKarta.VratZakaznickaKartaKoeficient(Paragon.ZakaznickaKartaObrat, Paragon.ZakaznickaKartaNarok, Paragon.ZakaznickaKartaUplatnene)
                    Paragon.ZakaznickaKartaPohybZapis(aKoeficient, aKoeficient)
                End If
                Paragon.ZakaznickaKartaPohybZapis(Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene, Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                ' The redeemed amount is written negated with 0 as the second value, before the
                ' accrual movement.
                If Paragon.ZakaznickaKartaUplatnene <> 0 Then
                    Paragon.ZakaznickaKartaPohybZapis(-Paragon.ZakaznickaKartaUplatnene, 0)
                End If
                ' In this mode the first value is the receipt's ZakaznickaKartaKumulovanePolozky
                ' rather than its total.
                Paragon.ZakaznickaKartaPohybZapis(Paragon.ZakaznickaKartaKumulovanePolozky, Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                If Paragon.ZakaznickaKartaUplatnene <> 0 Then
                    Paragon.ZakaznickaKartaPohybZapis(-Paragon.ZakaznickaKartaUplatnene, 0)
                End If
                ' The first value is the total rounded down, so 49.90 writes 49 and 49.90. A
                ' negative total such as -3.2 floors to -4.
                Paragon.ZakaznickaKartaPohybZapis(Math.Floor(Paragon.Celkom), Paragon.Celkom)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
                If Paragon.ZakaznickaKartaUplatnene <> 0 Then
                    ' Here the redeemed amount is written with a positive sign, while the other
                    ' modes negate it. The second movement has 0 as its first value.
                    Paragon.ZakaznickaKartaPohybZapis(Paragon.ZakaznickaKartaUplatnene, 0)
                End If
                Paragon.ZakaznickaKartaPohybZapis(0, Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
                If Paragon.ZakaznickaKartaUplatnene <> 0 Then
                    Paragon.ZakaznickaKartaPohybZapis(-Paragon.ZakaznickaKartaUplatnene, 0)
                End If
                ' The percentage is recalculated from the turnover stored at assignment. If it is
                ' zero, aKreditPouzitieMnozstvo keeps its default 0 and the movement's first value
                ' is 0.
                aObratovaZlavaPercento = Paragon.ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(Paragon.ZakaznickaKarta.Typ.ObratovaZlava, Paragon.ZakaznickaKartaObrat)
                If aObratovaZlavaPercento <> 0 Then
                    aKreditPouzitieMnozstvo = Paragon.VratZlavaIndividualnaAleboKreditVypocetBlocek(aObratovaZlavaPercento, True)
                End If
                Paragon.ZakaznickaKartaPohybZapis(aKreditPouzitieMnozstvo, Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene)
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex
                ' When the card's UplatnenieBodovNaAktualnyNakupPelmevex equals 1000 and the
                ' introductory mode is on, only a zero-credit movement against the total is
                ' written.
                If Paragon.ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex = 1000 AndAlso ZakaznickaKartaPelmevexUvodnyRezim Then
                    aKreditPouzitieMnozstvo = 0
                    Paragon.ZakaznickaKartaPohybZapis(aKreditPouzitieMnozstvo, Paragon.Celkom)
                Else

                    ' A zero value outside the introductory mode is set to 1000 on the card before
                    ' the movements are written. The card object is changed as a side effect.
                    If Paragon.ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex = 0 Then
                        If ZakaznickaKartaPelmevexUvodnyRezim = False Then
                            Paragon.ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex = 1000
                        End If
                    End If
                    ' The introductory mode records no redemption, only the total plus the
                    ' redeemed amount with a zero first value. Outside it, any redemption is
                    ' written negated, followed by the credit from VratPelmevexMarzaKredit.
                    If ZakaznickaKartaPelmevexUvodnyRezim Then
                        Paragon.ZakaznickaKartaPohybZapis(0, Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene)
                    Else
                        If Paragon.ZakaznickaKartaUplatnene <> 0 Then
                            Paragon.ZakaznickaKartaPohybZapis(-Paragon.ZakaznickaKartaUplatnene, 0)
                        End If
                        aKreditPouzitieMnozstvo = Paragon.VratPelmevexMarzaKredit(False)
                        Paragon.ZakaznickaKartaPohybZapis(aKreditPouzitieMnozstvo, Paragon.Celkom)
                    End If
                End If
            ' Every other mode, including a switched-off card discount, writes no movement.
            Case Else

        End Select
    End Sub
End Class

End Namespace
