' Evaluates the benefits of the customer card attached to a shop receipt, and posts the invoice
' balance for the edited document. Each card scheme has its own evaluator, and they share
' ZakaznickaKartaUplatnene on the receipt as a latch: each returns at once when it is nonzero, and
' each sets it when a benefit is applied, except the Pelmevex intro and birthday paths. Benefits
' are applied as per-item discount percentages or as added discount lines with fixed labels. The
' two Vrat functions read these lines back by the same labels, so the labels must stay in step.
Option Strict On
Option Explicit On

Imports System.Threading.CancellationToken
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.SelneRix.Win.Pu.EditVE
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.NmvsApiClient
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Win.Pu.EditDokladPolForm
Imports System.Runtime.InteropServices

Namespace EcoSun.Win.Fenrevel

   Partial Public Class EditShopPredaj
      Inherits bXtraFormSelneRix


      ''' <summary>
      ''' Card type groups that match an item's stock group set that item's discount percentage. The
      ''' accumulated card credit is then offered as a lump discount, capped by a global percentage
      ''' of the receipt and by the credit itself.
      ''' </summary>
      Private Sub ZakaznickaKartaVyhodnotitOkamzitaObratovaPlusKumulovanaObratova()

         ' A benefit is already recorded on this receipt, so none is offered again.
         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene <> 0 Then Exit Sub

         Dim SumaBezDarceka As Decimal = Me.Paragon.Celkom - Me.Paragon.ZlavaIndividualnaNarok
         If SumaBezDarceka <= 0 Then Exit Sub
         Dim ObratZlava As Decimal

         Dim TypSkupiny As tZakaznickaKartaTypSkupina
         ' First pass: each item that has a stock group gets the percentage of the first card type
         ' group that contains that group. The empty Then branch skips VAT adjustment and storno
         ' lines.
         For Each polBezUprav As tParagonPol In Me.Paragon.Polozky
            If polBezUprav.SkladKarta?.Katalog?.KartaSkupina Is Nothing Then Continue For
            If polBezUprav.TypPolozky = tParagonPol.eTypPolozky.DPH_Uprava _
               Or polBezUprav.TypPolozky = tParagonPol.eTypPolozky.Storno Then
            Else
               ' When several groups match, the order of Skupiny decides which one wins.
               Dim kandida = From sku As tZakaznickaKartaTypSkupina In CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Typ.Skupiny.Cast(Of tZakaznickaKartaTypSkupina)()
                             Where sku.ObsahujeSkupinu(polBezUprav.SkladKarta.Katalog.KartaSkupina)
                             Select sku
               TypSkupiny = kandida.FirstOrDefault
               If TypSkupiny Is Nothing Then Continue For
               ' The percentage stays on the item even if the cashier later declines the lump
               ' discount.
               polBezUprav.ZlavaIndividPercento = TypSkupiny.Percento
            End If
         Next

         Me.ZobrazSumaCelkom()
         ' The sum is recomputed after ZobrazSumaCelkom, so the cap below uses the total with the
         ' new item percentages.
         SumaBezDarceka = Me.Paragon.Celkom - Me.Paragon.ZlavaIndividualnaNarok
         ' Reset before accumulating, so repeated evaluation does not add to an earlier result.
         CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaKumulovanePolozky = 0
         For Each polBezUprav As tParagonPol In Me.Paragon.Polozky
            If polBezUprav.SkladKarta?.Katalog?.KartaSkupina Is Nothing Then Continue For
            If polBezUprav.TypPolozky = tParagonPol.eTypPolozky.DPH_Uprava _
                  Or polBezUprav.TypPolozky = tParagonPol.eTypPolozky.Storno Then
            Else
               ' Items whose catalog entry has NieZlavy are left out, unless the shop computer
               ' setting allows discounts on them.
               If polBezUprav.SkladKarta.Katalog.NieZlavy _
                     AndAlso MyBase.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy = False Then
               Else
                  Dim kandida = From sku As tZakaznickaKartaTypSkupina In CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Typ.Skupiny.Cast(Of tZakaznickaKartaTypSkupina)()
                                Where sku.ObsahujeSkupinu(polBezUprav.SkladKarta.Katalog.KartaSkupina)
                                Select sku
                  TypSkupiny = kandida.FirstOrDefault
                  If TypSkupiny Is Nothing Then Continue For
                  ' Adds the line value after the group discount: the VAT price minus
                  ' VypocitajZlavuNaCene at 2 decimals, times the issued quantity.
                  CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaKumulovanePolozky += (polBezUprav.CenaDph - PrepoctyOasis.VypocitajZlavuNaCene(polBezUprav.CenaDph, TypSkupiny.Percento, 2)) * polBezUprav.Vydaj
               End If
            End If
         Next

         If MyBase.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady > 0 Then
            ' Example: a sum of 80.00 and a maximum of 50 % give 40.00. A maximum of 0 or less
            ' means the whole sum may be covered.
            ObratZlava = Math.Round(SumaBezDarceka * (MyBase.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady / 100), 2, MidpointRounding.AwayFromZero)
         Else
            ObratZlava = SumaBezDarceka
         End If
         ' Example: with 40.00 allowed but only 25.00 credit, 25.00 is offered.
         If ObratZlava > CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok Then ObratZlava = CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok
         If ObratZlava = 0 Then Exit Sub
         ' When a minimum credit is configured, a smaller credit offers nothing, even though a
         ' capped amount was computed.
         If MyBase.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMinimalnyKredit > 0 Then
            If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok < MyBase.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMinimalnyKredit Then Exit Sub
         End If
         If Info.Yn(String.Format("Zákazník {0} má nárok na kumulovanú zľavu {1:C2}, uplatniť ju teraz?", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.OsobaOrganizacia, ObratZlava)) = False Then Exit Sub

         CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene = ObratZlava

         ' The amount is split into discount lines per VAT rate with the label that
         ' VratSumaPolozkyKumulovanaObratova looks for.
         Me.VytvorPolozkyZlavaPodlaSadzbyDPH("Kumulovaná zľava", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene, VratNeskladovuKartuIndividualnaZlava)
         Me.ZobrazSumaCelkom()

      End Sub
      ''' <summary>
      ''' Offers a gift item bought with card points. It is added as a 0.01 line with a matching
      ''' 0.01 discount line, so the gift adds nothing to the total.
      ''' </summary>
      Private Sub ZakaznickaKartaVyhodnotitKumulovanaBodyDarceky()

         Dim darcek As tKarta = Nothing

         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene <> 0 Then Exit Sub
         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok <= 0 Then Exit Sub
         Dim SumaBezDarceka As Decimal = Me.Paragon.Celkom - Me.Paragon.ZlavaIndividualnaNarok
         If SumaBezDarceka <= 0 Then Exit Sub

         ' The query is only counted, to learn whether any catalog item with a positive point
         ' value is affordable with the current credit. The actual choice happens in
         ' VratKartaDarcek.
         Dim DostupneDarceky = From kat As tKatalog In New XPQuery(Of tKatalog)(Me.Uow)
                               Where kat.BodovaHodnota > 0 _
                                  AndAlso kat.BodovaHodnota <= CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok
                               Select kat
         Dim PocetDarcekov As Integer = DostupneDarceky.Count
         If PocetDarcekov = 0 Then Exit Sub

         ' The Tormero flag of the shared app data is passed to the Info.Yn overload together with
         ' the question.
         Dim ZobrazOtazku As Boolean = CType(MyBase.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, Fw.Data.SpolocneAppData).Tormero

         If Info.Yn(ZobrazOtazku, String.Format("Zákazník {0} má nárok na darček v bodovej hodnote {1:N0}, vybrať darček teraz?", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.OsobaOrganizacia, CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok)) Then
            darcek = Me.VratKartaDarcek(CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok)
         Else
            Exit Sub
         End If
         If darcek Is Nothing Then Exit Sub

         ' Here the latch holds the gift's point value, not a money amount.
         CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene = darcek.Katalog.BodovaHodnota

         Dim polDarcek As New tParagonPol(CType(Me.Paragon, XpoSelneRix).Uow)
         polDarcek.Paragon = Me.Paragon
         polDarcek.TypPolozky = tParagonPol.eTypPolozky.Normalna
         polDarcek.Poradie = Me.VratPoradiePolozkaNova(polDarcek)
         polDarcek.SkladKarta = darcek
         polDarcek.CisloPolozky = darcek.Katalog.Cislo
         ' The "Darček - " prefix is how VratSumaPolozkyKumulovanaBodyDarceky finds this line
         ' again.
         polDarcek.NazovPolozky = $"Darček - {darcek.Katalog.Nazov.Trim}"
         polDarcek.DphSadzba = darcek.DajDphSadzba
         polDarcek.Vydaj = 1
         polDarcek.CenaDph = 0.01D
         polDarcek.CenaDphCennik = polDarcek.CenaDph
         ' The net price is derived from the gross one. Example: at 20 % VAT, 0.01 / 1.2 gives
         ' about 0.008333.
         polDarcek.CenaBezDph = 0.01D / (1 + polDarcek.DphSadzba.Percento / 100)
         polDarcek.CenaBezDphCennik = polDarcek.CenaBezDph
         Me.ObrazokPrirad(polDarcek)
         ' The discount line uses the gift's own VAT rate, so the 0.01 is cancelled within the
         ' same rate.
         Me.VytvorPolozkuZlava("Darčeková zľava", 0.01D, Me.VratNeskladovuKartuIndividualnaZlava, darcek.DajDphSadzba)

         Me.ZobrazSumaCelkom()

      End Sub
      ''' <summary>
      ''' Applies group percentages only if their total fits within the card credit. It is all or
      ''' nothing: either every matching item gets its percentage, or none does.
      ''' </summary>
      Private Sub ZakaznickaKartaVyhodnotitOkamzitaNaSkupinuLimit()

         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene <> 0 Then Exit Sub

         If Me.Paragon.Celkom <= 0 Then Exit Sub
         Dim TypSkupiny As tZakaznickaKartaTypSkupina
         Dim SumaCely, SumaTejto As Decimal
         Dim hladaj As New Dictionary(Of tParagonPol, Tuple(Of Decimal, Decimal))

         For Each ParagonPol As tParagonPol In Me.Paragon.Polozky
            If ParagonPol.SkladKarta?.Katalog?.KartaSkupina Is Nothing Then Continue For
            If ParagonPol.TypPolozky = tParagonPol.eTypPolozky.DPH_Uprava _
                  Or ParagonPol.TypPolozky = tParagonPol.eTypPolozky.Storno Then
            Else

               Dim kandida = From sku As tZakaznickaKartaTypSkupina In CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Typ.Skupiny.Cast(Of tZakaznickaKartaTypSkupina)()
                             Where sku.ObsahujeSkupinu(ParagonPol.SkladKarta.Katalog.KartaSkupina)
                             Select sku
               TypSkupiny = kandida.FirstOrDefault
               If TypSkupiny Is Nothing Then Continue For
               If ParagonPol.MaMoznostZlavy Then
                  ' Line value after the group discount, kept at 6 decimals for the comparison
                  ' with the credit. Only items with MaMoznostZlavy are counted.
                  SumaTejto = (ParagonPol.CenaDph - PrepoctyOasis.VypocitajZlavuNaCene(ParagonPol.CenaDph, TypSkupiny.Percento, 6)) * ParagonPol.Vydaj
                  ' Zero-value lines are not collected, so they neither count toward the total nor
                  ' get a percentage.
                  If SumaTejto <> 0 Then hladaj.Add(ParagonPol, New Tuple(Of Decimal, Decimal)(TypSkupiny.Percento, SumaTejto))
               End If
            End If
         Next

         SumaCely = hladaj.Sum(Function(x) x.Value.Item2)
         ' Example: lines worth 30 and 20 total 50. A credit of 40 applies nothing, and a credit
         ' of 60 applies both percentages.
         If SumaCely > CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok Then Exit Sub

         For Each ParagonPol In hladaj
            ParagonPol.Key.ZlavaIndividPercento = ParagonPol.Value.Item1
         Next

         ' The latch records the money value the applied percentages were measured at.
         CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene = SumaCely
         Me.ZobrazSumaCelkom()

      End Sub
      ''' <summary>
      ''' Offers the card credit as a discount limited by the receipt total and passed through
      ''' FloorX with the card type's Kvantum. Unlike the other evaluators, it uses Celkom without
      ''' subtracting ZlavaIndividualnaNarok.
      ''' </summary>
      Private Sub ZakaznickaKartaVyhodnotitKumulovanaKvantum()

         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene <> 0 Then Exit Sub
         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok = 0 Then Exit Sub
         Dim sumaCelkom As Decimal = Me.Paragon.Celkom
         If sumaCelkom <= 0 Then Exit Sub

         ' Example: a total of 37.50 and a credit of 120 give 37.50 before FloorX.
         Dim ObratZlava As Decimal = Math.Min(sumaCelkom, CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok)
         ObratZlava = Matematicke.FloorX(ObratZlava, CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Typ.Kvantum)
         ' When FloorX gives 0, nothing is offered.
         If ObratZlava = 0 Then Exit Sub
         If Info.Yn(String.Format("Zákazník {0} má nárok na kumulovanú zľavu {1:C2}, uplatniť ju teraz?", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.OsobaOrganizacia, ObratZlava)) = False Then Exit Sub

         CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene = ObratZlava

         Me.VytvorPolozkyZlavaPodlaSadzbyDPH("Kumulovaná zľava", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene, VratNeskladovuKartuIndividualnaZlava)

         Me.ZobrazSumaCelkom()

      End Sub
      ''' <summary>
      ''' Pelmevex scheme: an optional 5 % birthday discount, then a turnover discount that needs a
      ''' turnover of at least 1000. The discount is either a one-time intro percentage or the
      ''' accumulated credit.
      ''' </summary>
      Private Sub ZakaznickaKartaVyhodnotitPelmevex()

         Dim zlavaNarodeninova As Decimal
         Dim zlavaObratova As Decimal
         Dim SumaBezDarcekov As Decimal

         ' The birthday discount is evaluated before the latch check, so it can be combined with
         ' another card benefit. PelmevexNarodeninyVyuzitie limits it to once per calendar year.
         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Osoba?.DatumNarodenia.IsNotEmpty Then
            If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.PelmevexNarodeninyVyuzitie.IsEmpty _
               OrElse CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.PelmevexNarodeninyVyuzitie.Year <> Now.Year Then
               If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Osoba.DatumNarodenia.JeVyrocie(14) Then
                  ' The 5 % is computed by the receipt. A zero result skips the question.
                  zlavaNarodeninova = Me.Paragon.VratZlavaIndividualnaAleboKreditVypocetBlocek(5D, False)
                  If zlavaNarodeninova <> 0 Then
                     If Info.Yn(String.Format("Zákazník {0} mal v posledných dvoch týždňoch narodeniny a ešte nevyužil svoju narodeninovú {1:C2} ({2}%) zľavu, uplatniť ju teraz?", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.OsobaOrganizacia, zlavaNarodeninova, 5D)) Then
                        Me.VytvorPolozkyZlavaPodlaSadzbyDPH("Narodeninová zľava", zlavaNarodeninova, VratNeskladovuKartuIndividualnaZlava)
                        ' Storing today's date blocks a second birthday discount in the same
                        ' calendar year.
                        CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.PelmevexNarodeninyVyuzitie = Now.Date

                     End If
                  End If
               End If
            End If
         End If

         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene <> 0 Then Exit Sub
         SumaBezDarcekov = Me.Paragon.Celkom - Me.Paragon.ZlavaIndividualnaNarok
         If SumaBezDarcekov <= 0 Then Exit Sub

         ' Below 1000 turnover, only the birthday discount can have been applied.
         If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaObrat >= 1000 Then

            If Me.ZakaznickaKartaPelmevexUvodnyRezim Then
               ' In intro mode the card type percentage of the receipt is offered instead of the
               ' credit.
               zlavaObratova = Me.Paragon.VratZlavaIndividualnaAleboKreditVypocetBlocek(CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Typ.Percento, False)
               If zlavaObratova <> 0 Then

                  If Me.ZakaznickaKartaPelmevexUvodnyRezim Then
                     If Info.Yn(String.Format("Zákazník {0} dosiahol prvých {1} bodov a má nárok na {2:C2} ({3}%) zľavu, uplatniť ju teraz?", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.OsobaOrganizacia, 1000D, zlavaObratova, CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.Typ.Percento)) = False Then Exit Sub

                     CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.PelmevexUvodUzBol = True
                     CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.PelmevexTerazJeUvodnaZlava = True
                     Me.PelmevexTerazJeUvodnaZlava = True
                  End If
                  ' In the intro branch the latch is not set. UplatnenaZlavaPelmevex and the 1000
                  ' points added here mark the receipt instead.
                  CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex += 1000
                  Me.Paragon.UplatnenaZlavaPelmevex = True
                  Me.VytvorPolozkyZlavaPodlaSadzbyDPH("Kumulovaná zľava", zlavaObratova, VratNeskladovuKartuIndividualnaZlava)
               End If
            Else ' === rezim Normalny ===========
               If CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok = 0 Then Exit Sub
               ' At least 1 stays payable. Example: a sum of 50 and a credit of 80 offer 49, and a
               ' sum of exactly 1 offers nothing.
               zlavaObratova = Math.Min(SumaBezDarcekov - 1, CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaNarok)
               If zlavaObratova <> 0 Then
                  If Info.Yn(String.Format("Zákazník {0} má nárok na kumulovanú zľavu {1:C2}, uplatniť ju teraz?", CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKarta.OsobaOrganizacia, zlavaObratova)) = False Then Exit Sub

                  Me.VytvorPolozkyZlavaPodlaSadzbyDPH("Kumulovaná zľava", zlavaObratova, VratNeskladovuKartuIndividualnaZlava)
                  CType(Me.Paragon, tDokladFenrevelShop).ZakaznickaKartaUplatnene = zlavaObratova
               End If
            End If
         End If

         Me.ZobrazSumaCelkom()

      End Sub


      ''' <summary>
      ''' Total of the lines labelled "Kumulovaná zľava", the label used by the turnover, quantum
      ''' and Pelmevex paths. Birthday lines carry another label and are not counted.
      ''' </summary>
      Private Function VratSumaPolozkyKumulovanaObratova() As Decimal
         Return Me.Paragon.VratSumaPolozkyPodlaZlavy("Kumulovaná zľava")

      End Function
      ''' <summary>
      ''' Despite the name, this returns the point value of the gift on the receipt, or 0 when there
      ''' is none. It is looked up only when a "Darčeková zľava" line has a nonzero sum.
      ''' </summary>
      Private Function VratSumaPolozkyKumulovanaBodyDarceky() As Decimal

         Dim BodoveBody As Decimal
         Dim SumaPolozkyDarceky As Decimal = Me.Paragon.VratSumaPolozkyPodlaZlavy("Darčeková zľava")

         If SumaPolozkyDarceky <> 0 Then
            ' The first line named with the gift prefix that has a catalog entry supplies the
            ' points. Any further gift lines are ignored.
            For Each pol As tParagonPol In Me.Paragon.Polozky.OfType(Of tParagonPol)()
               If pol.NazovPolozky.StartsWith("Darček - ") Then
                  If pol.SkladKarta?.Katalog IsNot Nothing Then
                     BodoveBody = pol.SkladKarta.Katalog.BodovaHodnota
                     Exit For
                  End If

               End If
            Next
         End If

         Return BodoveBody

      End Function


      ''' <summary>
      ''' Posts the balance of the edited document through the fiscal object, according to the
      ''' processing mode. Without an edited document nothing happens.
      ''' </summary>
      Private Sub FakturaGenerovatSaldo()
         If Me.EditDoklad Is Nothing Then Exit Sub
         Select Case Me.SpracovanieDoklad
            Case eSpracovanieDoklad.Desiatka
               ' The Desiatka mode expects a tDokladVE. Under Option Strict, CType raises
               ' InvalidCastException for any other document type.
               Me.Fiscal.FakturaSaldoPridat(CType(Me.EditDoklad, tDokladVE), CType(Me.Paragon, XpoSelneRix))
            Case eSpracovanieDoklad.Uhrada
               Me.Fiscal.FakturaSaldoUhradaHotovostna(Me.EditDoklad, Me.Paragon)
            Case Else
               ' vacsinou nerobime
         End Select
      End Sub

   End Class

End Namespace
