' Handles closing, paying and fiscal printing of the receipt held in Paragon, plus the
' receipt-level edits around it (individual discounts, customer card, note, identifier, paragon
' number and date, responsible seller). BlocekUzatvorit drives the sequence: recovery from an
' unconfirmed earlier print, validation, printer connection test, creation of the fiscal document,
' a first save, the payment dialog from BlocekUhradit, building the printed note, printing, then
' copying the fiscal numbers back and saving again. The methods share the form's Paragon, Uow,
' Fiscal, OknoMod and the _TlacOK flag, which records a confirmed print across calls. Most editing
' methods first call BlocekZamknuty and stop when it reports the receipt as locked. Option Compare
' Text makes the string comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun



#Region " S blokom "


#Region " Zaklady - uzatvorit, uhradit, zamknute, zlava, zakaznicka karta, poznamka, identifikator, parkovanie "

    ''' <summary>
    ''' Closes the current receipt end to end. When Plusko is True and the form is in new-receipt
    ''' mode, a successful print starts a fresh receipt with a seller and an empty item. Otherwise
    ''' the window switches to closed mode.
    ''' </summary>
    Private Sub BlocekUzatvorit(Optional Plusko As Boolean = False)

        Dim Vysledok As Boolean,
            Linka As String = String.Empty, Poznamka As String = String.Empty,
            frmInfo As ShopPredajKVydaniuInfo = Nothing
        ' Window mode to restore when closing fails. It is taken again at the reset below, after
        ' the recovery branch, so a saved-and-closed receipt does not bring back an older mode.
        Dim AktualnyStavOkna = OknoMod
        Try
            Dim TestPripojenia As Boolean
            Dim Vysledok_FiscalTlacBloku As Boolean
            ' Recovery only runs with the purchases service on, outside training and demo, and
            ' after a fiscal send has started. If _TlacOK says the print was confirmed, the
            ' receipt is saved instead of printed a second time, or the user is warned when its
            ' state never reached "U".
            If NakupySluzba.Zapnute(Uow) Then
                If Not Fiscal.Trening AndAlso Not Fiscal.Demo Then
                    If Paragon.NakupyFiskalZacaty Then
                        If _TlacOK Then
                            If Paragon.Stav <> "U"c Then
                                Call Fw.Win.Info.Vystraha({"Tlač bola potvrdená, ale spracovanie jej údajov zlyhalo. Neodosielajte doklad znova; overte jeho údaje na fiškálnom zariadení."})
                                Exit Sub
                            End If
                            If BlocekUlozit() Then OknoMod = eOknoMod.Uzatvorene
                            Exit Sub
                        Else
                            ' No confirmed result: the user must state that the device did not
                            ' issue the document. Only then does the service mark the receipt as
                            ' unprinted and let a new attempt continue.
                            If Not Fw.Win.Info.Yn({"Predchádzajúca tlač nemá potvrdený výsledok. Overili ste na fiškálnom zariadení, že doklad NEBOL vystavený? Potvrdenie dovolí nový pokus."}) Then
                                Exit Sub
                            Else
                                Try
                                    NakupySluzba.PotvrdNevytlacenyParagon(Paragon)
                                Catch exp As Exception
                                    Call Fw.Win.Info.Vystraha({exp.Message})
                                    Exit Sub
                                End Try
                            End If
                        End If
                    End If
                End If
            End If

            ' Cleared before any new attempt, so an exit from here on without a printed receipt
            ' leaves the flag False.
            _TlacOK = False

            AktualnyStavOkna = OknoMod

            If Not BlocekValidator() Then Exit Sub

            ' The wait indicator wraps only the connection test and is shown only when the fiscal
            ' setting for this device asks for it.
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Fiscal.ADE) Then
                AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisTest, FiscalEcoSun.ZobrazovaneWaitATextTextTest, Me.FindForm)
            End If

            TestPripojenia = Fiscal.TestKomunikacie
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Fiscal.ADE) Then
                AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            End If
            If Not TestPripojenia Then
                Call Fw.Win.Info.Zakaz({"Spojenie s fiškálnou tlačiarňou bolo prerušené!"})
                Exit Sub
            End If

            ' Any pending fiscal document of the matching kind is discarded and a new one is
            ' created, and its ID is copied to EfoxID. A header type outside these two cases
            ' leaves the result False, so the method exits below with EfoxID cleared.
            Select Case Paragon.TypHlavicky
                Case Data.tParagon.eTypHlavicky.Normalna
                    Fiscal.ParagonZahodit()
                    Vysledok_FiscalTlacBloku = Fiscal.ParagonVytvorit()
                    Paragon.EfoxID = Fiscal.Paragon_ID
                Case Data.tParagon.eTypHlavicky.UhradaFaktury
                    Fiscal.ParagonUhradaFaMultiZahodit()
                    Vysledok_FiscalTlacBloku = Fiscal.ParagonUhradaFaMultiVytvorit()
                    Paragon.EfoxID = Fiscal.ParagonUhradaFa_ID
            End Select

            If Not Vysledok_FiscalTlacBloku Then
                Paragon.EfoxID = String.Empty
                Exit Sub
            End If

            ' Card and ticket evaluation runs before the first save, so the saved receipt already
            ' carries their effect before payment.
            ZakaznickaKartaVyhodnotit()
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Duty Then LetenkaVyhodnotit()
            If Not BlocekUlozit() Then Exit Sub

            ' At this point the receipt is already saved. When the device refuses a sale, the
            ' method stops with the receipt stored but unpaid.
            If Not Fiscal.JeMoznyPredaj Then
                Exit Sub
            End If

            Fiscal.DisplaySumaCelkom(Paragon.Celkom, 0)

            ' A cancelled payment dialog ends closing here, and BlocekUhradit has already removed
            ' any payments.
            If Not BlocekUhradit() Then Exit Sub
            Paragon.KontrolaPlatieb()

            Dim Celkom As Decimal = VratBlocekCelkom()
            Dim AVydat As Decimal = VratBlocekVydavok()

            ' Busy mode is also the marker the Finally block checks. Any exit while it is still
            ' set restores the saved mode and hides the wait screen.
            OknoMod = eOknoMod.Zaneprazdnene
            Application.DoEvents()

            ' Example: when nothing is to be given back (AVydat = 0), or the change display is
            ' switched off, only the wait screen appears. Otherwise a non-modal change form
            ' animates while the printer works.
            If AplikaciaDataEcoSun.Nastavenia.GlobalShop.VypnutZaplatitVydat Or AVydat = 0 Then
                SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
            Else
                frmInfo = New ShopPredajKVydaniuInfo(AplikaciaWin, Me, Celkom, AVydat)
                frmInfo.Show()
                frmInfo.ZapniAnimaciu()
                Application.DoEvents()
            End If

            ' The same Poznamka variable goes through each helper in turn, and then to BlocekTlac
            ' as the note printed with the receipt. The order of these calls is the order of the
            ' sections handed to the printer.
            Fiscal.PlatbyDoPoznamky(Paragon, Poznamka)
            Fiscal.ZlavyDoPoznamky(Paragon, Poznamka)
            Fiscal.ZakaznickaKartaDoPoznamky(Paragon, Poznamka)
            Fiscal.PoznamkaDoPoznamky(Paragon, Poznamka)
            Fiscal.IdentifikatorDoPoznamky(Paragon, Poznamka)

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Duty Then Fiscal.LetenkaDoPoznamky(Paragon, Poznamka)

            Fiscal.TerminalDoPoznamky(Paragon, Poznamka)

            ' Only processing of type Desiatka adds a reference to the edited document's Oid.
            If SpracovanieDoklad = eSpracovanieDoklad.Desiatka Then
                Fiscal.DokladVEDoPoznamky(Paragon, EditDoklad.Oid, Poznamka)
            End If
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Fiscal.ADE) Then
                AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisTest, FiscalEcoSun.ZobrazovaneWaitATextTextTest, Me.FindForm)
            End If
            ' The connection is tested again right before printing, because the payment dialog
            ' sits between this test and the first one.
            TestPripojenia = Fiscal.TestKomunikacie
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Fiscal.ADE) Then
                AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            End If

            If TestPripojenia Then
                Try
                    ' A failure in the pre-print service step cancels the print. The change form
                    ' is closed, the wait screen hidden and the window mode restored, and the
                    ' receipt stays saved with its payments.
                    NakupySluzba.PredFiskalnouTlacou(Paragon, Fiscal.Trening, Fiscal.Demo)
                Catch exp As Exception
                    If frmInfo IsNot Nothing Then frmInfo.Close()
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    OknoMod = AktualnyStavOkna
                    Call Fw.Win.Info.Vystraha({exp.Message})
                    Exit Sub
                End Try
                Vysledok = Fiscal.BlocekTlac(Paragon, Linka, Poznamka, "Zaplatené")
            Else
                Call Fw.Win.Info.Zakaz({"Spojenie s fiškálnou tlačiarňou bolo prerušené!"})
                Vysledok = False
            End If

            If Vysledok Then
                ' Set as soon as the print succeeds, before saving. If the save below fails, the
                ' next call takes the recovery branch instead of printing again.
                _TlacOK = True
                Fiscal.DisplaySumaCelkom(Celkom, AVydat)

                ' Fiscal numbers from the device are copied onto the receipt, and Stav "U" marks
                ' it closed. The recovery branch relies on that state.
                Paragon.DatumUzatvorenia = Now
                Paragon.CisloDokladu = Fiscal.Paragon_Cislo
                Paragon.CisloUzavierky = Fiscal.Paragon_CisloDU
                Paragon.TaxisID = Fiscal.Paragon_BlokCHDU
                Paragon.Stav = "U"c
                Paragon.TlacEfox = 1
                Fiscal.NastavParagonuParagonDatumAParagonCislo(Paragon)
                Fiscal.ParagonUzatvorit_NastavUid(Paragon)

                ' Card movements, invoice balance and deposit balance are created only after a
                ' successful print.
                ZakaznickaKartaGenerovatPohyb()
                FakturaGenerovatSaldo()
                ZalohySpracujSaldo()

                ' On a failed save the method returns with _TlacOK still True, leaving the printed
                ' but unsaved receipt to the recovery branch.
                If Not BlocekUlozit() Then
                    If frmInfo IsNot Nothing Then frmInfo.Close()
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    OknoMod = AktualnyStavOkna
                    Exit Sub
                End If

                ' The MNP order is only created for real sales, not in training or demo mode.
                If Not Fiscal.Trening AndAlso Not Fiscal.Demo Then
                    If AplikaciaDataEcoSun.SpolocneAppData.MNP Then ShopObjednavky.VytvoritObjednavkuMNP(AplikaciaDataEcoSun, Paragon.Oid, False, Nothing)
                End If

                ' The change form is hidden and shown again modally, so the cashier must dismiss
                ' it before the window moves on.
                If frmInfo IsNot Nothing AndAlso Not frmInfo.IsDisposed Then
                    frmInfo.VypniAnimaciu()
                    frmInfo.Hide()
                    frmInfo.ShowDialog()
                End If

                If Plusko And EditMod = eEditModShop.Novy Then
                    BlocekNovy()
                    BlocekZodpovednyPridat()
                    PolozkaNova(Nothing)
                Else
                    OknoMod = eOknoMod.Uzatvorene
                End If
            Else
                ' Failed print: the receipt is marked "E" and its payments are deleted. Deposits
                ' are reprocessed only with GarneLin, then the receipt is saved and the window
                ' mode restored.
                Paragon.Stav = "E"c
                Uow.Delete(Paragon.Platby)
                If frmInfo IsNot Nothing AndAlso Not frmInfo.IsDisposed Then frmInfo.Close()
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then ZalohySpracujSaldo()
                BlocekUlozit()
                OknoMod = AktualnyStavOkna
            End If
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        Finally
            ' Runs on every exit path, including the Exit Sub statements above, so the change form
            ' never stays open.
            If frmInfo IsNot Nothing AndAlso Not frmInfo.IsDisposed Then frmInfo.Close()
            If OknoMod = eOknoMod.Zaneprazdnene Then
                OknoMod = AktualnyStavOkna
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Returns True only when the payment dialog ends with OK. Payments are deleted before the
    ''' dialog opens, so it always starts from none, and deleted again on cancel, so no partial
    ''' payments stay on the receipt. The five-cent rounding setting chooses which dialog is used.
    ''' </summary>
    Private Function BlocekUhradit() As Boolean
        Dim Vysledok As Boolean = False

        Uow.Delete(Paragon.Platby)

        If Data.FiscalEcoSun.JeZaokruhlovanieNaPatCentov Then
            Using f = New ShopPredajKVydaniu5c(AplikaciaWinEcoSun, Paragon, ShopPredajKVydaniu5c.eRezimOkna.UzatvoritBlocek)
                Vysledok = f.ShowDialog = DialogResult.OK
            End Using
        Else
            Using f = New ShopPredajKVydaniu(AplikaciaWinEcoSun, Paragon, ShopPredajKVydaniu.eRezimOkna.UzatvoritBlocek)
                Vysledok = f.ShowDialog = DialogResult.OK
            End Using
        End If

        If Not Vysledok Then Uow.Delete(Paragon.Platby)

        Return Vysledok
    End Function


    ''' <summary>
    ''' Returns True and warns when the receipt must not change. The checks run in this order: an
    ''' individual discount is applied, the receipt has been returned, or the receipt is itself a
    ''' return. Only the first match is reported.
    ''' </summary>
    Private Function BlocekZamknuty() As Boolean
        If BlocekZlavaIndividualnaUplatnena() Then
            Call Fw.Win.Info.Vystraha({"Na bloček bola uplatnená individuálna zľava!", "Pred zmenou bločku je potrebné ju najskôr zrušiť."})
            Return True
        ElseIf Paragon.ParagonVratenie IsNot Nothing Then
            Call Fw.Win.Info.Vystraha({"Bloček je vrátený, nie je možná zmena!", String.Format("Bloček vrátenia: uzávierka {0}, číslo {1}.", Paragon.ParagonVratenie.CisloUzavierky, Paragon.ParagonVratenie.CisloDokladu)})
            Return True
        ElseIf Paragon.ParagonVratenieOriginal IsNot Nothing Then
            Call Fw.Win.Info.Vystraha({"Bloček je bločkom vrátenia, nie je možná zmena!", String.Format("Originál bloček: uzávierka {0}, číslo {1}.", Paragon.ParagonVratenieOriginal.CisloUzavierky, Paragon.ParagonVratenieOriginal.CisloDokladu)})
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Dialog start value: the configured default when the receipt has no individual discount (0),
    ''' otherwise its current percent. The configured maximum caps it. After OK the totals are
    ''' refreshed and the item being edited is cancelled.
    ''' </summary>
    Private Sub BlocekZlavaIndividualnaPridat()
        If Not AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaZapnuta Then
            Fw.Win.Info.Vystraha({"Individuálne zľavy nie sú zapnuté v nastaveniach zliav!"})
            Exit Sub
        End If

        If BlocekZamknuty() Then Exit Sub

        Dim Titulok As String,
            PocetPercent As Decimal
        If Paragon.ZlavaIndividualnaPerc = 0 Then
            Titulok = "Nová individuálna zľava na bloček"
            PocetPercent = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaDefault
        Else
            Titulok = "Úprava individuálnej zľavy na bločku"
            PocetPercent = Paragon.ZlavaIndividualnaPerc
        End If

        Dim dlgzlava = New ShopPredajZlava(AplikaciaWinEcoSun, Titulok, PocetPercent, AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaMaximum)
        If dlgzlava.ShowDialog = DialogResult.OK Then
            Paragon.ZlavaIndividualnaPerc = dlgzlava.PercentoZlava
            ZobrazSumaCelkom()
            PolozkaZrusit()
        End If
    End Sub


    ''' <summary>
    ''' The chosen percent goes only to items whose individual discount is still 0. Example: with
    ''' three rows selected, only those three are candidates. With one or no row selected, every
    ''' item on the receipt is.
    ''' </summary>
    Private Sub BlocekZlavaIndividualnaPridatOznacene()
        If Not AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaZapnuta Then
            Fw.Win.Info.Vystraha({"Individuálne zľavy nie sú zapnuté v nastaveniach zliav!"})
            Exit Sub
        End If

        If BlocekZamknuty() Then Exit Sub

        Dim PocetPercent As Decimal
        Dim Titulok = "Hromadná individuálna zľava na položky"
        PocetPercent = AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaDefault
        Dim dlgzlava = New ShopPredajZlava(AplikaciaWinEcoSun, Titulok, PocetPercent, AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaIndividualnaMaximum)
        If dlgzlava.ShowDialog() = DialogResult.OK Then
            Dim selectedRows() As Integer = pbGridViewPolozky.GetSelectedRows()
            If selectedRows.Count > 1 Then
                For Each rowHandle As Integer In pbGridViewPolozky.GetSelectedRows()
                    Dim pol = TryCast(pbGridViewPolozky.GetRow(rowHandle), tParagonPol)
                    If Not pol Is Nothing AndAlso pol.ZlavaIndividPercento = 0 Then pol.ZlavaIndividPercento = dlgzlava.PercentoZlava
                Next

            Else
                For Each pol As tParagonPol In Paragon.Polozky
                    If pol.ZlavaIndividPercento = 0 Then pol.ZlavaIndividPercento = dlgzlava.PercentoZlava
                Next
            End If

            ZobrazSumaCelkom()
            PolozkaZrusit()
        End If
    End Sub


    ''' <summary>
    ''' Collects the items of the two individual-discount item types, used when the discount is
    ''' stored as separate items.
    ''' </summary>
    Private Function BlocekZlavaIndividualnaVratPolozky() As List(Of tParagonPol)
        Return (From pol As tParagonPol In Paragon.Polozky.OfType(Of tParagonPol)() Where pol.TypPolozky = tParagonPol.eTypPolozky.PreIndividZlavu Or pol.TypPolozky = tParagonPol.eTypPolozky.ZlavaIndividualna).ToList()
    End Function


    ''' <summary>
    ''' The permission check applies only when a Panel is present. Both the amount and the percent
    ''' are reset before the items or prices are adjusted.
    ''' </summary>
    Private Sub BlocekZlavaIndividualnaVymazat()
        If Panel IsNot Nothing AndAlso Not Panel.OpravnenieVratenieStorno Then
            Call Fw.Win.Info.Vystraha({"Zrušenie individuálnej zľavy nie je povolené!", String.Format("Nedostatočné oprávnenie používateľa [{0}].", "SHOP_VRATSTORNO")})
            Exit Sub
        End If

        Paragon.ZlavaIndividualnaCelkom = 0
        Paragon.ZlavaIndividualnaPerc = 0

        ' With a discount stored as items, those items are deleted from the session and removed
        ' from the collection, and the remaining ones are renumbered. Otherwise the item prices
        ' are recalculated without the discount.
        If Paragon.ZlavaPolozkou Then
            Dim zoznam_zliav = BlocekZlavaIndividualnaVratPolozky()
            For Each pol As tParagonPol In zoznam_zliav
                pol.Delete()
                Paragon.Polozky.Remove(pol)
            Next
            PoradiePrecislujPolozky()
        Else
            PrepocitajPolozkyIndividualnaZlavaZrusit()
        End If

        ZobrazSumaCelkom()
        PolozkaZrusit()
    End Sub


    Private Sub BlocekZakaznickaKartaVybrat()
        If BlocekZamknuty() Then Exit Sub

        Dim Zakaznik As New ShopPredajZakaznickaKarta(AplikaciaWinEcoSun, Me, Paragon)
        If Zakaznik.ShowDialog = DialogResult.OK Then
            ZakaznickaKartaPrirad(Zakaznik.ZakaznickaKarta)
            ZobrazSumaCelkom()
        End If
    End Sub


    ''' <summary>
    ''' Finds the customer card of the receipt with the given Uid and assigns it. The search first
    ''' uses the current session. When nothing is found there and a date is given, it opens a
    ''' separate session for that date's year. A non-calendar accounting year uses its own Rok name,
    ''' any other case uses the calendar year of pDatum, and the current year is not searched twice.
    ''' </summary>
    Private Sub BlocekZakaznickaKartaNacitatPodlaUid(ByVal pUid As String, ByVal pDatum As Date)
        Dim xpUid As String = pUid
        If xpUid.IsEmpty Then Exit Sub

        Dim qParagon = New XPQuery(Of tParagon)(Uow)
        Dim Blocek As tParagon = (From x As tParagon In qParagon Where x.Uid = xpUid).FirstOrDefault

        Dim xpOid As Guid = Guid.Empty
        If Blocek IsNot Nothing Then
            If Blocek.ZakaznickaKarta IsNot Nothing Then
                xpOid = Blocek.ZakaznickaKarta.Oid
            End If
        ElseIf pDatum.IsNotEmpty Then
            Dim r As AppRok = AplikaciaDataEcoSun.ROTDict.RokPreDatum(pDatum)
            Dim rokStr As String = If(r IsNot Nothing AndAlso Not r.JeKalendarny, r.Rok, pDatum.Year.ToString())
            If rokStr <> AplikaciaDataEcoSun.Rok Then
                Using uow As UnitOfWorkEcoSun = UnitOfWorkEcoSun.DajUowRok(rokStr, AplikaciaDataEcoSun, False, "1")
                    Dim qInoParagon = New XPQuery(Of tParagon)(uow)
                    Dim inyBlocek As tParagon = (From x As tParagon In qInoParagon Where x.Uid = xpUid).FirstOrDefault
                    If inyBlocek IsNot Nothing Then
                        If inyBlocek.ZakaznickaKarta IsNot Nothing Then
                            xpOid = inyBlocek.ZakaznickaKarta.Oid
                        End If
                    End If
                End Using
            End If
        End If
        ' Nothing happens when no card was found, or when the same card is already on the receipt.
        If xpOid = Guid.Empty Then
            Exit Sub
        End If

        If Paragon.ZakaznickaKarta IsNot Nothing AndAlso Paragon.ZakaznickaKarta.Oid = xpOid Then
            Exit Sub
        End If

        ' The card is loaded again by Oid in this form's Uow, so the assigned object belongs to
        ' the current session and not to the disposed one.
        Dim zf As tZakaznickaKarta = Uow.GetObjectByKey(Of tZakaznickaKarta)(xpOid)
        If zf IsNot Nothing Then
            ZakaznickaKartaPrirad(zf)
            ZobrazSumaCelkom()
        End If
    End Sub


    ''' <summary>
    ''' Sums Vydaj over the items whose SkladKarta is this exact card instance (a reference
    ''' comparison). The result is 0 when none match.
    ''' </summary>
    Private Function BlocekPredajZaKartu(ByVal pKarta As tKarta) As Decimal
        Dim vydaj = (From pol As tParagonPol In Paragon.Polozky.OfType(Of tParagonPol)() Where pol.SkladKarta Is pKarta).Sum(Function(x) x.Vydaj)
        Return vydaj
    End Function


    Private Sub BlocekPoznamkaPridat()
        ' The printer's characters per line are passed to the note editor, so the note can fit the
        ' printed width.
        Dim EditPoznamka As ShopParagonPoznamka = New ShopParagonPoznamka(AplikaciaWinEcoSun, Me, Paragon.Poznamka, Fiscal.PocetZnakovNaRiadok)
        If EditPoznamka.ShowDialog = DialogResult.OK Then
            Paragon.Poznamka = EditPoznamka.Poznamka
        End If
    End Sub

    ''' <summary>
    ''' Selected items are marked as frozen, and their individual and quantity discount percents are
    ''' set to 0.
    ''' </summary>
    Private Sub BlocekZmrazitZlavyOznacene()
        If BlocekZamknuty() Then Exit Sub

        For Each selectedRowHandle As Integer In pbGridViewPolozky.GetSelectedRows()
            Dim pol = TryCast(pbGridViewPolozky.GetRow(selectedRowHandle), tParagonPol)
            If pol IsNot Nothing Then
                pol.ZmrazenaZlava = True
                pol.ZlavaIndividPercento = 0
                pol.ZlavaMnozstevnaPercento = 0
            End If
        Next

        ZobrazSumaCelkom()
    End Sub

    ''' <summary>
    ''' Freezes the discounts of the whole receipt, then removes the individual discount through
    ''' BlocekZlavaIndividualnaVymazat, with that method's permission check and recalculation.
    ''' </summary>
    Private Sub BlocekZmrazitZlavyVsetko()
        If BlocekZamknuty() Then Exit Sub

        Paragon.ZmrazenaZlava = True
        BlocekZlavaIndividualnaVymazat()
    End Sub

    Private Sub BlocekIdentifikatorPridat()
        Dim dlgIdent As New ShopPredajIdentifikator(AplikaciaWinEcoSun, Paragon.Identifikator)
        If dlgIdent.ShowDialog = DialogResult.OK Then
            Paragon.Identifikator = dlgIdent.ID
        End If
    End Sub


    Private Sub BlocekParagonPridat()
        ' The dialog starts at 10:00 on the previous day with number 1. OK copies the chosen
        ' number and date onto the receipt.
        Dim dlgParagon As New ShopPredajParagon(AplikaciaWinEcoSun, Me, Now.Date.AddDays(-1).AddHours(10), 1)
        If dlgParagon.ShowDialog = DialogResult.OK Then
            Paragon.ParagonCislo = dlgParagon.Cislo
            Paragon.ParagonDatum = dlgParagon.Datum
        End If
    End Sub


    ''' <summary>
    ''' If no seller is entered, the form closes without asking the user.
    ''' </summary>
    Private Sub BlocekZodpovednyPridat()
        If Not uPanelGridShopFiscal.ZadatPredavaca(AplikaciaWinEcoSun, Me, Paragon) Then
            CloseBezOtazky()
            Exit Sub
        End If
        ZobrazStatusLubovolnyText()
    End Sub

#End Region

#End Region

End Class
End Namespace
