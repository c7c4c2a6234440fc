' Handles the receipt in a shop sale form: cancelling the open receipt, checking the current
' receipt line before it is accepted, and starting a new line. PolozkaValidator runs a fixed chain
' of checks on ParagonPolozka and its SkladKarta. Each failed check shows a warning, moves focus
' to the field at fault and returns False, so the first failure stops the chain. Coupon items
' branch to PolozkaValidator_Kupon instead of the later checks. PolozkaNova can focus an existing
' grid row, then relies on PolozkaDataNova to build a fresh line object before switching the form
' to new-line mode and rebinding.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' The open receipt is cancelled only when NakupySluzba.Zapnute is true, fiscal mode is neither
    ''' training nor demo, Stav is not "U" and Povod is Shop. Every other path just calls Close. On
    ''' the cancel path, a refused permission or a "no" answer leaves the form open.
    ''' </summary>
    Private Sub BlocekZrusit()
        If NakupySluzba.Zapnute(Uow) Then
            If Fiscal.Trening OrElse Fiscal.Demo Then
                Close()
                Exit Sub
            End If
            If Paragon.Stav = "U"c Then
                Close()
                Exit Sub
            End If
            Select Case CType(Paragon.Povod, tParagon.ePovod)
                Case tParagon.ePovod.Shop
                    If Not Panel Is Nothing Then
                        ' When Panel is Nothing, the permission check is skipped and the flow goes
                        ' straight to the confirmation.
                        If Not Panel.OpravnenieZruseniePredaja() Then Exit Sub
                    End If
                    If Not Info.Yn("Zrušiť otvorený bloček a vrátiť jeho skladové množstvá a rezervácie?") Then Exit Sub
                    Try
                        NakupySluzba.ZrusOtvorenyParagon(Uow.AplikaciaDataEcoSun, Paragon.Oid)
                        ' Reached only when the service call did not throw. On an exception, the
                        ' message is shown and the form stays open.
                        CloseBezOtazky()
                    Catch ex As Exception
                        Info.Vystraha(ex.Message)
                    End Try
                Case Else
                    Close()
            End Select
        Else
            Close()
        End If
    End Sub

    Private Function PolozkaValidator() As Boolean
        ' The null-conditional chain sends a missing line, a missing card or a missing warehouse
        ' into this branch. Because of this check and the catalogue check below, later checks read
        ' SkladKarta and Katalog directly.
        If ParagonPolozka?.SkladKarta?.Sklad Is Nothing Then
            Info.Vystraha("Skladová karta musí byť zadaná!")
            FocusNaVyhladanie()
            Return False
        End If
        If ParagonPolozka?.SkladKarta?.Katalog Is Nothing Then
            Info.Vystraha("Katalóg musí byť zadaný!")
            FocusNaVyhladanie()
            Return False
        End If

        If ParagonPolozka.SkladKarta.Katalog.Kupon Then
            ' For coupons, the coupon validator's result decides the outcome. Validity, limits,
            ' price, stock, serial-number and warehouse checks further down are not run.
            If PolozkaValidator_Kupon() Then Return True Else FocusNaVyhladanie() : Return False
        End If

        If ParagonPolozka.SkladKarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
            Info.Vystraha("Karta nie je platná!")
            FocusNaVyhladanie()
            Return False
        End If

        ' Example: a card valid until sold out is rejected at Stav 0 or below, but passes at Stav
        ' 0.5.
        If ParagonPolozka.SkladKarta.PlatnostKarty = ePlatnostKarty.NeplatnaPoVypredani AndAlso ParagonPolozka.SkladKarta.Stav <= 0D Then
            Info.Vystraha("Karta nie je platná po vypredaní zásob!")
            FocusNaVyhladanie()
            Return False
        End If

        If String.IsNullOrEmpty(ParagonPolozka.NazovPolozky) Then
            Info.Vystraha("Názov položky musí byť zadaný!")
            pbTextEditPolozkaNazov.Focus()
            Return False
        End If

        ' Only a zero quantity is rejected here; a negative quantity is handled as a return below.
        If ParagonPolozka.Vydaj = 0 Then
            Info.Vystraha("Množstvo položky musí byť zadané!")
            pbSpinEditPolozkaMnozstvo.Focus()
            Return False
        End If

        ' A limit of 0 switches this check off. Example: with a limit of 10, a quantity of 12 is
        ' rejected. A negative quantity can never exceed a positive limit.
        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.LimitMnozstvo > 0D AndAlso ParagonPolozka.Vydaj > AplikaciaDataEcoSun.Nastavenia.GlobalShop.LimitMnozstvo Then
            Info.Vystraha("Množstvo položky je väčšie ako povolený limit!")
            pbSpinEditPolozkaMnozstvo.Focus()
            Return False
        End If

        ' Return handling applies only to stock, non-stock and consignment cards with a negative
        ' quantity.
        If ParagonPolozka.Vydaj < 0D AndAlso (TypeOf ParagonPolozka.SkladKarta Is tKartaSkladova OrElse TypeOf ParagonPolozka.SkladKarta Is tKartaNeskladova OrElse TypeOf ParagonPolozka.SkladKarta Is tKartaKomis) Then

            If Not Panel Is Nothing Then
                If Not Panel.OpravnenieVratenieStorno() Then
                    Info.Vystraha("Vrátenie nie je povolené!", String.Format("Nedostatočné oprávnenie používateľa [{0}].", "SHOP_VRATSTORNO"))
                    pbSpinEditPolozkaMnozstvo.Focus()
                    Return False
                End If
            End If

            ' True only in new-line mode when the line already has a reference UID, or a reference
            ' date together with a positive number. In that case the reference dialog is not shown
            ' again.
            Dim ExistujeRefVratenie As Boolean = (OknoMod = eOknoMod.Novy AndAlso (ParagonPolozka.RefVratUid.IsNotEmpty OrElse (ParagonPolozka.RefVratDatum.IsNotEmpty AndAlso ParagonPolozka.RefVratCislo > 0)))

            'ak produkt zakazuje vratenie, kod nizsie nespustame
            If Not ParagonPolozka.SkladKarta.Katalog.ZakazRefVratenia AndAlso Not ExistujeRefVratenie Then
                ' The dialog opens with defaults: yesterday's date if no date is set, number 1 if
                ' none is set, and the stored UID or an empty string.
                Dim d As Date = ParagonPolozka.RefVratDatum
                If Not d.IsNotEmpty Then d = Now.Date.AddDays(-1)
                Dim c As Integer = ParagonPolozka.RefVratCislo
                If c = 0 Then c = 1
                Dim u As String = ParagonPolozka.RefVratUid
                If u.IsNotEmpty Then u = ParagonPolozka.RefVratUid Else u = String.Empty
                Dim ReferVratenie As New ShopPredajReferenciaVratenie(AplikaciaWinEcoSun, Me, d, c, u, True, False)
                If ReferVratenie.ShowDialog() = DialogResult.OK Then
                    ParagonPolozka.RefVratDatum = ReferVratenie.Datum
                    ParagonPolozka.RefVratCislo = ReferVratenie.Cislo
                    ParagonPolozka.RefVratUid = ReferVratenie.Uid
                    ' After the reference is stored on the line, the receipt's customer card is
                    ' loaded from the chosen UID and date.
                    BlocekZakaznickaKartaNacitatPodlaUid(ReferVratenie.Uid, ReferVratenie.Datum)
                Else
                    ' Cancelling the reference dialog rejects the negative-quantity line.
                    Info.Vystraha("Pri zápornom množstve je potrebné zadať odkaz na pôvodný bloček!")
                    pbSpinEditPolozkaMnozstvo.Focus()
                    Return False
                End If
            End If
        End If

        ' A zero price is accepted only for packaging cards, recognised either by Typ or by the
        ' tKartaObal type.
        If ParagonPolozka.CenaDph = 0D AndAlso (ParagonPolozka.SkladKarta.Typ <> eTypKarty.Obal AndAlso TryCast(ParagonPolozka.SkladKarta, tKartaObal) Is Nothing) Then
            Info.Vystraha("Cena položky musí byť zadaná!")
            pbSpinEditPolozkaCena.Focus()
            Return False
        End If

        If ParagonPolozka.CenaDph < 0D Then
            Info.Vystraha("Cena položky nesmie byť záporná!")
            pbSpinEditPolozkaCena.Focus()
            Return False
        End If

        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.LimitCena > 0D AndAlso ParagonPolozka.CenaDph > AplikaciaDataEcoSun.Nastavenia.GlobalShop.LimitCena Then
            Info.Vystraha("Cena položky je väčšia ako povolený limit!")
            pbSpinEditPolozkaCena.Focus()
            Return False
        End If

        If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajPodCenu <> ePredajPodCenu.Povolený Then
            ' Month(Now) gives the current month number (1–12), and the catalogue's average price
            ' for that period is the floor compared with Cena_mj.
            Dim PriemernaCena As Decimal = ParagonPolozka.SkladKarta.Katalog.PriemernaCenaZaObdobie(Month(Now))

            If ParagonPolozka.Cena_mj < PriemernaCena Then

                ' Zakázaný blocks the sale and NaOtázku asks for confirmation. Povolený skips the
                ' whole block before the average price is computed.
                Select Case AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PredajPodCenu
                    Case ePredajPodCenu.Zakázaný
                        Info.Vystraha($"Cena položky ""{ParagonPolozka.SkladKarta.Katalog.CisloNazov}"" je menšia ako priemerná skladová cena {PriemernaCena:n2}!")
                        pbSpinEditPolozkaCena.Focus()
                        Return False

                    Case ePredajPodCenu.NaOtázku
                        If Not Info.Yn({$"Cena položky ""{ParagonPolozka.SkladKarta.Katalog.CisloNazov}"" je menšia ako priemerná skladová cena {PriemernaCena:n2}!", "Pokračovať v predaji?"}) Then
                            pbSpinEditPolozkaCena.Focus()
                            Return False
                        End If
                End Select
            End If
        End If

        ' With Tormero set, a card with zero markup at the receipt's price level is rejected.
        ' Returns also need an explicit confirmation that the price and customer card were
        ' checked.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero Then
            Dim KartaPrirazka As Decimal = ParagonPolozka.SkladKarta.DajPrirazkuPodlaCenovejHladiny(Paragon)
            If KartaPrirazka = 0D Then
                Info.Vystraha("Vybraná karta má nulovú prirážku!")
                FocusNaVyhladanie()
                Return False
            End If

            If ParagonPolozka.Vydaj < 0 Then
                If Not Info.Yn("Overil si správnosť ceny a uplatnenie zákazníckej karty?") Then
                    FocusNaVyhladanie()
                    Return False
                End If
            End If
        End If

        If ParagonPolozka.DphSadzba Is Nothing Then
            Info.Vystraha("Položka s chybnou DPH!")
            FocusNaVyhladanie()
            Return False
        End If

        ' The commodity warning appears only when both settings are on and the catalogue has a
        ' tariff entry marked Komodita.
        If AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKomodity And AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PredajKomodity Then
            If ParagonPolozka.SkladKarta.Katalog?.ColnySadzobnik IsNot Nothing Then
                If ParagonPolozka.SkladKarta.Katalog.ColnySadzobnik.Komodita Then
                    If Not Info.Yn({"Upozornenie: položka predaja je komodita!", "Pokračovať v predaji?"}) Then
                        FocusNaVyhladanie()
                        Return False
                    End If
                End If
            End If
        End If

        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.PredajNadDisponStav <> tNastaveniaShopGlobal.ePredajNadStav.Povolit Then
            If ParagonPolozka.SkladKarta.Katalog.Charakter <> eCharakterKarty.Poistka Then
                ' Available stock minus what BlocekPredajZaKartu reports for this card. Example: 5
                ' available and 7 reported gives -2, which triggers the configured rule.
                ' Insurance-type cards are exempt.
                Dim DisponibilnyStav As Decimal = ParagonPolozka.SkladKarta.DisponibilnyStav - BlocekPredajZaKartu(ParagonPolozka.SkladKarta)
                If DisponibilnyStav < 0D Then
                    ' NaOtazku asks for confirmation and Zakazat always blocks. NaHeslo blocks
                    ' unless VeduciHeslo returns True.
                    Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.PredajNadDisponStav
                        Case tNastaveniaShopGlobal.ePredajNadStav.NaOtazku
                            If Not Info.Yn({"Upozornenie: predaj nad disponibilný stav!", "Pokračovať v predaji?"}) Then
                                FocusNaVyhladanie()
                                Return False
                            End If
                        Case tNastaveniaShopGlobal.ePredajNadStav.Zakazat
                            Info.Vystraha("Predaj nad disponibilný stav nie je povolený!")
                            FocusNaVyhladanie()
                            Return False
                        Case tNastaveniaShopGlobal.ePredajNadStav.NaHeslo
                            If uPanelGridShopFiscal.VeduciHeslo(AplikaciaWinEcoSun, FindForm, "SHOP_HESLOSTAVOKAMZITY") = False Then
                                Info.Vystraha("Predaj nad disponibilný stav nie je povolený!")
                                FocusNaVyhladanie()
                                Return False
                            End If
                    End Select
                End If
            End If
        End If

        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.PredajNadOkamStav <> tNastaveniaShopGlobal.ePredajNadStav.Povolit Then
            If ParagonPolozka.SkladKarta.Katalog.Charakter <> eCharakterKarty.Poistka Then
                ' The same rule as above, measured against the immediate stock Stav instead of the
                ' available stock.
                Dim OkamziStav As Decimal = ParagonPolozka.SkladKarta.Stav - BlocekPredajZaKartu(ParagonPolozka.SkladKarta)
                If OkamziStav < 0D Then
                    Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.PredajNadOkamStav
                        Case tNastaveniaShopGlobal.ePredajNadStav.NaOtazku
                            If Not Info.Yn({"Upozornenie: predaj nad okamžitý stav!", "Pokračovať v predaji?"}) Then
                                FocusNaVyhladanie()
                                Return False
                            End If
                        Case tNastaveniaShopGlobal.ePredajNadStav.Zakazat
                            Info.Vystraha("Predaj nad okamžitý stav nie je povolený!")
                            FocusNaVyhladanie()
                            Return False
                        Case tNastaveniaShopGlobal.ePredajNadStav.NaHeslo
                            If uPanelGridShopFiscal.VeduciHeslo(AplikaciaWinEcoSun, FindForm, "SHOP_HESLOSTAVOKAMZITY") = False Then
                                Info.Vystraha("Predaj nad okamžitý stav nie je povolený!")
                                FocusNaVyhladanie()
                                Return False
                            End If
                    End Select
                End If
            End If
        End If

        ' Serial numbers are processed only after every earlier check has passed. A False result
        ' rejects the line.
        If Not VyrobneCislaPolozkaSpracuj() Then
            Info.Vystraha("Výrobné čísla nie sú správne zadané!")
            FocusNaVyhladanie()
            Return False
        End If

        If AplikaciaDataEcoSun.SpolocneAppData.Kaktus Then
            Dim PovoleneSklady As String = String.Empty
            ' An empty or unset list leaves warehouses unrestricted. Otherwise the trimmed setting
            ' string must contain the warehouse Oid as text.
            If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.IsNotEmpty Then PovoleneSklady = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.Trim
            If PovoleneSklady.IsNotEmpty Then
                ' Contains is a plain substring test on the whole setting string, not a match on
                ' separate entries.
                If Not PovoleneSklady.Contains(ParagonPolozka.SkladKarta.Sklad.Oid.ToString) Then
                    Info.Vystraha("Karta nie je z povoleného skladu!")
                    FocusNaVyhladanie()
                    Return False
                End If
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Covers coupon lines only. It sets no focus itself, because PolozkaValidator moves focus to
    ''' search when this returns False.
    ''' </summary>
    Private Function PolozkaValidator_Kupon() As Boolean
        If ParagonPolozka.SkladKarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
            Info.Vystraha("Kupón nie je platný!")
            Return False
        End If

        ' The expiry is compared by date only, so a coupon is still valid on its expiry day.
        If ParagonPolozka.SkladKarta.Katalog.KuponPlatnost.IsNotEmpty AndAlso ParagonPolozka.SkladKarta.Katalog.KuponPlatnost.Date < Date.Today Then
            Info.Vystraha("Platnosť kupónu vypršala!")
            Return False
        End If

        If String.IsNullOrEmpty(ParagonPolozka.NazovPolozky) Then
            Info.Vystraha("Názov kupónu musí byť zadaný!")
            Return False
        End If

        If ParagonPolozka.CenaDph = 0D Then
            Info.Vystraha("Cena kupónu musí byť zadaná!")
            Return False
        End If

        ' The quantity must be exactly +1 (sale) or -1 (redemption). Example: 2 or -0.5 is
        ' rejected.
        If System.Math.Abs(ParagonPolozka.Vydaj) <> 1D Then
            Info.Vystraha("Množstvo pri kupóne môže byť plus alebo mínus jeden!")
            Return False
        End If

        If ParagonPolozka.Vydaj < 0D Then 'predaj kuponu - stav na sklade musia byt mínus jeden vracam kupon
            ' A coupon being redeemed must show stock of exactly -1 on its card. Any other value
            ' is rejected as already used or not yet recorded.
            If ParagonPolozka.SkladKarta.Stav <> -1D Then
                Info.Vystraha("Kupón nemá správny stav na sklade!", "Pravdepodobne už bol použitý, alebo ešte nie je v evidencii!")
                Return False
            End If

            ' Counts StornoPredaj lines on the receipt that match on card Oid, serial number
            ' (case-insensitive) and price. A count above one is treated as a repeated use.
            If Paragon.Polozky.Cast(Of tParagonPol)().Where(Function(c) c.TypPolozky = tParagonPol.eTypPolozky.StornoPredaj AndAlso c.SkladKarta.Oid = ParagonPolozka.SkladKarta.Oid AndAlso c.VyrobneCislo.ToUpper = ParagonPolozka.VyrobneCislo.ToUpper AndAlso c.CenaDph = ParagonPolozka.CenaDph).Count > 1 Then
                Info.Vystraha("Tento kupón je už na bločku použitý!")
                Return False
            End If

            ' A redeemed coupon that passes is retyped as VratenyKupon, and its image is
            ' reassigned to match the new type.
            ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.VratenyKupon
            ObrazokPrirad(ParagonPolozka)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Does nothing on a locked receipt. When FocusZaznam is given, its index in the XPO collection
    ''' is turned into a grid row handle. If that handle is invalid, the selection is left
    ''' unchanged.
    ''' </summary>
    Private Sub PolozkaNova(Optional ByVal FocusZaznam As tParagonPol = Nothing)
        If BlocekZamknuty() Then Exit Sub
        If FocusZaznam IsNot Nothing Then
            Dim FocusZaznamIndex As Integer = CType(pbGridViewPolozky.DataSource, DevExpress.Xpo.XPBaseCollection).BaseIndexOf(FocusZaznam)
            Dim FocusZaznamRowHandle As Integer = pbGridViewPolozky.GetRowHandle(FocusZaznamIndex)
            If Not FocusZaznamRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                pbGridViewPolozky.ClearSelection()
                pbGridViewPolozky.SelectRow(FocusZaznamRowHandle)
                pbGridViewPolozky.FocusedRowHandle = FocusZaznamRowHandle
            End If
        End If
        AnimaciaGrid.StartAnimacie()

        ' Order matters: the new line object must exist before card prices are prepared. Mode,
        ' grid position and binding follow, so that the bound controls show the new line.
        PolozkaDataNova()
        PripravCenyNaKarte()
        OknoMod = eOknoMod.Novy
        pbGridViewPolozky.MoveLast()
        Binduj()
    End Sub

    Private Sub PolozkaDataNova()
        ' Resets the flag for the new line so that no storno price-edit state carries over from
        ' the previous one.
        PrebiehaDovolEditovatCenuADajNaNuFocusAkStorno = False
        ParagonPolozka = New tParagonPol(Uow)
        ParagonPolozka.Paragon = Paragon
        ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Normalna
        ' The starting quantity comes from PocetKusovNasledujucejPolozky. Poradie is computed from
        ' the new line itself.
        ParagonPolozka.Vydaj = PocetKusovNasledujucejPolozky
        ParagonPolozka.Poradie = VratPoradiePolozkaNova(ParagonPolozka)
        ' The line inherits the receipt's frozen discount when it is created.
        ParagonPolozka.ZmrazenaZlava = Paragon.ZmrazenaZlava
        ObrazokPrirad(ParagonPolozka)

        ' Clears the unit lookup so that units from the previous line's card are not offered
        ' before a new card is chosen.
        pbLookUpEditPolozkaMJ.Properties.DataSource = Nothing
    End Sub

End Class
End Namespace
