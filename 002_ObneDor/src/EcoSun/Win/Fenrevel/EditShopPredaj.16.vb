' Handles the point-of-sale receipt screen's processing of the current receipt line
' (ParagonPolozka on Paragon), together with related editor and warehouse handling. Deposits have
' two steps. ZalohyPolozkaSpracuj runs dialogs and records a received or redeemed deposit in the
' shared Zaloha object. ZalohySpracujSaldo later reads that state to build the ledger record and
' its lines. Unit-of-measure changes rebind the quantity editors and recalculate prices. Other
' routines apply reduced VAT, collect serial numbers, reset the line when the warehouse changes
' and place popups. The GarneLin setting switches on extra deposit rules throughout.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Csh
Imports ObneDor.EcoSun.Win.Inventura
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win.Sal
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditShopPredaj
        Inherits bXtraFormEcoSun

#Region " Premenne "

#End Region

#Region " Zaloha "


        ''' <summary>
        ''' Decides whether the current line may proceed. A line whose stock card is not the
        ''' configured deposit card returns True at once. Otherwise the sign of the quantity editor
        ''' chooses between receiving and redeeming a deposit, each through its own dialog.
        ''' </summary>
        Private Function ZalohyPolozkaSpracuj() As Boolean

            ' When GarneLin is on, a refused or cancelled deposit returns False and blocks the
            ' line. Otherwise those same paths return True, and the line goes through as an
            ' ordinary item.
            Dim ZalohaZakazPrekladne = (Not Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin)

            ' A line with no stock card, or no current line at all, is never treated as a deposit.
            If ParagonPolozka?.SkladKarta Is Nothing Then Return True

            ' ZZP 10 je mozny spravit iba jednu zalohu na jeden paragon.
            If AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZalohyNeskladovaOid.IsEmpty Then Return True

            ' Oids are compared here, while the duplicate check below compares SkladKarta
            ' references.
            If ParagonPolozka.SkladKarta.Oid <> AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZalohyNeskladovaOid Then Return True

            If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
                ' With GarneLin, the deposit card may appear on only one line of the receipt.
                ' SkladKarta is compared by reference.
                If Paragon.Polozky.Cast(Of tParagonPol).Where(Function(p) p IsNot ParagonPolozka AndAlso p.SkladKarta Is ParagonPolozka.SkladKarta).Any Then
                    Info.Zakaz("Na bločku môže byť záloha len na jednej položke!")
                    Return ZalohaZakazPrekladne
                End If
            End If

            ' Quantity and price come from the editors rather than from ParagonPolozka, so the
            ' values being typed decide the case.
            Dim lMnozstvo As Decimal = Convert.ToDecimal(pbSpinEditPolozkaMnozstvo.EditValue)
            Dim lCena As Decimal = Convert.ToDecimal(pbSpinEditPolozkaCena.EditValue)

            ' Under GarneLin, the configured deposit organisation is preselected. If no row
            ' matches that Oid, FirstOrDefault passes Nothing to SetOrganizacia.
            If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
                Dim o = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZalohyOrganizacia
                If o <> Guid.Empty Then
                    Zaloha.SetOrganizacia((From lx In New XPQuery(Of tOrganizacia)(Uow) Where lx.Oid = o).FirstOrDefault)
                End If
            End If

            ' Quantity 1 receives a deposit, quantity -1 redeems one, and quantity 0 falls to Case
            ' Else.
            Select Case lMnozstvo

                Case Is > 0
                    ' ----------------------------------------------------------------------------------------------------
                    ' Mnozstvo je kladne -> prijem zalohy.
                    ' ----------------------------------------------------------------------------------------------------

                    '------------------------------------------------------------------------------------------------------
                    ' Zalozit novu zalohu.
                    Dim win = New ShopPredajZalohaPridat(AplikaciaWinEcoSun, Me, Paragon, Zaloha.Organizacia, If(Zaloha.Suma = 0, lCena, Zaloha.Suma))
                    ' The dialog proposes Zaloha.Suma, or the line price when that is zero. For
                    ' example, Suma 0 and price 12.50 open the dialog with 12.50.
                    If win.ShowDialog() = DialogResult.OK Then

                        ' Ulozi zalohu.
                        ParagonPolozka.NazovPolozky = ZalohyPolozkaSpracujNazov(ParagonPolozka, Zaloha.CisloStr, eSaldoPolTyp.Predpis, win.Kod)
                        ' The amount confirmed in the dialog replaces the typed price as the
                        ' line's gross price.
                        ParagonPolozka.CenaDph = win.Suma
                        Zaloha.Prijat(win.Organizacia, win.Suma, win.Kod)
                        ' Zaloha.ParagonPol is linked only under GarneLin. ZalohySpracujSaldo
                        ' reads it in that same mode to split out VAT and rename the line.
                        If Zaloha.OK Then
                            If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
                                Zaloha.SetParagonPol(ParagonPolozka)
                            End If
                        End If
                    Else
                        ' Zrusena zaloha vyskocenim vytvarajuceho dialogu.
                        ' Nastavit objekt zalohy do pociatocneho stavu.
                        Zaloha.Zrusit()
                        Return ZalohaZakazPrekladne
                    End If

                Case Is < 0
                    ' ----------------------------------------------------------------------------------------------------
                    ' Mnozstvo je zaporne -> vydaj zalohy.
                    ' ----------------------------------------------------------------------------------------------------
                    Dim win = New ShopPredajZalohaVybrat(AplikaciaWinEcoSun, Me, Uow)

                    Dim kod As String = String.Empty
                    ' The code stays empty unless GarneLin is on and the user confirms a text. An
                    ' entered code pre-filters the selection dialog and is also appended to the
                    ' line name.
                    If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then If Info.ZadajText("Zadajte var. symbol/kód zálohy", "", kod, "", False) Then win.VarSymbolPreFilter = kod

                    If win.ShowDialog = DialogResult.OK Then
                        ' Ulozi vybranu zalohu.
                        If win.Saldo Is Nothing Then
                            ' Confirming the dialog without choosing a ledger record is handled
                            ' like a cancel.
                            Zaloha.Zrusit()
                            Return ZalohaZakazPrekladne
                        End If

                        ParagonPolozka.NazovPolozky = ZalohyPolozkaSpracujNazov(ParagonPolozka, win.Saldo.VarSymbol, eSaldoPolTyp.Úhrada, kod)
                        ' The redeemed line takes the amount originally prescribed on the chosen
                        ' deposit record.
                        ParagonPolozka.CenaDph = win.Saldo.Predpis

                        Zaloha.Pouzit(win.Saldo)

                        If Zaloha.OK Then
                            If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
                                Zaloha.SetParagonPol(ParagonPolozka)
                            End If
                        End If

                    Else
                        ' Vyber zalohy zruseny vyskocenim vytvarajuceho dialogu alebo ziadanim pouzit inu polozku ako zalohu.

                        ' Nastavit objekt zalohy do pociatocneho stavu.
                        Zaloha.Zrusit()
                        Return ZalohaZakazPrekladne
                    End If

                ' A zero quantity is neither a receipt nor a redemption.
                Case Else


                    Return ZalohaZakazPrekladne
            End Select

            ' Reached after either dialog closes with OK and a result; the return value does not
            ' depend on Zaloha.OK.
            Return True


        End Function

        ''' <summary>
        ''' Podla potreby zalozi saldo zalohy a zaznamena prijem alebo vydaj zalohy.
        ''' </summary>
        ''' 
        Private Sub ZalohySpracujSaldo()

            ' Runs only for a deposit that ZalohyPolozkaSpracuj left in a valid state.
            If Zaloha Is Nothing Then Exit Sub
            If Not Zaloha.OK Then Exit Sub

            Dim lSaldo As tSaldo

            ' Prijate and Pouzite are checked separately, so both branches run if both flags are
            ' set.
            If Zaloha.Prijate Then
                lSaldo = New tSaldo(Uow)

                lSaldo.OidZdroj = Paragon.Oid                                          ' Zdroj saldo.
                lSaldo.Tabulka = Paragon.GetType.ToString                              ' Zdroj saldo.
                lSaldo.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok                  ' Zdroj saldo.
                lSaldo.Datum = Paragon.Datum                                           ' Datum saldo.
                lSaldo.VarSymbol = Zaloha.CisloStr                                     ' Cislo zalohy ako variabilny symbol.
                ' CisloStr must hold a whole number, or Convert.ToInt64 throws.
                lSaldo.CisloDokladu = Convert.ToInt64(Zaloha.CisloStr)                 ' Cislo zalohy na pouzitie v polozkach.
                lSaldo.Organizacia = Zaloha.Organizacia                                ' Organizacia saldo. Povinna.
                lSaldo.Zodpovedny = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)  ' Zodpovedny saldo.
                lSaldo.Typ = eTypNorritec.Zalohy                                     ' Typ saldo.
                lSaldo.Agenda = eSaldoAgenda.FenrevelZalohyPredaj                               ' Agenda saldo.
                lSaldo.ManualneZadane = True

                If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then

                    ' The daily-closing HS from the shop settings is attached only when a matching
                    ' row exists.
                    Dim hs As tHS = (From lx In New XPQuery(Of tHS)(Uow) Where lx.Oid = AplikaciaDataEcoSun.Nastavenia.PocitacShop.UzavierkaDennaHS.Oid).FirstOrDefault
                    If hs IsNot Nothing Then
                        lSaldo.HS = hs
                    End If

                    ' Under GarneLin, the deposit code replaces the deposit number as the variable
                    ' symbol. CisloDokladu still carries the number.
                    lSaldo.VarSymbol = Zaloha.Kod

                    ' Despite its name, this holds the VAT part of the deposit line: gross minus
                    ' net. For example, 12.00 - 10.00 = 2.00, which is stored as the ledger
                    ' entry's VAT. Zaloha.ParagonPol is set only under GarneLin, which is the same
                    ' condition that guards this block.
                    Dim paragonpolCenaBezDph = Zaloha.ParagonPol.CenaDph - Zaloha.ParagonPol.CenaBezDph

                    lSaldo.Dph = paragonpolCenaBezDph
                    ' This replaces the name that ZalohyPolozkaSpracujNazov gave the line with the
                    ' document number and variable symbol.
                    Zaloha.ParagonPol.NazovPolozky = $"Prijatá záloha. Číslo dokladu: {lSaldo.CisloDokladu}; VS/Kód: {lSaldo.VarSymbol}"

                End If

                ' Vytvorit polozku saldo zalohy.
                ZalohySpracujSaldoPol(lSaldo, eSaldoPolTyp.Predpis, Zaloha.Suma, Zaloha.CisloStr, lSaldo.Datum)
            End If

            ' A redemption reuses the ledger record chosen in the selection dialog and adds a
            ' payment line for its full prescribed amount.
            If Zaloha.Pouzite Then
                ' Zistenie saldo zalohy na pouzitie.
                lSaldo = Zaloha.Saldo
                If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
                    ' The line name shows the chosen record's document number and variable symbol.
                    Zaloha.ParagonPol.NazovPolozky = $"Použitá záloha. Číslo dokladu: {lSaldo.CisloDokladu}; VS/Kód: {lSaldo.VarSymbol}"
                End If

                ' Vytvorit polozku saldo zalohy.
                ZalohySpracujSaldoPol(lSaldo, eSaldoPolTyp.Úhrada, lSaldo.Predpis, Zaloha.CisloStr, Now)
            End If

        End Sub


        ''' <summary>
        ''' Builds a deposit line name. It starts from the line's current name and replaces it with
        ''' catalog Nazov2 for a receipt or Nazov3 for a redemption when that text is not empty.
        ''' Under GarneLin it appends the code in parentheses, then formats with pCislo. For
        ''' example, template "Záloha {0}", code "AB" and number "15" give "Záloha 15 (AB)".
        ''' </summary>
        Private Function ZalohyPolozkaSpracujNazov(pPolozka As tParagonPol, pCislo As String, pTyp As eSaldoPolTyp, pKod As String) As String

            Dim lNazov1 As String = String.Empty
            Dim lNazov2 As String = String.Empty

            lNazov2 = pPolozka.NazovPolozky

            Select Case pTyp

                Case eSaldoPolTyp.Predpis
                    lNazov1 = pPolozka.Katalog?.Nazov2

                Case eSaldoPolTyp.Úhrada
                    lNazov1 = pPolozka.Katalog?.Nazov3

            End Select

            If lNazov1.IsNotEmpty Then
                lNazov2 = lNazov1
            End If

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
                If pKod.IsNotEmpty Then
                    lNazov2 = $"{lNazov2} ({pKod})"
                End If
            End If

            ' String.Format treats braces in the name or code as placeholders, and {0} receives
            ' pCislo.
            Return String.Format(lNazov2, pCislo)

        End Function

        ''' <summary>
        ''' Vytvori polozku norritec zalohy a prida ju do norritec.
        ''' </summary>
        Private Sub ZalohySpracujSaldoPol(pSaldo As tSaldo, pTypSaldo As eSaldoPolTyp, pSuma As Decimal, pCisloDokladu As String, pDatum As Date)

            ' Creates one ledger line in the ledger record's own unit of work and copies its
            ' source reference. The amount goes into Predpis for a receipt or Uhrada for a
            ' redemption. CisloDokladu must be numeric for Convert.ToInt64.
            Dim lSaldoPol As New tSaldoPol(pSaldo.Uow)

            lSaldoPol.OidZdroj = pSaldo.OidZdroj
            lSaldoPol.Tabulka = pSaldo.Tabulka
            lSaldoPol.RokZdroja = pSaldo.RokZdroja
            lSaldoPol.Typ = pTypSaldo
            lSaldoPol.Datum = pDatum
            lSaldoPol.CisloDokladu = Convert.ToInt64(pCisloDokladu)
            lSaldoPol.UctovaneInde = True
            lSaldoPol.FormaUhrady = eFormaUhrady.HOT
            lSaldoPol.DruhPlatidla = eDruhPlatidla._0_BezPlatidla

            Select Case pTypSaldo

                Case eSaldoPolTyp.Predpis
                    lSaldoPol.Predpis = pSuma

                Case eSaldoPolTyp.Úhrada
                    lSaldoPol.Uhrada = pSuma

            End Select

            pSaldo.Polozky.Add(lSaldoPol)

        End Sub

#End Region

#Region " Spracovanie J.P. "

        ''' <summary>
        ''' Moves a normal line that has a VAT rate onto the reduced rate that Fiscal.VratZnizenuDPH
        ''' returns. It exits when no such rate exists.
        ''' </summary>
        Private Sub PolozkaSoSebou()

            If ParagonPolozka?.DphSadzba Is Nothing Then Exit Sub

            If Not ParagonPolozka.TypPolozky = tParagonPol.eTypPolozky.Normalna Then Exit Sub

            Dim lZnizenaDPH = Fiscal.VratZnizenuDPH(Uow, 5D)
            If lZnizenaDPH Is Nothing Then Exit Sub

            ' The gross price is read before the rate changes and written back afterwards, so the
            ' line keeps its earlier CenaDph whatever the rate setter recalculated.
            Dim lCena = ParagonPolozka.CenaDph


            ParagonPolozka.DphSadzba = lZnizenaDPH
            ParagonPolozka.CenaDph = lCena

        End Sub

#End Region

#Region " Vyrobne cisla "

        ''' <summary>
        ''' Returns True when serial numbers do not apply: no catalog, the module is off, or the
        ''' catalog item has none. Otherwise it opens the serial-number editor in insert mode and
        ''' returns True only if the user confirms.
        ''' </summary>
        Private Function VyrobneCislaPolozkaSpracuj() As Boolean
            If ParagonPolozka?.SkladKarta?.Katalog Is Nothing Then Return True
            If Not AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyrCisla Then Return True
            If Not ParagonPolozka.SkladKarta.Katalog.MaVyrobneCisla Then Return True

            Dim win = New EditVyrobneCisla(Me.AplikaciaWin, ParagonPolozka, False)
            win.NastavReadOnlyPrvky(Fw.Win.EditMod.Insert)
            Return win.ShowDialogSun(Me) = DialogResult.OK
        End Function

#End Region

#Region " Merna jednotka "

        Private Sub pbLookUpEditPolozkaMJ_Validated(sender As Object, e As EventArgs) Handles pbLookUpEditPolozkaMJ.Validated
            ' BeginInvoke posts the update to the message queue, so it runs after the Validated
            ' event has finished.
            Me.BeginInvoke(New DelAktualizujMJ(AddressOf AktualizujMJ))
        End Sub

        Private Sub AktualizujMJ()

            If ParagonPolozka Is Nothing Then Exit Sub
            If Not DataSpolFun.MaHodnotu(pbLookUpEditPolozkaMJ.EditValue) Then Exit Sub

            ' The quantity is read before the bindings change, so it can be written back into
            ' whichever field the editor is bound to afterwards.
            Dim lKusy As Decimal = Convert.ToDecimal(pbSpinEditPolozkaMnozstvo.EditValue)

            If pbLookUpEditPolozkaMJ.Properties.DataSource IsNot Nothing Then
                If DataSpolFun.MaHodnotu(pbLookUpEditPolozkaMJ.EditValue) Then
                    ' Takes the unit-price variant whose unit matches the chosen unit. An entry
                    ' without a unit clears MJPV, but the loop goes on, so a later match still
                    ' wins. With no match and no such entry, MJPV keeps its previous value.
                    For Each lMjPv As MJPVforList In CType(pbLookUpEditPolozkaMJ.Properties.DataSource, List(Of MJPVforList))
                        If lMjPv.MJ IsNot Nothing Then
                            If CType(pbLookUpEditPolozkaMJ.EditValue, tMJ).Oid = lMjPv.MJ.Oid Then
                                ParagonPolozka.MJPV = lMjPv.MJpv
                                Exit For
                            End If
                        Else
                            ParagonPolozka.MJPV = Nothing
                        End If
                    Next
                End If
            End If

            ParagonPolozka.MJ = If(DataSpolFun.MaHodnotu(pbLookUpEditPolozkaMJ.EditValue), CType(pbLookUpEditPolozkaMJ.EditValue, tMJ), Nothing)

            ' A unit-type variant that has price calculation recalculates the line price from
            ' Cena_mj, as gross or net depending on how the document calculates VAT. Other cases
            ' reload prices from the stock card and catalog.
            If ParagonPolozka.MJPV IsNot Nothing AndAlso ParagonPolozka.MJPV.Typ = eTypMJ.MJ AndAlso Not ParagonPolozka.MJPV.VypocetCeny = eVypocetCenyMJPV.NeniVypocet Then
                ParagonPolozka.ZalohaCenaMJ()
                If ParagonPolozka.DokladFenrevelShop.DphVypocetTyp() = eDphVypocet.Zhora Then
                    ParagonPolozka.CenaDph = ParagonPolozka.MJPV.PrepocitajCenu(ParagonPolozka.Cena_mj, ParagonPolozka, eDphVypocet.Zhora, False)
                Else
                    ParagonPolozka.CenaBezDph = ParagonPolozka.MJPV.PrepocitajCenu(ParagonPolozka.Cena_mj, ParagonPolozka, eDphVypocet.Zdola, False)
                End If
            Else
                ParagonPolozka.NastavPredajneNakupneCeny(ParagonPolozka.SkladKarta, ParagonPolozka.Katalog)
            End If

            PrepoctyOasis.VypocitajCenyZhora(ParagonPolozka.CenaBezDph, ParagonPolozka.CenaDph, ParagonPolozka.DphSadzba, eCharakterCeny.Maloobchodná, AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieCena, False)

            ' Pending edits are committed to the line before the editors are rebound.
            Me.BindingContext(Paragon.Polozky).EndCurrentEdit()

            ' Without packaging, the main editor edits Vydaj and the second editor edits Vydaj_mj
            ' or Vydaj. With packaging, the main editor edits Balenie and the second edits Vydaj.
            If Not ParagonPolozka.MJPVJeBalenie Then
                SetCalcEditKusyBinding("Vydaj", lKusy)
                If ParagonPolozka.MJPV?.Typ = eTypMJ.MJ Then
                    SetCalcEditKusyMjBinding("Vydaj_mj")
                Else
                    SetCalcEditKusyMjBinding("Vydaj")
                End If
            Else
                SetCalcEditKusyMjBinding("Vydaj")
                SetCalcEditKusyBinding("Balenie", lKusy)
            End If

            NastavMaskuMnozstvo()
            ParagonPolozka.PrepocetMJ(False)
            ZobrazStatusCenaMJ(False)
            ZobrazStatusKartaStav(False)
            ZobrazStatusLubovolnyTextPolozky(False)
            MJPVZapnut(False)

        End Sub

        ''' <summary>
        ''' An indivisible unit allows whole numbers only ("n0"). Otherwise the decimals follow
        ''' ZaokruhlenieMnozstvo; for example, 3 gives "n3". The second editor follows the variant's
        ''' reference unit.
        ''' </summary>
        Private Sub NastavMaskuMnozstvo()

            If ParagonPolozka?.MJ IsNot Nothing AndAlso ParagonPolozka.MJ.Nedelitelna Then
                pbSpinEditPolozkaMnozstvo.Properties.Mask.EditMask = "n0"
            Else
                pbSpinEditPolozkaMnozstvo.Properties.Mask.EditMask = String.Format("n{0}", Convert.ToInt32(AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieMnozstvo))
            End If

            If ParagonPolozka?.MJPV?.ReferencnaMJ IsNot Nothing AndAlso ParagonPolozka.MJPV.ReferencnaMJ.Nedelitelna Then
                pbSpinEditPolozkaMnozstvoMJPV.Properties.Mask.EditMask = "n0"
            Else
                pbSpinEditPolozkaMnozstvoMJPV.Properties.Mask.EditMask = String.Format("n{0}", Convert.ToInt32(AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieMnozstvo))
            End If

        End Sub

#End Region

#Region " Zmeny "

#Region " Nastavenie bindingov "

        ''' <summary>
        ''' Rebinds the quantity editor only when its first binding points at another field, and
        ''' then stores Kusy in Pole. An editor with no binding is left unbound and no value is
        ''' written.
        ''' </summary>
        Private Sub SetCalcEditKusyBinding(Pole As String, Kusy As Decimal)
            If pbSpinEditPolozkaMnozstvo.DataBindings.Count > 0 Then
                If pbSpinEditPolozkaMnozstvo.DataBindings(0).BindingMemberInfo.BindingField <> Pole Then
                    pbSpinEditPolozkaMnozstvo.DataBindings.Remove(pbSpinEditPolozkaMnozstvo.DataBindings(0))
                    SpolFun.BindXpoTextEdit(pbSpinEditPolozkaMnozstvo, Pole, Paragon.Polozky, ParagonPolozka, False)
                End If
                ParagonPolozka.SetMemberValue(Pole, Kusy)
            End If
        End Sub

        ''' <summary>
        ''' Unlike SetCalcEditKusyBinding, this adds a binding when none exists and writes no value.
        ''' </summary>
        Private Sub SetCalcEditKusyMjBinding(Pole As String)
            If pbSpinEditPolozkaMnozstvoMJPV IsNot Nothing Then
                If pbSpinEditPolozkaMnozstvoMJPV.DataBindings.Count > 0 Then
                    If pbSpinEditPolozkaMnozstvoMJPV.DataBindings(0).BindingMemberInfo.BindingField <> Pole Then
                        pbSpinEditPolozkaMnozstvoMJPV.DataBindings.Remove(pbSpinEditPolozkaMnozstvoMJPV.DataBindings(0))
                        SpolFun.BindXpoTextEdit(pbSpinEditPolozkaMnozstvoMJPV, Pole, Paragon.Polozky, ParagonPolozka, False)
                    End If
                Else
                    SpolFun.BindXpoTextEdit(pbSpinEditPolozkaMnozstvoMJPV, Pole, Paragon.Polozky, ParagonPolozka, False)
                End If
            End If
        End Sub

#End Region

#End Region

#Region " Sklad "

        ''' <summary>
        ''' Acts only on a normal close that selects a warehouse other than the remembered one,
        ''' compared by reference. It stores that warehouse, then applies the change synchronously.
        ''' The price columns of the open grid window for this agenda are then refreshed.
        ''' </summary>
        Private Sub pbLookUpEditXpcSklad_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles pbGridLookUpEditXnoSklad.CloseUp
            If e.CloseMode = PopupCloseMode.Normal Then
                If e.Value IsNot Nothing AndAlso TypeOf e.Value Is tSklad AndAlso Not CType(e.Value, tSklad) Is SkladStaraHodnota Then
                    SkladStaraHodnota = CType(e.Value, tSklad)
                    Me.Invoke(New DelZmenaSkladu(AddressOf ZmenaSkladu), SkladStaraHodnota)

                    Dim lForm = Me.AplikaciaWin.VratOtvoreneOkno(Agenda)
                    Dim lGrid = CType(lForm, GridKarta)
                    If lGrid?.UPanelGridKarta IsNot Nothing Then
                        lGrid.UPanelGridKarta.ObnovStlpceCeny()
                    End If

                End If
            End If
        End Sub

        ''' <summary>
        ''' Limits the card search to the chosen warehouse, then discards the current line and
        ''' starts a new one, so no line keeps data from the previous warehouse.
        ''' </summary>
        Private Sub ZmenaSkladu(pSklad As tSklad)

            pbGridLookUpEditXnoSklad.EditValue = pSklad

            'Zmenime aj vo vyhladavacom okne
            If pbSearchLookUpEditKartaVyhladat IsNot Nothing Then _
                pbSearchLookUpEditKartaVyhladat.UpdateWhere(
                CriteriaOperator.Parse($"Sklad.{NameOf(pSklad.Oid)} = ?", pSklad.Oid))



            PolozkaZrusit()
            PolozkaNova(Nothing)

        End Sub

#End Region

#Region " Usporiadanie "

        ''' <summary>
        ''' When centred, the popup is placed at Left + Width/2 - 150, 70 below the form's top. For
        ''' example, Left 100 and Width 800 give x = 350. Otherwise it uses the mouse position in
        ''' screen coordinates.
        ''' </summary>
        Private Function VratPopupPoziciu(pStred As Boolean) As Point
            If pStred Then
                Return New Point(Me.Left + CInt(Me.Width / 2) - 150, Me.Top + 70)
            End If
            Return Control.MousePosition
        End Function

#End Region

    End Class

End Namespace
