' Builds the text blocks that the receipt printout appends below the sale: loyalty-card status for
' the shop's configured discount scheme, the receipt's free-form note, its identifier,
' flight-ticket details and the card terminal's customer slips. Each method takes the receipt and
' appends to the caller's ByRef Poznamka string, so the caller decides the order in which blocks
' appear by the order of calls. Label/value lines go through FormatTextCore with the width from
' PocetZnakovNaRiadok(); multi-line text is cut at that width. The loyalty method also writes to
' Paragon.ZakaznickaKartaUstrizok instead of, or beside, Poznamka for the Pelmevex and
' KumulovanaKvantum schemes.
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Kody
Imports System.Data.Common
Imports ObneDor.EcoSun.Dbf.Import
Imports System.Web
Imports System.Net.Http
Imports System.Net.Mail
Imports System.Web.Services
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports DevExpress.XtraRichEdit.Utils
Imports System.Runtime.Remoting.Messaging
Imports ObneDor.EcoSun.GlobalEcoSun
Imports ObneDor.Fw.Base

Partial Public Class FiscalEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Appends loyalty-card lines to Poznamka according to the shop's discount scheme. Pelmevex
    ''' writes into Paragon.ZakaznickaKartaUstrizok.Poznamka instead and leaves Poznamka untouched.
    ''' </summary>
    Public Sub ZakaznickaKartaDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)
        ' Shared scratch totals reused by several scheme branches below; each branch assigns them
        ' before reading.
        Dim ObratDvaRoky As Decimal
        Dim NarokBody As Decimal
        Dim NarokZlava As Decimal
        ' The null-conditional makes a receipt without a card, or a card without a type, exit
        ' before any later line dereferences Typ.
        If Paragon.ZakaznickaKarta?.Typ Is Nothing Then Exit Sub
        If Paragon.ZakaznickaKarta.Typ.VypnutTlac Then Exit Sub
        ' A return receipt prints card lines only under the Pelmevex scheme; every other scheme
        ' adds nothing for a return.
        If Paragon.ParagonVratenieOriginal IsNot Nothing Then
            If ADE.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp = tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex Then
                Dim NarokKredit As Decimal
                Dim ZvysokKredit As Decimal
                ' Copied to a local so the XPQuery predicate compares against a plain value
                ' instead of walking through the Paragon object.
                Dim OriginalOid = Paragon.ParagonVratenieOriginal.Oid
                ' Card movements recorded for the original receipt, whose amounts are subtracted
                ' below to get what remains after the return.
                Dim PohybyKarty = New DevExpress.Xpo.XPQuery(Of tZakaznickaKartaPohyb)(Paragon.Uow).Where(Function(poh) poh.ParagonOid = OriginalOid).ToList
                ' Assigned with "=" rather than appended, so any earlier text in the slip note is
                ' replaced.
                Paragon.ZakaznickaKartaUstrizok.Poznamka = $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                If Not Paragon.ZakaznickaKarta.PelmevexUvodUzBol Then    'ak nie je uvodna zlava
                    Dim Obrat = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni)
                    ' Remaining initial points are the card turnover minus the turnover booked by
                    ' the returned receipt, e.g. 500 - 120 = 380, printed with one decimal.
                    ZvysokKredit = Obrat - PohybyKarty.Sum(Function(poh) (poh.Obrat))
                    Paragon.ZakaznickaKartaUstrizok.Poznamka &= $"{FormatTextCore("  úvodné body", ZvysokKredit.ToStringInvariant(1, 1), PocetZnakovNaRiadok())}{vbCrLf}"
                Else
                    NarokKredit = Paragon.ZakaznickaKarta.VratZakaznickaKartaNarok(Paragon.Oid)
                    ' Remaining credit is the card entitlement minus the Suma of the original
                    ' receipt's movements.
                    ZvysokKredit = NarokKredit - PohybyKarty.Sum(Function(poh) (poh.Suma))
                    Paragon.ZakaznickaKartaUstrizok.Poznamka &= $"{FormatTextCore("  kredit", ZvysokKredit.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                End If
            End If
        Else
            Select Case ADE.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ' Prints the fixed percentage from the card type; no turnover is consulted for
                    ' this scheme.
                    Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{Paragon.ZakaznickaKarta.Typ.Percento.ToStringInvariant(2, 2)}%", PocetZnakovNaRiadok())}{vbCrLf}"
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ' Turnover over ObratovaZlavaPocetDni days plus the current receipt total,
                    ' e.g. 1200.00 + 35.50 = 1235.50, is then used to look up the turnover-based
                    ' percentage.
                    ObratDvaRoky = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni) + Paragon.Celkom
                    Poznamka &= $"{FormatTextCore("  obrat", ObratDvaRoky.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                    NarokZlava = Paragon.ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(Paragon.ZakaznickaKarta.Typ.ObratovaZlava, ObratDvaRoky)
                    Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{NarokZlava.ToStringInvariant(2, 2)}%", PocetZnakovNaRiadok())}{vbCrLf}"
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ObratDvaRoky = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni)
                    ' The coefficient from VratZakaznickaKartaKoeficient, computed from the
                    ' entitlement and the amount already applied on this receipt, is taken off the
                    ' stored turnover before the current purchase is added.
                    ObratDvaRoky = ObratDvaRoky - tZakaznickaKarta.VratZakaznickaKartaKoeficient(ObratDvaRoky, Paragon.ZakaznickaKartaNarok, Paragon.ZakaznickaKartaUplatnene)
                    ' The applied amount is added back together with the receipt total, so the
                    ' turnover counts the purchase before the card discount was taken.
                    ObratDvaRoky = ObratDvaRoky + Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene
                    Poznamka &= $"{FormatTextCore("  obrat", ObratDvaRoky.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                    NarokZlava = Paragon.ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(Paragon.ZakaznickaKarta.Typ.ObratovaZlava, ObratDvaRoky)
                    ' A zero percentage prints no entitlement line at all, only the card number
                    ' and turnover.
                    If NarokZlava <> 0 Then
                        ' The entitlement shown is the turnover minus the result of
                        ' VypocitajZlavuNaCene at that percentage, with 2 passed as its final
                        ' argument.
                        NarokBody = ObratDvaRoky - PrepoctyOasis.VypocitajZlavuNaCene(ObratDvaRoky, NarokZlava, 2)
                        Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{NarokBody.ToStringInvariant(2, 2)}", PocetZnakovNaRiadok())}{vbCrLf}"
                    End If
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ' Turnover is read with 0 rather than ObratovaZlavaPocetDni, then raised by
                    ' the receipt total and the amount applied on it.
                    ObratDvaRoky = (Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(0)) + Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene
                    Poznamka &= $"{FormatTextCore("  obrat", ObratDvaRoky.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                    ' Entitlement from stored movements, plus what this receipt's items
                    ' accumulate, minus what this receipt spends.
                    NarokBody = (Paragon.ZakaznickaKarta.VratZakaznickaKartaNarok(Paragon.Oid)) + Paragon.ZakaznickaKartaKumulovanePolozky - Paragon.ZakaznickaKartaUplatnene
                    Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{NarokBody.ToStringInvariant(2, 2)}", PocetZnakovNaRiadok())}{vbCrLf}"

                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ' Points grow by whole units of the receipt total, e.g. 49.99 adds 49; the
                    ' value is printed with "N0" in the current culture, unlike the invariant
                    ' formatting used elsewhere.
                    NarokBody = (Paragon.ZakaznickaKarta.VratZakaznickaKartaNarok(Paragon.Oid)) + Math.Floor(Paragon.Celkom) - Paragon.ZakaznickaKartaUplatnene
                    Poznamka &= $"{FormatTextCore("  body", NarokBody.ToString("N0"), PocetZnakovNaRiadok())}{vbCrLf}"
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ObratDvaRoky = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(0) + Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene
                    Poznamka &= $"{FormatTextCore("  obrat", ObratDvaRoky.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                    NarokZlava = (Paragon.ZakaznickaKarta.VratZakaznickaKartaNarokLimit(Paragon.Oid)) - Paragon.ZakaznickaKartaUplatnene
                    ' Clamped at zero, so applying more than the limit (limit 20, applied 25)
                    ' prints 0 rather than -5.
                    NarokZlava = If(NarokZlava > 0, NarokZlava, 0)
                    Poznamka &= $"{FormatTextCore("  zostatok zľavy", $"{NarokZlava.ToStringInvariant(2, 2)}", PocetZnakovNaRiadok())}{vbCrLf}"
                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
                    Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    ObratDvaRoky = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni)
                    ObratDvaRoky = ObratDvaRoky + Paragon.Celkom + Paragon.ZakaznickaKartaUplatnene
                    ' The slip keeps this turnover so it can be reused outside the text note.
                    Paragon.ZakaznickaKartaUstrizok.Obrat = ObratDvaRoky
                    Poznamka &= $"{FormatTextCore("  obrat celkom", ObratDvaRoky.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"

                    NarokBody = Paragon.ZakaznickaKarta.VratZakaznickaKartaNarok(Paragon.Oid)
                    ' The percentage from the current turnover decides whether this receipt adds a
                    ' bonus on top of the stored entitlement.
                    NarokZlava = Paragon.ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(Paragon.ZakaznickaKarta.Typ.ObratovaZlava, ObratDvaRoky)
                    If NarokZlava <> 0 Then
                        NarokBody = NarokBody + Paragon.VratZlavaIndividualnaAleboKreditVypocetBlocek(NarokZlava, True)
                    End If
                    ' The amount applied on this receipt is taken off after the bonus is added, so
                    ' spending and earning on the same purchase net out.
                    NarokBody = NarokBody - Paragon.ZakaznickaKartaUplatnene

                    ' The unrounded bonus is stored and printed before the rounding below; the
                    ' slip therefore holds both Kumulovane and the rounded Narok.
                    Paragon.ZakaznickaKartaUstrizok.Kumulovane = NarokBody
                    Poznamka &= $"{FormatTextCore("  kumulovaný bonus", $"{NarokBody.ToStringInvariant(2, 2)}", PocetZnakovNaRiadok())}{vbCrLf}"

                    ' Matematicke.FloorX with the card type's Kvantum turns the accumulated bonus
                    ' into the claimable entitlement that is printed and stored next.
                    NarokBody = Matematicke.FloorX(NarokBody, Paragon.ZakaznickaKarta.Typ.Kvantum)

                    Paragon.ZakaznickaKartaUstrizok.Narok = NarokBody
                    Paragon.ZakaznickaKartaUstrizok.Uplatnene = Paragon.ZakaznickaKartaUplatnene
                    Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{NarokBody.ToStringInvariant(2, 2)}", PocetZnakovNaRiadok())}{vbCrLf}"

                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex
                    ' Like the return branch, the sale branch replaces the slip note and leaves
                    ' Poznamka unchanged.
                    Paragon.ZakaznickaKartaUstrizok.Poznamka = $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                    If Not Paragon.ZakaznickaKarta.PelmevexUvodUzBol Then    'ak nie je uvodna zlava
                        ' Before the introductory discount has been used, the slip shows turnover
                        ' including this receipt as points, with one decimal.
                        ObratDvaRoky = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni) + Paragon.Celkom
                        Paragon.ZakaznickaKartaUstrizok.Poznamka &= $"{FormatTextCore("  úvodné body", ObratDvaRoky.ToStringInvariant(1, 1), PocetZnakovNaRiadok())}{vbCrLf}"
                    Else
                        ' Credit is the stored entitlement plus the margin credit of this receipt,
                        ' minus what is applied on it.
                        NarokBody = ((Paragon.ZakaznickaKarta.VratZakaznickaKartaNarok(Paragon.Oid)) + Paragon.VratPelmevexMarzaKredit(False)) - Paragon.ZakaznickaKartaUplatnene
                        ' Besides printing 0 credit, this clears PelmevexTerazJeUvodnaZlava on the
                        ' card, so a second call prints the computed credit instead.
                        If Paragon.ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex = 1000 AndAlso Paragon.ZakaznickaKarta.PelmevexTerazJeUvodnaZlava Then
                            NarokBody = 0
                            Paragon.ZakaznickaKarta.PelmevexTerazJeUvodnaZlava = False
                        End If
                        Paragon.ZakaznickaKartaUstrizok.Poznamka &= $"{FormatTextCore("  kredit", NarokBody.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                    End If


                Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.PodlaTypuKarty
                    ' Only the Okamzita and OkamzitaObratova card types print anything; any other
                    ' type adds no lines, not even the card number.
                    If Paragon.ZakaznickaKarta.Typ IsNot Nothing Then
                        If Paragon.ZakaznickaKarta.Typ.TypZlavy = tZakaznickaKartaTyp.eTypZlavy.Okamzita Then
                            Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                            Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{Paragon.ZakaznickaKarta.Typ.Percento.ToStringInvariant(2, 2)}%", PocetZnakovNaRiadok())}{vbCrLf}"
                        ElseIf Paragon.ZakaznickaKarta.Typ.TypZlavy = tZakaznickaKartaTyp.eTypZlavy.OkamzitaObratova Then
                            Poznamka &= $"{FormatTextCore("Zákaznícka karta", Paragon.ZakaznickaKarta.Cislo, PocetZnakovNaRiadok())}{vbCrLf}"
                            ObratDvaRoky = Paragon.ZakaznickaKarta.VratZakaznickaKartaObrat(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni) + Paragon.Celkom
                            Poznamka &= $"{FormatTextCore("  obrat", ObratDvaRoky.ToStringInvariant(2, 2), PocetZnakovNaRiadok())}{vbCrLf}"
                            NarokZlava = Paragon.ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(Paragon.ZakaznickaKarta.Typ.ObratovaZlava, ObratDvaRoky)
                            Poznamka &= $"{FormatTextCore("  nárok na zľavu", $"{NarokZlava.ToStringInvariant(2, 2)}%", PocetZnakovNaRiadok())}{vbCrLf}"
                        End If
                    End If
            End Select
        End If
    End Sub

    Public Sub PoznamkaDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)
        If Paragon.Poznamka.IsEmpty Then Exit Sub
        ' Splitting on CR and then stripping CR and LF from each piece turns "A\r\nB" into the
        ' lines "A" and "B"; text using LF alone stays a single line with the breaks removed.
        Dim PoznamkaStrings() As String = Paragon.Poznamka.Split(ControlChars.Cr)
        For Each jednaPoznamka In PoznamkaStrings
            jednaPoznamka = jednaPoznamka.Replace(vbCr, "").Replace(vbLf, "")
            ' Overlong lines are truncated to the printer width, not wrapped, so characters beyond
            ' it are dropped; empty pieces still produce blank lines.
            If jednaPoznamka.Length > PocetZnakovNaRiadok() Then
                Poznamka &= $"{jednaPoznamka.Substring(0, PocetZnakovNaRiadok())}{vbCrLf}"
            Else
                Poznamka &= $"{jednaPoznamka}{vbCrLf}"
            End If
        Next
    End Sub

    Public Sub IdentifikatorDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)
        ' An empty identifier prints nothing, not even the label.
        If Paragon.Identifikator.IsEmpty Then Exit Sub
        Poznamka &= $"{FormatTextCore("Identifikátor", Paragon.Identifikator, PocetZnakovNaRiadok())}{vbCrLf}"
    End Sub

    Public Sub LetenkaDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)
        ' All three ticket lines are printed together only when the ticket reports OK; otherwise
        ' none are.
        If Paragon.Letenka.OK Then
            Poznamka &= $"{FormatTextCore("Letenka:", Paragon.Letenka.Meno, PocetZnakovNaRiadok())}{vbCrLf}"
            Poznamka &= $"{FormatTextCore("Číslo letu:", Paragon.Letenka.CisloLetu, PocetZnakovNaRiadok())}{vbCrLf}"
            Poznamka &= $"{FormatTextCore("Cieľové letisko:", Paragon.Letenka.Ciel, PocetZnakovNaRiadok())}{vbCrLf}"
        End If
    End Sub

    Public Sub TerminalDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)
        Dim PoznamkaStrings() As String
        ' Terminal slips are copied onto the receipt only when the computer's shop setting
        ' TerminalAxaTlacZakaznik enables it.
        If Not ADE.Nastavenia.PocitacShop.TerminalAxaTlacZakaznik Then Exit Sub
        If Paragon.TerminalTlacZakaznik.Count = 0 Then Exit Sub
        For Each ajednaPoznamka In Paragon.TerminalTlacZakaznik
            ' Empty slips are skipped before the separator is written, so they leave no dashed
            ' line behind.
            If ajednaPoznamka.IsEmpty Then Continue For
            ' Each slip starts with a dashed line whose length comes from
            ' PocetZnakovNaRiadokUzavierky, while the slip text itself is cut to
            ' PocetZnakovNaRiadok().
            Poznamka &= $"{Replicate("-", PocetZnakovNaRiadokUzavierky)}{vbCrLf}"
            PoznamkaStrings = ajednaPoznamka.Split(ControlChars.Cr)
            For Each jednaPoznamka In PoznamkaStrings
                ' Same CR split, stripping and truncation as PoznamkaDoPoznamky, applied to each
                ' terminal slip separately.
                jednaPoznamka = jednaPoznamka.Replace(vbCr, "").Replace(vbLf, "")
                If jednaPoznamka.Length > PocetZnakovNaRiadok() Then
                    Poznamka &= $"{jednaPoznamka.Substring(0, PocetZnakovNaRiadok())}{vbCrLf}"
                Else
                    Poznamka &= $"{jednaPoznamka}{vbCrLf}"
                End If
            Next
        Next
    End Sub
End Class
