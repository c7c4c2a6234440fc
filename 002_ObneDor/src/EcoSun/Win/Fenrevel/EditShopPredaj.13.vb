' Handles the receipt items of the shop sale form: saving a new or edited item, building an item
' from a stock card, opening the focused grid row for editing, cancelling (storno) items with
' their packaging and set components, and adding an individual item discount. The grid actions
' read the focused row and stop early on a locked receipt (BlocekZamknuty) or, where they call
' PolozkaZamknuta, a locked item. They then change Paragon.Polozky and refresh the totals with
' ZobrazSumaCelkom. ParagonPolozka holds the item being edited: PolozkaDataOpravit binds it and
' sets OknoMod to Oprava, and PolozkaDataUlozit unbinds it and moves OknoMod on. Outside Tormero
' mode, a cancelled row stays on the receipt marked Storno and a counter row from
' VytvorPolozkuStorno is added.
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj : Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Commits ParagonPolozka. It fixes the item type from the quantity sign and the packaging
    ''' rules, runs deposit handling and the return price step, then applies the quantity discount,
    ''' packaging, set components and piece merging before refreshing the display and the window
    ''' mode.
    ''' </summary>
    Private Sub PolozkaDataUlozit()
        If Not PolozkaValidator() Then Exit Sub

        ' The quantity sign decides the type. Vydaj -2 on a Normalna item makes it Vratenie, and
        ' Vydaj 3 on a Vratenie item makes it Normalna again. Vydaj 0 leaves the type as it is.
        ' ObrazokPrirad is called after each change so the row icon matches the new type.
        If ParagonPolozka.Vydaj < 0 AndAlso ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Normalna Then
            ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Vratenie
            ObrazokPrirad(ParagonPolozka)
        End If

        If ParagonPolozka.Vydaj > 0 AndAlso ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Vratenie Then
            ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Normalna
            ObrazokPrirad(ParagonPolozka)
        End If

        ' These checks run after the sign correction, so a Fiscal packaging classification
        ' overrides Normalna or Vratenie. If both checks match, PredajObal wins because it is
        ' assigned last.
        If Fiscal.VratJePolozkaVratnyObal(ParagonPolozka) Then
            ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.VratnyObal
            ObrazokPrirad(ParagonPolozka)
        End If

        If Fiscal.VratJePolozkaPredajObal(ParagonPolozka) Then
            ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.PredajObal
            ObrazokPrirad(ParagonPolozka)
        End If

        ' If deposit processing fails, the save stops here, before the item is unbound or merged.
        If Not ZalohyPolozkaSpracuj() Then Exit Sub

        ' tu kontrola, ak je to VRATENIE ZALOHY, tak ...
        Dim jeToNoveVratenieZalohy As Boolean = OknoMod = eOknoMod.Novy AndAlso ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Vratenie AndAlso
                                                (ParagonPolozka.RefVratUid.IsNotEmpty OrElse (ParagonPolozka.RefVratDatum.IsNotEmpty AndAlso ParagonPolozka.RefVratCislo > 0))

        ' A new deposit return still gets the price step when the shop does not require an entered
        ' price, allows price changes on storno, and the item's card is not the configured
        ' non-stock deposit card.
        Dim jeToVratenieZalohyAleNeskladova As Boolean = jeToNoveVratenieZalohy AndAlso Not AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadanaCena AndAlso AplikaciaDataEcoSun.Nastavenia.UzivatelShop.PovolitZmenuCenyPriStorne AndAlso
                                                         ParagonPolozka.SkladKarta.Oid <> AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZalohyNeskladovaOid

        ' The save runs in two passes for returns. The first pass sets the flag, calls
        ' DovolEditovatCenuADajNaNuFocusAkStorno and exits. The next call finds the flag set,
        ' takes the Else branch, clears the flag and continues the save. New deposit returns that
        ' do not fall under the exception above skip the price step entirely.
        If ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Vratenie AndAlso Not PrebiehaDovolEditovatCenuADajNaNuFocusAkStorno AndAlso (Not jeToNoveVratenieZalohy OrElse jeToVratenieZalohyAleNeskladova) Then
            PrebiehaDovolEditovatCenuADajNaNuFocusAkStorno = True
            DovolEditovatCenuADajNaNuFocusAkStorno()
            Exit Sub
        Else
            PrebiehaDovolEditovatCenuADajNaNuFocusAkStorno = False
        End If


        If pbCheckEditZoSebou.Checked Then PolozkaSoSebou()

        OdBinduj()

        ' The quantity discount is recalculated only when it is switched on globally, the catalog
        ' allows discounts (or this computer overrides that), the discount is not frozen, and the
        ' item already carries a quantity discount definition.
        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaMnozstevnaZapnuta Then
            If Not ParagonPolozka.SkladKarta.Katalog.NieZlavy OrElse AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                If Not ParagonPolozka.ZmrazenaZlava Then
                    If ParagonPolozka.MnozstevnaPolozkovaZlava IsNot Nothing Then
                        oZlavyHelperWinOasis.UrobZlavuMnozsPolozkovu(ParagonPolozka, "")
                    End If
                End If
            End If
        End If

        ' obalePridane is used below: when packaging was generated for this item, piece merging is
        ' skipped.
        Dim obalePridane = GenerujObaly(ParagonPolozka)

        If AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyVyroba") Then
            If ParagonPolozka.GenerujSady Then
                ' The item list is iterated as a copy, and the maximum is recomputed on each pass.
                ' With existing positions 1, 2 and 3, two unplaced components (Poradie 0) get
                ' positions 4 and 5.
                For Each komponenta As tParagonPol In Paragon.Polozky.Cast(Of tParagonPol).Select(Function(p) p).ToList
                    If komponenta.CharakterPolozky = eCharakterPolozky.KomponentSady AndAlso komponenta.Poradie = 0 Then
                        komponenta.TypPolozky = tParagonPol.eTypPolozky.Normalna
                        komponenta.Poradie = Paragon.Polozky.Cast(Of tParagonPol).Select(Function(p) p).Max(Function(x) x.Poradie) + 1
                        ObrazokPrirad(komponenta)
                    End If
                Next
            End If
        End If

        'skontrolovat ci nejestvuje tovar na položke , akje to tak nech sa nepridáva nová položka, ale zvýsi mnozstvo
        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.KumulovatKusy AndAlso Not obalePridane Then
            ' With KumulovatKusy on, an item equal to an existing row is merged into it. If the
            ' receipt already holds 2 pieces and 3 more are entered, the existing row becomes 5
            ' and the new row is deleted and removed from the receipt.
            Dim nasiel As tParagonPol = Nothing
            For Each pol As tParagonPol In Paragon.Polozky
                If tParagonPol.RovnajuSaPolozky(ParagonPolozka, pol, False) Then
                    nasiel = pol
                    Exit For
                End If
            Next

            If nasiel IsNot Nothing Then
                nasiel.Vydaj += ParagonPolozka.Vydaj
                ParagonPolozka.Delete()
                Paragon.Polozky.Remove(ParagonPolozka)
            End If
        End If

        AnimaciaGrid.KoniecAnimacie()

        PolozkaZobrazLCD(ParagonPolozka)
        ZobrazSumaCelkom()
        ' A new item goes on to PolozkaNova, while an edited item returns the window to browsing.
        Select Case OknoMod
            Case eOknoMod.Novy
                PolozkaNova(ParagonPolozka)
            Case eOknoMod.Oprava
                OknoMod = eOknoMod.Prezeranie
            Case Else
                ' nerob nič
        End Select

    End Sub

    ''' <summary>
    ''' Builds a Normalna item for the card, attached to the current receipt, using the card's
    ''' manually entered quantity and the catalog's first price level. It also loads the card's
    ''' issue units into the unit lookup.
    ''' </summary>
    Private Sub PolozkaDataPridatMulti(Karta As tKarta)
        Dim NoveObal As tParagonPol = Nothing
        Dim Polozka As tParagonPol
        pbLookUpEditPolozkaMJ.Properties.DataSource = Karta.Katalog.VydajoveMJAll
        Polozka = New tParagonPol(Uow)
        Polozka.Paragon = Paragon
        Polozka.TypPolozky = tParagonPol.eTypPolozky.Normalna
        Polozka.Poradie = VratPoradiePolozkaNova(Polozka)
        Polozka.SkladKarta = Karta
        Polozka.CisloPolozky = Karta.Katalog.Cislo
        Polozka.NazovPolozky = Karta.Katalog.NazovAleboVariantNazov
        Polozka.Vydaj = Karta.RucneZadaneMnozstvo
        Polozka.MJ = Karta.Katalog.MJ                                ' vo výdaji
        Polozka.DphSadzba = Karta.DajDphSadzba
        ' Every price field starts at the catalog's CenaDph1 / CenaBezDph1. If that price is
        ' 12.00, the actual, both before-discount and price-list prices are all 12.00, so no
        ' discount shows until one is applied.
        Polozka.CenaDph = Karta.Katalog.CenaDph1
        Polozka.CenaDphPredZlD = Karta.Katalog.CenaDph1
        Polozka.CenaDphPredZlP = Karta.Katalog.CenaDph1
        Polozka.CenaDphCennik = Karta.Katalog.CenaDph1
        Polozka.CenaBezDph = Karta.Katalog.CenaBezDph1
        Polozka.CenaBezDphPredZlD = Karta.Katalog.CenaBezDph1
        Polozka.CenaBezDphPredZlP = Karta.Katalog.CenaBezDph1
        Polozka.CenaBezDphCennik = Karta.Katalog.CenaBezDph1
        ObrazokPrirad(Polozka)
    End Sub

    ''' <summary>
    ''' Puts the focused row into edit mode. The row must pass the receipt lock and PolozkaZamknuta
    ''' checks before ParagonPolozka is replaced and bound, and the unit lookup is refilled from the
    ''' item's card when it has one.
    ''' </summary>
    Private Sub PolozkaDataOpravit()
        If BlocekZamknuty() Then Exit Sub
        Dim Polozka As tParagonPol
        Dim riadenieFocusuPodlaVrchnejJednotky As Boolean
        Polozka = pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle)
        If Polozka Is Nothing Then
            Info.Vystraha("Debug: PolozkaDataOpravit()!")
            Exit Sub
        End If
        If PolozkaZamknuta(Polozka) Then Exit Sub
        AnimaciaGrid.StartAnimacie()
        If Polozka.SkladKarta IsNot Nothing Then pbLookUpEditPolozkaMJ.Properties.DataSource = VratMJ(Polozka.SkladKarta)
        ParagonPolozka = Polozka
        ParagonPolozka.SaveAfterLoad()
        Binduj()
        OknoMod = eOknoMod.Oprava
        riadenieFocusuPodlaVrchnejJednotky = VratBolRiadenyFocus(Polozka.SkladKarta, False, True)
    End Sub

    ''' <summary>
    ''' Cancels the focused row according to its type. Storno rows, their counter rows, returns and
    ''' notes are refused with a warning. Discount rows remove the individual discount, coupons are
    ''' deleted, and normal items get a counter row or, in Tormero mode, are deleted.
    ''' </summary>
    Private Sub PolozkaStorno()
        Dim Polozka As tParagonPol
        Dim PolozkaStorno As tParagonPol = Nothing
        If BlocekZamknuty() Then Exit Sub
        Polozka = pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle)
        If Polozka Is Nothing Then
            Info.Vystraha("Debug: PolozkaStorno()!")
            Exit Sub
        End If
        Select Case Polozka.TypPolozky
            Case tParagonPol.eTypPolozky.Normalna
                If Info.Yn("Stornovať položku?") Then
                    ' The permission check applies only when a Panel is present. Without one, the
                    ' storno proceeds after confirmation.
                    If Panel IsNot Nothing Then
                        If Not Panel.OpravnenieVratenieStorno Then
                            Info.Vystraha("Storno nie je povolené!",
                                          "Nedostatočné oprávnenie používateľa [SHOP_VRATSTORNO].")
                            Exit Sub
                        End If
                    End If
                    If JePolozkaNeoddelitelnyObal(Polozka) Then
                        Info.Vystraha("Neoddeliteľný obal nie je možné stornovať!")
                        Exit Sub
                    End If

                    ' In Tormero mode the item is deleted instead of countered, and the remaining
                    ' rows are renumbered from 1 in their current order. Positions 1, 3 and 4
                    ' become 1, 2 and 3.
                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero Then
                        Polozka.Delete()
                        Dim zp As Integer = 1
                        For Each pol As tParagonPol In Paragon.Polozky.Cast(Of tParagonPol).OrderBy(Function(f) f.Poradie)
                            pol.Poradie = zp
                            zp = zp + 1
                        Next
                        ZobrazSumaCelkom()
                        Exit Sub
                    End If

                    ' The original row is kept and marked Storno, and a separate counter row is
                    ' added to the receipt.
                    PolozkaStorno = VytvorPolozkuStorno(Polozka)
                    ObrazokPrirad(PolozkaStorno)
                    Paragon.Polozky.Add(PolozkaStorno)
                    Polozka.TypPolozky = tParagonPol.eTypPolozky.Storno
                    ObrazokPrirad(Polozka)
                    ' An item with attached packaging cancels that packaging the same way, because
                    ' the packaging cannot be cancelled on its own (see
                    ' JePolozkaNeoddelitelnyObal).
                    If Polozka.ObalPolozka IsNot Nothing Then
                        Dim PolozkaStornoObal As tParagonPol = Nothing
                        PolozkaStornoObal = VytvorPolozkuStorno(Polozka.ObalPolozka)
                        ObrazokPrirad(PolozkaStornoObal)
                        Paragon.Polozky.Add(PolozkaStornoObal)
                        Polozka.ObalPolozka.TypPolozky = tParagonPol.eTypPolozky.Storno
                        ObrazokPrirad(Polozka.ObalPolozka)
                    End If

                    If Polozka.CharakterPolozky = eCharakterPolozky.Sada Then PolozkaStornoSada(Polozka)

                    PolozkaZobrazLCD(PolozkaStorno)
                    ZobrazSumaCelkom()

                Else
                    ' nerob nič
                End If
            Case tParagonPol.eTypPolozky.Storno
                Info.Vystraha("Položka je už stornovaná!")
                Exit Sub
            Case tParagonPol.eTypPolozky.StornoPolozka
                Info.Vystraha("Storno nie je možné stornovať!")
                Exit Sub
            ' Both item and individual discount rows are removed through
            ' BlocekZlavaIndividualnaVymazat rather than countered.
            Case tParagonPol.eTypPolozky.ZlavaPolozkova, tParagonPol.eTypPolozky.ZlavaIndividualna
                If Info.Yn("Zrušiť individuálnu zľavu?") Then
                    BlocekZlavaIndividualnaVymazat()
                Else
                    ' nerob nič
                End If
                Exit Sub
            Case tParagonPol.eTypPolozky.Vratenie
                Info.Vystraha("Vrátenie nie je možné stornovať!")
                Exit Sub
            Case tParagonPol.eTypPolozky.Poznamka
                Info.Vystraha("Poznámku nie je možné stornovať!")
                Exit Sub
            ' A coupon is deleted without a counter row. If the user declines, flow falls through
            ' to the mode reset below.
            Case tParagonPol.eTypPolozky.Kupon
                If Info.Yn("Stornovať kupón?") Then
                    Polozka.Delete()
                    ZobrazSumaCelkom()
                    Exit Sub
                Else
                    ' nerob nič
                End If
            Case Else
                Info.Vystraha("Debug: PolozkaStorno() - neošetrený typ položky!")
                Exit Sub
        End Select
        ' Reached only for a normal item (confirmed or declined, outside Tormero mode) or a
        ' declined coupon. All other branches exit first.
        OknoMod = eOknoMod.Prezeranie
    End Sub

    ''' <summary>
    ''' True only when the item's card is a packaging card and some receipt row references this item
    ''' as its ObalPolozka, meaning the packaging belongs to another item.
    ''' </summary>
    Private Function JePolozkaNeoddelitelnyObal(pPolozka As tParagonPol) As Boolean
        If pPolozka.SkladKarta Is Nothing Then Return False
        If TryCast(pPolozka.SkladKarta, tKartaObal) Is Nothing Then Return False
        Return Paragon.Polozky.OfType(Of tParagonPol).Where(Function(Polozka) Polozka.ObalPolozka Is pPolozka).Select(Function(p) p).Any
    End Function

    ''' <summary>
    ''' Cancels every component whose VyrobokOid equals the set item's Oid. Each component is marked
    ''' Storno and gets its own counter row.
    ''' </summary>
    Private Sub PolozkaStornoSada(pPolozka As tParagonPol)
        Dim CloneObal As tParagonPol = Nothing
        ' Components are collected into a separate list first, because adding counter rows to
        ' Paragon.Polozky while enumerating it would change the collection during the loop.
        Dim ListPolozkyObal As New List(Of tParagonPol)
        For Each komponent As tParagonPol In Paragon.Polozky
            If komponent.VyrobokOid <> pPolozka.Oid Then
                Continue For
            End If
            ListPolozkyObal.Add(komponent)
        Next

        For Each komponent As tParagonPol In ListPolozkyObal
            komponent.TypPolozky = tParagonPol.eTypPolozky.Storno
            ObrazokPrirad(komponent)
            CloneObal = VytvorPolozkuStorno(komponent)
            ObrazokPrirad(CloneObal)
            Paragon.Polozky.Add(CloneObal)
        Next
    End Sub


    ''' <summary>
    ''' Any nonzero percentage counts as applied, including a negative one.
    ''' </summary>
    Private Function PolozkaZlavaIndividualnaUplatnena(Polozka As tParagonPol) As Boolean
        If Polozka.ZlavaIndividPercento <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function PolozkaZlavaMnozstevnaUplatnena(Polozka As tParagonPol) As Boolean
        If Polozka.ZlavaMnozstevnaPercento <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True and shows a warning for the first reason the item may not be edited. Reasons
    ''' are checked in this order: locked types, set or set component, individual discount, quantity
    ''' discount, inseparable packaging.
    ''' </summary>
    Private Function PolozkaZamknuta(Polozka As tParagonPol, Optional IgnorujZlavuPolozkovu As Boolean = False) As Boolean
        Select Case Polozka.TypPolozky
            Case tParagonPol.eTypPolozky.Storno
                Info.Vystraha("Stornovanú položku nie je možné upraviť!")
                Return True
            Case tParagonPol.eTypPolozky.ZlavaIndividualna, tParagonPol.eTypPolozky.ZlavaPolozkova
                Info.Vystraha("Zľavu nie je možné upraviť!",
                              "Pred jej zmenou je potrebné ju najskôr zrušiť.")
                Return True
            Case tParagonPol.eTypPolozky.StornoPolozka
                Info.Vystraha("Storno nie je možné upraviť!")
                Return True
            Case tParagonPol.eTypPolozky.Poznamka
                Info.Vystraha("Poznámku nie je možné upraviť!")
                Return True
        End Select
        ' sada ak je cely sadovy zaznam tak aj ked nie su casti sady z nej zobrany ale tym zaroven overenie je vymazanych komponentov , tak to treba povazovat za poloz
        If Polozka.CharakterPolozky = eCharakterPolozky.KomponentSady Or Polozka.CharakterPolozky = eCharakterPolozky.Sada Then
            Info.Vystraha("Sadu a jej komponenty nie je možné upraviť!")
            Return True
        End If

        ' IgnorujZlavuPolozkovu skips both discount checks. PolozkaZlavaIndividualnaPridat uses it
        ' so an item can still get an individual discount on top of other discounts.
        If Not IgnorujZlavuPolozkovu AndAlso PolozkaZlavaIndividualnaUplatnena(Polozka) Then
            Info.Vystraha("Na položke bola uplatnená individuálna zľava!",
                          "Pred jej zmenou je potrebné ju najskôr zrušiť.")
            Return True
        End If

        If Not IgnorujZlavuPolozkovu AndAlso PolozkaZlavaMnozstevnaUplatnena(Polozka) Then
            Info.Vystraha("Na položke bola uplatnená množstevná zľava!",
                          "Pred jej zmenou je potrebné ju najskôr zrušiť.")
            Return True
        End If


        If JePolozkaNeoddelitelnyObal(Polozka) Then
            Info.Vystraha("Neoddeliteľný obal nie je možné upraviť!")
            Return True
        End If


        Return False
    End Function

    ''' <summary>
    ''' Adds an individual discount to the focused row after a chain of checks, asking the user for
    ''' the percentage in ShopPredajZlava.
    ''' </summary>
    Private Sub PolozkaZlavaIndividualnaPridat()
        If BlocekZamknuty() Then Exit Sub
        Dim Polozka As tParagonPol
        Dim ind As Decimal
        Polozka = pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle)
        If Polozka Is Nothing Then
            Info.Vystraha("Debug: PolozkaZlavaPolozkovaPridat()!")
            Exit Sub
        End If
        If PolozkaZamknuta(Polozka, True) Then Exit Sub
        ' ind is the per-stock maximum individual discount. A nonzero value there also enables the
        ' discount when the global item discount switch is off.
        If Polozka.SkladKarta?.Sklad IsNot Nothing AndAlso Polozka.SkladKarta.Sklad.IndividZlavaPolMaxHodnota <> 0 Then ind = Polozka.SkladKarta.Sklad.IndividZlavaPolMaxHodnota

        If Not AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaPolozkovaZapnuta AndAlso ind = 0 Then
            Info.Vystraha("Individuálne zľavy na položku nie sú zapnuté v nastaveniach zliav!")
            Exit Sub
        End If
        ' The catalog checks run only when the item has a card with a catalog. Items without one
        ' skip them.
        If Polozka.SkladKarta?.Katalog IsNot Nothing Then
            If Polozka.SkladKarta.Katalog.NieZlavy AndAlso Not AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                Info.Vystraha("Na túto položku nie je možné uplatniť individuálnu zľavu!",
                              "Katalógová karta má zakázané zľavy.")
                Exit Sub
            End If
            If Polozka.SkladKarta.Katalog.NieZlavyAkMnozstevna AndAlso Polozka.ZlavaMnozstevnaPercento <> 0 Then
                Info.Vystraha("Na túto položku nie je možné uplatniť individuálnu zľavu!",
                              "Už bola uplatnená množstevná.")
                Exit Sub
            End If
            If Polozka.ZmrazenaZlava Then
                Info.Vystraha("Na túto položku nie je možné uplatniť individuálnu zľavu!",
                              "Je nastavený príznak zmrazenia ceny.")
                Exit Sub
            End If
            If Not Polozka.MaMoznostZlavy Then
                Info.Vystraha("Na túto položku nie je možné uplatniť individuálnu zľavu!")
                Exit Sub
            End If
        End If
        ' The stock limit replaces the global maximum. With a global maximum of 10 and a stock
        ' limit of 15, the dialog allows up to 15. With a stock limit of 0, it allows 10.
        Dim MaximumZlava As Decimal = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaPolozkovaMaximum
        If ind <> 0 Then MaximumZlava = ind

        Dim Zlava = New ShopPredajZlava(AplikaciaWinEcoSun, "Nová individuálna zľava na položku",
                                        AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaPolozkovaDefault, MaximumZlava)
        If Zlava.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The discount is either a separate discount row built from the computed amount (nothing
        ' is added when the amount is 0) or a percentage stored directly on the item.
        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaPolozkouN Then
            Dim zlavaPol = Paragon.VratZlavaIndividualnaVypocetPolozka(Polozka.CenaDph, Zlava.PercentoZlava, Polozka.Vydaj)
            If zlavaPol <> 0 Then
                VytvorPolozkuZlava($"Položková individuálna zľava {Zlava.PercentoZlava:F2}%",
                                   zlavaPol, VratNeskladovuKartuIndividualnaZlavaN, Polozka.DphSadzba)
            End If
        Else
            Polozka.ZlavaIndividPercento = 0
            Polozka.ZlavaIndividPercento = Zlava.PercentoZlava
        End If
        ZobrazSumaCelkom()
        PolozkaZrusit()
    End Sub

End Class
End Namespace
