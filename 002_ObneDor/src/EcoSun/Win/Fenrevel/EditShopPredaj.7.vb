' Handles keyboard shortcuts and scale events for the receipt-entry form, and keeps its editors
' and status bar in step with the current receipt (Paragon) and the item being entered
' (ParagonPolozka). Each BoloStlacene handler decides from the state of the search box, the items
' grid and the enabled buttons which receipt action to run. Each handler reports back through the
' ByRef VyprazdnitBuffer flag whether the caller should clear its key buffer. ZobrazSumaCelkom
' recalculates the receipt and then refreshes the total label and the receipt-level status items.
' Option Compare Text makes every string comparison here case-insensitive, including the
' label-text check in ZobrazSumaCelkom.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Plus works only when the receipt has items. If the search box is active and empty, it drops
    ''' the half-entered item and closes the receipt. In browse or external mode it closes the
    ''' receipt only while the close button is enabled.
    ''' </summary>
    Private Sub BoloStlacenePlus(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Plus")
        VyprazdnitBuffer = True
        If Not PolozkyExistuju Then
            Exit Sub
        End If
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                PolozkaZrusit()
                BlocekUzatvorit(True)
                Exit Sub
            End If
        End If
        If (OknoMod = eOknoMod.Prezeranie _
            Or OknoMod = eOknoMod.Externe) And pbSimpleButtonBlocekUzatvorit.Enabled Then
            BlocekUzatvorit(True)
        End If
    End Sub

    ''' <summary>
    ''' End saves the receipt either from an empty active search box or in browse or external mode.
    ''' A successful save cannot be followed by a second save: the first path closes the form when
    ''' pbSimpleButtonBlocekZrusit is enabled, and the second path requires that same button.
    ''' VyprazdnitBuffer stays unchanged when neither path applies.
    ''' </summary>
    Private Sub BoloStlaceneEnd(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček End")
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                VyprazdnitBuffer = True
                PolozkaZrusit()
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero Then
                    ZakaznickaKartaGenerovatPohyb()
                End If
                ' Any failure from here on stops the save and keeps the form open. The card
                ' movement for Tormero is generated before validation.
                If BlocekUlozitValidator() = False Then
                    Exit Sub
                End If

                ' BonovaKniha runs after validation and before the save. If BlocekUlozit then
                ' fails, the method exits and the form stays open.
                BonovaKniha()

                If BlocekUlozit() = False Then
                    Exit Sub
                End If
                If pbSimpleButtonBlocekZrusit.Enabled Then
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        ' Browse and external modes save and close without needing the search box to be empty, but
        ' only while the cancel button is enabled.
        If (OknoMod = eOknoMod.Prezeranie _
            Or OknoMod = eOknoMod.Externe) And pbSimpleButtonBlocekZrusit.Enabled Then
            VyprazdnitBuffer = True
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero Then
                ZakaznickaKartaGenerovatPohyb()
            End If
            If BlocekUlozitValidator() = False Then
                Exit Sub
            End If
            BonovaKniha()

            If BlocekUlozit() = False Then
                Exit Sub
            End If
            Me.Close()
        End If
    End Sub

    Private Sub BoloStlaceneAlt_I(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Alt+I")
        VyprazdnitBuffer = True
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                If PolozkyExistuju Then
                    BlocekZlavaIndividualnaPridat()
                    Exit Sub
                End If
            End If
        End If
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekZlavaIndividualnaPridat()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub BoloStlaceneCtrl_Alt_I(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Ctrl+Alt+I")
        VyprazdnitBuffer = True
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                If PolozkyExistuju Then
                    BlocekZlavaIndividualnaPridatOznacene()
                    Exit Sub
                End If
            End If
        End If

        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekZlavaIndividualnaPridatOznacene()
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Delete is the only handler here that sets VyprazdnitBuffer to False. It voids the focused
    ''' item only when the items grid has focus and editing is enabled; otherwise the key is left
    ''' alone.
    ''' </summary>
    Private Sub BoloStlaceneDelete(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Delete")
        VyprazdnitBuffer = False
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                PolozkaStorno()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alt+N adds an individual discount to a single item, and only from the focused grid. It has
    ''' no path from the search box.
    ''' </summary>
    Private Sub BoloStlaceneAlt_N(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Alt+N")
        VyprazdnitBuffer = True
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                PolozkaZlavaIndividualnaPridat()
                Exit Sub
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alt+P adds a receipt note under the same conditions as the other receipt-level shortcuts: an
    ''' empty active search box, or a focused grid with editing enabled.
    ''' </summary>
    Private Sub BoloStlaceneAlt_P(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Alt+P")

        VyprazdnitBuffer = True
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                BlocekPoznamkaPridat()
                Exit Sub
            End If
        End If
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekPoznamkaPridat()
                Exit Sub
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alt+S adds a receipt identifier. The entry conditions are the same as for Alt+P.
    ''' </summary>
    Private Sub BoloStlaceneAlt_S(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Alt+S")
        VyprazdnitBuffer = True
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                BlocekIdentifikatorPridat()
                Exit Sub
            End If
        End If

        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekIdentifikatorPridat()
                Exit Sub
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Alt+Z freezes discounts only on the marked items, and only from the focused grid.
    ''' </summary>
    Private Sub BoloStlaceneCtrl_Alt_Z(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Ctrl+Alt+Z")
        VyprazdnitBuffer = True
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekZmrazitZlavyOznacene()
                Exit Sub
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alt+Z freezes discounts on the whole receipt. When it is triggered from the search box, it
    ''' also drops the pending item and starts a new empty one (PolozkaNova(Nothing)), so entry
    ''' continues with fresh item fields.
    ''' </summary>
    Private Sub BoloStlaceneAlt_Z(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Alt+Z")
        VyprazdnitBuffer = True
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                BlocekZmrazitZlavyVsetko()
                PolozkaZrusit()
                PolozkaNova(Nothing)
                Exit Sub
            End If
        End If
        If pbGridViewPolozky.IsFocusedView Then
            If pbSimpleButtonPolozkaUpravit.Enabled Then
                BlocekZmrazitZlavyVsetko()
                Exit Sub
            Else
            End If
        End If
    End Sub

    Private Sub BoloStlaceneF3(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček F3")
        VyprazdnitBuffer = True
        ' F3 always opens the price popup, with no conditions on focus or mode.
        ZobrazPopupCeny()
    End Sub

    Private Sub BoloStlaceneF6(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček F6")
        VyprazdnitBuffer = True
        ' The subtotal sent to the fiscal display is the same value the total label shows: Celkom
        ' minus ZlavaIndividualnaNarok. Prepocet is not called first, so the value reflects the
        ' last recalculation.
        Fiscal.DisplayMedziSucet(Paragon.Celkom - Paragon.ZlavaIndividualnaNarok, "Medzisúčet")
    End Sub

    Private Sub BoloStlaceneF8(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček F8")
        VyprazdnitBuffer = True
        Fiscal.ZasuvkaOtvorit()
    End Sub

    Private Sub BoloStlaceneF10(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček F10")
        VyprazdnitBuffer = True
        ZobrazPopupSummary(True)
    End Sub

    ''' <summary>
    ''' Up arrow cancels the pending item only while the warehouse lookup editor is being edited.
    ''' Otherwise the flag is not touched.
    ''' </summary>
    Private Sub BoloStlaceneSipkaHore(ByRef VyprazdnitBuffer As Boolean)
        If pbGridLookUpEditXnoSklad.IsEditorActive Then
            VyprazdnitBuffer = True
            PolozkaZrusit()
        End If
    End Sub

    ''' <summary>
    ''' V reads the scale weight while the quantity editor is active. vTara starts as 0, because
    ''' Nothing is 0 for a Decimal, and changes only when the tare dialog closes with OK.
    ''' </summary>
    Private Sub BoloStlaceneV(ByRef VyprazdnitBuffer As Boolean)
        Dim vTara As Decimal = Nothing
        If pbSpinEditPolozkaMnozstvo.IsEditorActive Then
            VyprazdnitBuffer = True
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.BonApp _
            Then

                ' The tare dialog is offered only when BonApp is set. Cancelling it keeps the tare
                ' at 0, so the full weight is used.
                Using dialog As New formTaraVahyMartesNT(Uow)
                    dialog.StartPosition = FormStartPosition.CenterParent

                    Dim vResult As System.Windows.Forms.DialogResult = dialog.ShowDialog(Me)
                    If vResult = System.Windows.Forms.DialogResult.OK Then
                        vTara = dialog.ZvolenaTara
                        System.Diagnostics.Debug.WriteLine("Zvolena tara: " & vTara.ToString("F3", System.Globalization.CultureInfo.CurrentCulture))
                    Else
                    End If
                End Using
            End If

            ' The net weight is passed only for a nonzero reading; for example, 1.250 minus a tare
            ' of 0.150 gives 1.100. BeginInvoke defers AktualizujKusy until the current key
            ' handling has finished, rather than changing the quantity editor during it.
            If Not Vaha Is Nothing AndAlso Vaha.Hmotnost <> 0 Then
                Me.BeginInvoke(New DelAktualizujKusy(AddressOf AktualizujKusy), Vaha.Hmotnost - vTara, False)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Alt+O toggles pbCheckEditZoSebou only from an empty active search box, and only when that
    ''' checkbox is visible. VyprazdnitBuffer is set to True even when nothing is toggled.
    ''' </summary>
    Private Sub BoloStlaceneAlt_O(ByRef VyprazdnitBuffer As Boolean)
        DebugPrint("Bloček Alt+O")
        VyprazdnitBuffer = True
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                If pbCheckEditZoSebou.Visible Then
                    pbCheckEditZoSebou.Checked = Not pbCheckEditZoSebou.Checked
                Else

                End If
                Exit Sub
            Else

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' A code read by the scale is typed into the search box only when the box is active and empty,
    ''' so a search already being typed is never overwritten. The caret is placed at the end, and a
    ''' sent Enter key lets the search box run its own lookup on the code.
    ''' </summary>
    Private Sub Vaha_EAN(pEAN As String) Handles Vaha.EAN
        If VratJeAktivnyVyhladavac() Then
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                pbButtonEditVyhladat.EditValue = pEAN
                pbButtonEditVyhladat.SelectionStart = pEAN.Length
                SendKeys.Send("{ENTER}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the item-entry editors as a group. The editors for total price and card
    ''' search may be Nothing, so they are checked first.
    ''' </summary>
    Private Sub PrvkyEnabledZapnutVypnut(Zapnut As Boolean)
        pbGridLookUpEditXnoSklad.Enabled = Zapnut
        pbButtonEditVyhladat.Enabled = Zapnut
        pbTextEditPolozkaNazov.Enabled = Zapnut
        pbSpinEditPolozkaMnozstvo.Enabled = Zapnut
        pbLookUpEditPolozkaMJ.Enabled = Zapnut
        pbSpinEditPolozkaCena.Enabled = Zapnut
        If Not pbSpinEditPolozkaCenaCelkom Is Nothing Then
            pbSpinEditPolozkaCenaCelkom.Enabled = Zapnut
        End If
        pbDphSadzba.Enabled = Zapnut
        If Not pbSearchLookUpEditKartaVyhladat Is Nothing Then
            pbSearchLookUpEditKartaVyhladat.Enabled = Zapnut
        End If

        ' Disabling also hides the item-level status items and the MJPV layout. Enabling does not
        ' show them again; they reappear only when their own display methods run.
        If Zapnut Then
        Else
            Me.ZobrazStatusCenaMJ(True)
            Me.ZobrazStatusKartaStav(True)
            Me.ZobrazStatusLubovolnyTextPolozky(True)
            Me.MJPVZapnut(True)
        End If
    End Sub

    ''' <summary>
    ''' Read-only editors also lose their tab stop, so Tab skips the quantity and price fields while
    ''' they are locked. The total-price editor may be Nothing and is checked first.
    ''' </summary>
    Private Sub PrvkyReadOnlyMnozstvoCenaZapnutVypnut(Zapnut As Boolean)
        pbSpinEditPolozkaMnozstvo.ReadOnly = Not Zapnut
        pbSpinEditPolozkaMnozstvo.TabStop = Zapnut
        pbSpinEditPolozkaCena.ReadOnly = Not Zapnut
        pbSpinEditPolozkaCena.TabStop = Zapnut
        If Not pbSpinEditPolozkaCenaCelkom Is Nothing Then
            pbSpinEditPolozkaCenaCelkom.ReadOnly = Not Zapnut
            pbSpinEditPolozkaCenaCelkom.TabStop = Zapnut
        End If
    End Sub

    ''' <summary>
    ''' The MJPV section is shown only when the current item has an alternative or package unit. Its
    ''' quantity editor can be edited only for a package unit; a plain alternative unit is shown but
    ''' disabled.
    ''' </summary>
    Private Sub MJPVZapnut(Optional Vypnut As Boolean = False)
        If Vypnut Then
            pbLayMJPV.ContentVisible = False
            Exit Sub
        End If

        If ParagonPolozka Is Nothing Then
            Exit Sub
        End If

        If ParagonPolozka.MJPVJeBalenie Or ParagonPolozka.MJPVJe Then
            pbLayMJPV.ContentVisible = True
            If ParagonPolozka.MJPVJeBalenie Then
                pbSpinEditPolozkaMnozstvoMJPV.Enabled = True
            Else
                pbSpinEditPolozkaMnozstvoMJPV.Enabled = False
            End If
        Else
            pbLayMJPV.ContentVisible = False
        End If

    End Sub

    ''' <summary>
    ''' Prepocet runs first so that every value read below is current. The label is rewritten, and
    ''' its font re-fitted, only when the formatted total actually changes; for example, Celkom 100
    ''' and ZlavaIndividualnaNarok 5 give 95.
    ''' </summary>
    Private Sub ZobrazSumaCelkom()
        Paragon.Prepocet()

        Dim Total As String = Format2Currency(Paragon.Celkom - Paragon.ZlavaIndividualnaNarok)

        If pbLabelControlSumaCelkom.Text <> Total Then
            pbLabelControlSumaCelkom.Text = Total
            pbLabelControlSumaCelkom.ZmenNaMaximalnyFontPodlaVelkosti()
        End If

        Me.ZobrazStatusZlavaIndividualna()
        Me.ZobrazStatusZakaznickaKarta()
        Me.ZobrazStatusLubovolnyText()
        ' When Duty is set, the ticket status runs after the customer-card status. Both write to
        ' pbBarStaticItemZakaznickaKarta, so the ticket text or its clearing replaces the card
        ' text.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Duty Then
            Me.ZobrazStatusLetenka()
        End If
    End Sub

    ''' <summary>
    ''' Text that is empty after trimming hides the item and leaves its old caption in place. Any
    ''' other text sets the caption and makes the item visible.
    ''' </summary>
    Private Sub StatusBarAktualizujItem(pItem As BarStaticItem, pText As String)
        pText = pText.Trim()
        If pText.IsEmpty Then
            pItem.Visibility = BarItemVisibility.Never
        Else

            pItem.Caption = pText
            pItem.Visibility = BarItemVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Nothing is shown when no individual discount percentage is set. With no applied total
    ''' (ZlavaIndividualnaCelkom = 0), the text shows the entitlement and Celkom as the pre-discount
    ''' price. Otherwise Celkom already has the discount taken off, so the pre-discount price is
    ''' rebuilt by adding it back: Celkom 90 plus 10 shows 100.
    ''' </summary>
    Private Sub ZobrazStatusZlavaIndividualna()
        Dim Text As String = String.Empty
        If Paragon.ZlavaIndividualnaPerc <> 0 Then
            If Paragon.ZlavaIndividualnaCelkom = 0 Then
                Text = $"Individuálna zľava: {Paragon.ZlavaIndividualnaPerc:F2}%, uplatnené: {Paragon.ZlavaIndividualnaNarok:C2}, pred zľavou: {Paragon.Celkom:C2}"
            Else
                Text = $"Individuálna zľava: {Paragon.ZlavaIndividualnaPerc:F2}%, uplatnené: {Paragon.ZlavaIndividualnaCelkom:C2}, pred zľavou: {Paragon.Celkom + Paragon.ZlavaIndividualnaCelkom:C2}"
            End If

        End If
        Me.StatusBarAktualizujItem(pbBarStaticItemZlava, Text)
    End Sub

    ''' <summary>
    ''' Shows the conversion between the item's alternative unit and the catalogue unit. The left
    ''' side uses Balenie for package units and Vydaj otherwise; for example, 2 packages against a
    ''' Vydaj_mj of 24 reads as 2 equals 24 in the catalogue unit.
    ''' </summary>
    Private Sub ZobrazStatusCenaMJ(Optional Vypnut As Boolean = False)
        Dim Text As String = String.Empty
        If Not Vypnut Then


            If Not ParagonPolozka.MJPV Is Nothing Then

                Dim vMnozstmoCielovej As Decimal = If(ParagonPolozka.MJPVJeBalenie, ParagonPolozka.Balenie, ParagonPolozka.Vydaj)

#Disable Warning CA1305 ' Zadejte specifikaci poskytovatele informací
                Text = $"Prepočet mernej jednotky: {VratFormatovaneMnozstvo(vMnozstmoCielovej)} {ParagonPolozka.MJPV.MJ.Kod} = {VratFormatovaneMnozstvo(ParagonPolozka.Vydaj_mj)} {ParagonPolozka.SkladKarta.Katalog.MJ.Kod}"
#Enable Warning CA1305 ' Zadejte specifikaci poskytovatele informací
            End If
        End If
        Me.StatusBarAktualizujItem(pbBarStaticItemCenaMJ, Text)
    End Sub

    ''' <summary>
    ''' Builds the customer-card status from the card owner plus figures that depend on the global
    ''' card type. The ZakazVklad and Statická types show only the owner.
    ''' </summary>
    Private Sub ZobrazStatusZakaznickaKarta()
        'Ak nie je vstupom zákaznícka karta vtedy netreba ani ukazovať
        If Paragon.ZakaznickaKarta?.Typ Is Nothing Then
            Me.StatusBarAktualizujItem(pbBarStaticItemZakaznickaKarta, String.Empty)
            Exit Sub
        End If

        Dim Vlastnik As String = $"Zákazník: {Paragon.ZakaznickaKarta.CisloOsobaOrganizacia}"

        ' The period suffix is added only when the card counts turnover over a positive number of
        ' days.
        Dim VstupPeriodUdaj As String = If(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni > 0,
                                            $" za {Retazce.PocetDniVysklonovane(Paragon.ZakaznickaKarta.ObratovaZlavaPocetDni)}",
                                            String.Empty)

        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ZakazVklad
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Statická
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ObratovaZlava
                Vlastnik += $", obrat{VstupPeriodUdaj}: {Paragon.ZakaznickaKartaObrat:C2}"

            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.ObratovaZlavaPasca
                Vlastnik += $", obrat{VstupPeriodUdaj}: {Paragon.ZakaznickaKartaObrat:C2}, nárok na zľavu: {Paragon.ZakaznickaKartaNarok:C2}"
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Vernostna
                Vlastnik += $", obrat: {Paragon.ZakaznickaKartaObrat:C2}, nárok na zľavu: {Paragon.ZakaznickaKartaNarok:C2}"
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                Vlastnik += $", obrat{VstupPeriodUdaj}: {Paragon.ZakaznickaKartaObrat:C2}, nárok na darček: {Paragon.ZakaznickaKartaNarok:N0}"
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Sumbalicek
                Vlastnik += $", obrat: {Paragon.ZakaznickaKartaObrat:C2}, nárok na zľavu: {Paragon.ZakaznickaKartaNarok:C2}"
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.SumKarta
                Vlastnik += $", obrat{VstupPeriodUdaj}: {Paragon.ZakaznickaKartaObrat:C2}, nárok na zľavu: {Paragon.ZakaznickaKartaNarok:C2}"
            ' In normal mode the points figure subtracts the points already applied to this
            ' purchase; for example, 120 points with 20 applied shows 100. In introductory mode
            ' the raw value is shown as starting points.
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Pelmevex
                If Me.ZakaznickaKartaPelmevexUvodnyRezim Then
                    Vlastnik += $", úvodné body: {Paragon.ZakaznickaKartaObrat:N1}"
                Else
                    Vlastnik += $", body: {Paragon.ZakaznickaKartaObrat - Paragon.ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex:N1}, kredit: {Paragon.ZakaznickaKartaNarok:C2}"
                End If
        End Select

        Me.StatusBarAktualizujItem(pbBarStaticItemZakaznickaKarta, Vlastnik)
    End Sub
    ''' <summary>
    ''' Seller text appears only when the shop requires a seller and one is assigned. When the
    ''' Pelmevex flag is set, a nonzero margin that the user is allowed to see replaces that text
    ''' entirely.
    ''' </summary>
    Private Sub ZobrazStatusLubovolnyText()
        Dim Text As String = String.Empty
        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadatPredavaca() _
        AndAlso Not Paragon.Zodpovedny Is Nothing Then
            Text = $"Predavač: {Paragon.Zodpovedny.LoginMeno}, {Paragon.Zodpovedny.CeleMeno}"
            If AplikaciaDataEcoSun.SpolocneAppData.Tormero Then
                ' With Tormero the extension-based text replaces the login-based one.
                Text = $"Zodpovedný: {Paragon.Zodpovedny.Klapka}, {Paragon.Zodpovedny.CeleMeno}"
            End If
            ' Trimming commas and spaces from both ends removes the separator left behind when the
            ' last name part is empty; for example, "Predavač: jdoe, " becomes "Predavač: jdoe".
            Text = Text.Trim(","c, " "c)
        End If
        If AplikaciaDataEcoSun.SpolocneAppData.Pelmevex Then
            If Paragon.MarzaPoZlave <> 0 AndAlso
            Not AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Nepovoleny Then
                Text = $"Marža: {Paragon.MarzaPoZlave:c2} ({Paragon.PercentoMarzePoZlave:n1}%)"
            End If
        End If

        Me.StatusBarAktualizujItem(pbBarStaticItemLubovolnyText, Text)
    End Sub

    ''' <summary>
    ''' Shows the catalogue Text1 as a coefficient, but only when Velvovio is set and the item has a
    ''' catalogue with a non-empty Text1. Passing Vypnut clears the item.
    ''' </summary>
    Private Sub ZobrazStatusLubovolnyTextPolozky(Optional Vypnut As Boolean = False)

        Dim Text As String
        Text = String.Empty

        If Not Vypnut Then
            If AplikaciaDataEcoSun.SpolocneAppData.Velvovio AndAlso
            Not ParagonPolozka?.SkladKarta?.Katalog Is Nothing AndAlso
            Not ParagonPolozka.SkladKarta.Katalog.Text1.IsEmpty() Then
                Text = $"Koeficient: {ParagonPolozka.SkladKarta.Katalog.Text1}"
            End If
        End If

        Me.StatusBarAktualizujItem(pbBarStaticItemLubovolnyTextPolozka, Text)
    End Sub

    ''' <summary>
    ''' Stock is shown only for catalogue items whose character is not Bezny. Evidence and available
    ''' stock are divided by the quantity that one alternative unit converts to, and a conversion
    ''' result of 0 is replaced by 1 to avoid dividing by zero. For example, a factor of 6 shows a
    ''' stock of 30 as 5.
    ''' </summary>
    Private Sub ZobrazStatusKartaStav(Optional Vypnut As Boolean = False)
        Dim Text As String = String.Empty
        If Not Vypnut Then
            If Not ParagonPolozka Is Nothing AndAlso
               Not ParagonPolozka?.SkladKarta?.Katalog Is Nothing AndAlso
               Not ParagonPolozka.SkladKarta.Katalog.Charakter = eCharakterKarty.Bezny Then
                Dim Farba As Color
                Dim PrepocitajMnozEvidencnaHoch1 As Decimal
                Dim PrepocitajEvidencnaHoch1 As Decimal
                Dim PrepocitajDisponibilnaHoch1 As Decimal
                Dim ZobrazitMJ As String
                Dim mPrepocitajMnoz As Decimal

                ZobrazitMJ = String.Empty
                mPrepocitajMnoz = 1
                If Not ParagonPolozka.MJ Is Nothing Then ZobrazitMJ = ParagonPolozka.MJ.Kod

                If Not ParagonPolozka.MJPV?.MJ Is Nothing Then
                    ZobrazitMJ = ParagonPolozka.MJPV.MJ.Kod

                    PrepocitajMnozEvidencnaHoch1 = ParagonPolozka.MJPV.PrepocitajMJ(1, False)
                    mPrepocitajMnoz = If(PrepocitajMnozEvidencnaHoch1 = 0, 1, PrepocitajMnozEvidencnaHoch1)
                End If

                PrepocitajEvidencnaHoch1 = ParagonPolozka.SkladKarta.Stav / mPrepocitajMnoz

                PrepocitajDisponibilnaHoch1 = ParagonPolozka.SkladKarta.DisponibilnyStav / mPrepocitajMnoz

                Text = "Stav: " & VratFormatovaneMnozstvo(PrepocitajEvidencnaHoch1) & " (" & VratFormatovaneMnozstvo(PrepocitajDisponibilnaHoch1) & ")" & " " & ZobrazitMJ

                ' The colour is checked against the evidence stock in the displayed unit: below
                ' zero shows red, below SpodnyLimit shows blue, and anything else uses the default
                ' bar colour.
                If PrepocitajEvidencnaHoch1 < 0 Then
                    Farba = Color.Red
                ElseIf PrepocitajEvidencnaHoch1 < ParagonPolozka.SkladKarta.SpodnyLimit Then
                    Farba = Color.Blue
                Else
                    Farba = FarbaBarStaticItem
                End If
                pbBarStaticItemKartaStav.ItemAppearance.Normal.ForeColor = Farba
            End If

        End If
        Me.StatusBarAktualizujItem(pbBarStaticItemKartaStav, Text)
    End Sub

    ''' <summary>
    ''' Uses the same status item as the customer card. An invalid ticket clears that item, and a
    ''' valid one overwrites it with passenger, flight, destination and VAT details.
    ''' </summary>
    Private Sub ZobrazStatusLetenka()
        If Not Paragon.Letenka.OK Then
            Me.StatusBarAktualizujItem(pbBarStaticItemZakaznickaKarta, String.Empty)
            Exit Sub
        End If

        Dim Vlastnik As String = $"Letenka: {Paragon.Letenka.Meno}, číslo letu: {Paragon.Letenka.CisloLetu}, cieľ: {Paragon.Letenka.CielDetail}, DPH: {If(Paragon.Letenka.NulovaDPH, "NIE", "ÁNO")}"
        Me.StatusBarAktualizujItem(pbBarStaticItemZakaznickaKarta, Vlastnik)
    End Sub

    ''' <summary>
    ''' Builds a composite format from the configured quantity rounding. A setting of 3 produces
    ''' "{0:n3}", so 2.5 formats as 2.500 with the current culture's separators.
    ''' </summary>
    Private Function VratFormatovaneMnozstvo(pMnozstvo As Decimal) As String
        Dim FormatSuprava As String
        Dim mZaokruhlenie As String
        Dim mFormatovanyString As String

        mZaokruhlenie = $"n{Convert.ToInt32(AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZaokruhlenieMnozstvo)}"
        FormatSuprava = $"{{0:{mZaokruhlenie}}}"
        mFormatovanyString = String.Format(FormatSuprava, pMnozstvo)

        Return mFormatovanyString
    End Function

End Class
End Namespace
