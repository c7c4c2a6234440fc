' Drives the shop sale form's modes, focus and closing. OknoModZmena is the central switch: for
' each window mode it sets every item and receipt button, the menu, the numpad, the cancel-key
' target and whether item fields can be edited, inside one layout update. After a product card is
' chosen, VratBolRiadenyFocus combines catalog, card-group and user or computer settings to unlock
' the price and quantity editors and pick the field that gets focus.
' DovolEditovatCenuADajNaNuFocusAkStorno applies a similar unlock when the quantity is negative.
' OknoKoniecOtazka decides whether the window may close, and may commit the receipt or delete it
' through a separate unit of work. The remaining helpers read totals from the receipt and the
' Fiscal payment state.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout

Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data

Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    Friend BeziVyhladavanie As Boolean = False




    ''' <summary>
    ''' Assigns the arguments only after InitializeComponent, so the designer controls exist before
    ''' any property setter can run. Agenda is fixed to "SHOP" for every instance.
    ''' </summary>
    Public Sub New(ByVal pAppWin As AplikaciaWin, ByVal pPanel As uPanelGridShopPredaj,
     ByVal pEditMod As eEditModShop, ByVal pEditParagonOid As Guid,
     ByVal pEditDoklad As tDoklad, ByVal pSpracovanieDoklad As eSpracovanieDoklad,
     ByVal pUowInyRok As UnitOfWorkEcoSun, ByVal pUidPovodnehoParagonu As String)

        MyBase.New(pAppWin)

        ' This call is required by the designer.
        InitializeComponent()

        Panel = pPanel
        EditMod = pEditMod
        EditParagonOid = pEditParagonOid
        EditDoklad = pEditDoklad
        SpracovanieDoklad = pSpracovanieDoklad

        UowInyRok = pUowInyRok

        ParagonReferenciaNaPovodny = pUidPovodnehoParagonu

        Agenda = "SHOP"

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "FACADING"

    ''' <summary>
    ''' Every case sets the same full set of buttons, so the result depends only on pMod and, in
    ''' Prezeranie, on PolozkyExistuju. BeginUpdate and EndUpdate batch these changes into one
    ''' layout pass.
    ''' </summary>
    Private Sub OknoModZmena(ByVal pMod As eOknoMod)

        pbLayoutControlHlavne.BeginUpdate()

        Select Case pMod
            Case eOknoMod.Novy
                pbSimpleButtonPolozkaNova.Enabled = False
                pbSimpleButtonPolozkaUpravit.Enabled = False
                pbSimpleButtonPolozkaPridat.Enabled = True
                pbSimpleButtonPolozkaUlozit.Enabled = False
                pbSimpleButtonPolozkaZrusit.Enabled = True
                pbSimpleButtonBlocekUlozit.Enabled = False
                pbSimpleButtonBlocekUzatvorit.Enabled = False
                pbSimpleButtonBlocekZrusit.Enabled = False
                pbSimpleButtonBlocekZrusit.Text = "Zrušiť"
                pbSimpleButtonMenu.Enabled = True
                ' The numpad and the non-selectable close button may be Nothing, so each case
                ' checks them before use.
                If Not pbShopNumpadOvladanie Is Nothing Then
                    pbShopNumpadOvladanie.Enabled = True
                End If
                If Not pbSimpleButtonNotSelectableUzatvorit Is Nothing Then
                    pbSimpleButtonNotSelectableUzatvorit.Enabled = True
                End If

                ' CancelTlacitko records which action the cancel key maps to: cancelling the item
                ' while one is being entered, and cancelling the receipt in browse, closed and
                ' external modes.
                CancelTlacitko = eCancelTlacitko.PolozkaZrusit
                PrvkyEnabledZapnutVypnut(True)
                PrvkyReadOnlyMnozstvoCenaZapnutVypnut(True)

                FocusNaVyhladanie()

            Case eOknoMod.Oprava
                pbSimpleButtonPolozkaNova.Enabled = False
                pbSimpleButtonPolozkaUpravit.Enabled = False
                pbSimpleButtonPolozkaPridat.Enabled = False
                pbSimpleButtonPolozkaUlozit.Enabled = True
                pbSimpleButtonPolozkaZrusit.Enabled = True
                pbSimpleButtonBlocekUlozit.Enabled = False
                pbSimpleButtonBlocekUzatvorit.Enabled = False
                pbSimpleButtonBlocekZrusit.Enabled = False
                pbSimpleButtonBlocekZrusit.Text = "Zrušiť"
                pbSimpleButtonMenu.Enabled = True
                If Not pbShopNumpadOvladanie Is Nothing Then
                    pbShopNumpadOvladanie.Enabled = True
                End If
                If Not pbSimpleButtonNotSelectableUzatvorit Is Nothing Then
                    pbSimpleButtonNotSelectableUzatvorit.Enabled = False
                End If

                CancelTlacitko = eCancelTlacitko.PolozkaZrusit
                PrvkyEnabledZapnutVypnut(True)
                PrvkyReadOnlyMnozstvoCenaZapnutVypnut(True)

            ' Edit-item, save-receipt and close-receipt depend on PolozkyExistuju. An empty
            ' receipt can still be cancelled, but it cannot be saved or closed.
            Case eOknoMod.Prezeranie
                pbSimpleButtonPolozkaNova.Enabled = True
                pbSimpleButtonPolozkaUpravit.Enabled = PolozkyExistuju
                pbSimpleButtonPolozkaPridat.Enabled = False
                pbSimpleButtonPolozkaUlozit.Enabled = False
                pbSimpleButtonPolozkaZrusit.Enabled = False
                pbSimpleButtonBlocekUlozit.Enabled = PolozkyExistuju
                pbSimpleButtonBlocekUzatvorit.Enabled = PolozkyExistuju
                pbSimpleButtonBlocekZrusit.Enabled = True
                pbSimpleButtonBlocekZrusit.Text = "Zrušiť"
                pbSimpleButtonMenu.Enabled = True
                If Not pbShopNumpadOvladanie Is Nothing Then
                    pbShopNumpadOvladanie.Enabled = False
                End If
                If Not pbSimpleButtonNotSelectableUzatvorit Is Nothing Then
                    pbSimpleButtonNotSelectableUzatvorit.Enabled = PolozkyExistuju
                End If

                CancelTlacitko = eCancelTlacitko.BlocekZrusit
                PrvkyEnabledZapnutVypnut(False)

                pbGridViewPolozky.Focus()

            Case eOknoMod.Zaneprazdnene
                ' Busy mode clears the current item and disables everything, including the menu.
                ' The cancel target becomes Nedefinovane, so the cancel key has no action.
                ParagonPolozka = Nothing

                pbSimpleButtonPolozkaNova.Enabled = False
                pbSimpleButtonPolozkaUpravit.Enabled = False
                pbSimpleButtonPolozkaPridat.Enabled = False
                pbSimpleButtonPolozkaUlozit.Enabled = False
                pbSimpleButtonPolozkaZrusit.Enabled = False
                pbSimpleButtonBlocekUlozit.Enabled = False
                pbSimpleButtonBlocekUzatvorit.Enabled = False
                pbSimpleButtonBlocekZrusit.Enabled = False
                pbSimpleButtonBlocekZrusit.Text = "Zrušiť"
                pbSimpleButtonMenu.Enabled = False
                If Not pbShopNumpadOvladanie Is Nothing Then
                    pbShopNumpadOvladanie.Enabled = False
                End If
                If Not pbSimpleButtonNotSelectableUzatvorit Is Nothing Then
                    pbSimpleButtonNotSelectableUzatvorit.Enabled = False
                End If

                CancelTlacitko = eCancelTlacitko.Nedefinovane
                PrvkyEnabledZapnutVypnut(False)
            Case eOknoMod.Uzatvorene
                ' In the closed state only the cancel button stays enabled. It is relabelled
                ' "Zatvoriť" and selected so that Enter closes the window.
                ParagonPolozka = Nothing

                pbSimpleButtonPolozkaNova.Enabled = False
                pbSimpleButtonPolozkaUpravit.Enabled = False
                pbSimpleButtonPolozkaPridat.Enabled = False
                pbSimpleButtonPolozkaUlozit.Enabled = False
                pbSimpleButtonPolozkaZrusit.Enabled = False
                pbSimpleButtonBlocekUlozit.Enabled = False
                pbSimpleButtonBlocekUzatvorit.Enabled = False
                pbSimpleButtonBlocekZrusit.Enabled = True
                pbSimpleButtonBlocekZrusit.Text = "Zatvoriť"
                pbSimpleButtonMenu.Enabled = True
                If Not pbShopNumpadOvladanie Is Nothing Then
                    pbShopNumpadOvladanie.Enabled = False
                End If
                If Not pbSimpleButtonNotSelectableUzatvorit Is Nothing Then
                    pbSimpleButtonNotSelectableUzatvorit.Enabled = False
                End If

                CancelTlacitko = eCancelTlacitko.BlocekZrusit
                PrvkyEnabledZapnutVypnut(False)

                pbSimpleButtonBlocekZrusit.Select()

            Case eOknoMod.Externe
                ' Externe matches the closed state, except that close-receipt is also enabled and
                ' gets the selection instead of the cancel button.
                ParagonPolozka = Nothing

                pbSimpleButtonPolozkaNova.Enabled = False
                pbSimpleButtonPolozkaUpravit.Enabled = False
                pbSimpleButtonPolozkaPridat.Enabled = False
                pbSimpleButtonPolozkaUlozit.Enabled = False
                pbSimpleButtonPolozkaZrusit.Enabled = False
                pbSimpleButtonBlocekUlozit.Enabled = False
                pbSimpleButtonBlocekUzatvorit.Enabled = True
                pbSimpleButtonBlocekZrusit.Enabled = True
                pbSimpleButtonBlocekZrusit.Text = "Zatvoriť"
                pbSimpleButtonMenu.Enabled = True
                If Not pbShopNumpadOvladanie Is Nothing Then
                    pbShopNumpadOvladanie.Enabled = False
                End If
                If Not pbSimpleButtonNotSelectableUzatvorit Is Nothing Then
                    pbSimpleButtonNotSelectableUzatvorit.Enabled = True
                End If

                CancelTlacitko = eCancelTlacitko.BlocekZrusit
                PrvkyEnabledZapnutVypnut(False)

                pbSimpleButtonBlocekUzatvorit.Select()
        End Select

        pbLayoutControlHlavne.EndUpdate()

    End Sub


    ''' <summary>
    ''' Returns pPrvy unless the computer setting AlternativneZadanie is on and pDruhy exists and is
    ''' visible. For example, with the setting on and a hidden pDruhy, pPrvy is still returned.
    ''' </summary>
    Private Function VratPrvyVyhladavac(ByVal pPrvy As Control, ByVal pDruhy As Control) As Control

        VratPrvyVyhladavac = pPrvy

        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.AlternativneZadanie AndAlso Not pDruhy Is Nothing AndAlso pDruhy.Visible Then
            VratPrvyVyhladavac = pDruhy
        End If

    End Function

    ''' <summary>
    ''' Returns True when either search editor is in edit mode. Otherwise the function result keeps
    ''' its default, False. The card search lookup may be Nothing and is checked first.
    ''' </summary>
    Private Function VratJeAktivnyVyhladavac() As Boolean

        If pbButtonEditVyhladat.IsEditorActive = True Then
            VratJeAktivnyVyhladavac = True
        End If

        If Not pbSearchLookUpEditKartaVyhladat Is Nothing AndAlso pbSearchLookUpEditKartaVyhladat.IsEditorActive = True Then
            VratJeAktivnyVyhladavac = True
        End If

    End Function

    ''' <summary>
    ''' Raises ZmenaSkladProgramovo only while EditValue is being assigned, so code that runs during
    ''' that assignment can tell the change came from here. A Nothing warehouse leaves the editor
    ''' untouched.
    ''' </summary>
    Private Sub PriradSkladProgramovo(ByVal Sklad As tSklad)

        If Sklad Is Nothing Then
            Exit Sub
        End If

        ZmenaSkladProgramovo = True
        pbGridLookUpEditXnoSklad.EditValue = Sklad
        ZmenaSkladProgramovo = False

    End Sub

    ''' <summary>
    ''' Returns False when the card or its catalog is missing, or when no focus target was chosen.
    ''' In the second case the Add button gets focus.
    ''' </summary>
    Private Function VratBolRiadenyFocus(ByVal Karta As tKarta, ByVal pNajdenaCezHmotnost As Boolean, ByVal pNajdenaRucne As Boolean) As Boolean

        VratBolRiadenyFocus = True

        Dim pVyziadaneMnozstvo As Boolean
        Dim pVyziadanaCena As Boolean

        Dim pKdeFocus As eKdeFocus

        If Karta?.Katalog Is Nothing Then
            Return False
        End If

        ' Resets the quantity and price editors to their locked state first. The steps below then
        ' unlock only the editors that some rule requests.
        PrvkyReadOnlyMnozstvoCenaZapnutVypnut(False)

        ' The request flags only ever change from False to True, so any source that asks for
        ' quantity or price wins and none can withdraw a request.
        If Karta.Katalog.VyziadaneMnozstvo Then pVyziadaneMnozstvo = True
        If Karta.Katalog.VyziadanaCena Then pVyziadanaCena = True

        ' Chooses whose group settings apply: the card's own KartaSkupina, or the group of the
        ' card's catalog.
        If Karta?.NeviazaneTovaroveSkupiny OrElse (Karta?.Sklad.Neviazany AndAlso Karta?.NeviazaneTovaroveSkupiny) Then
            If Not Karta.KartaSkupina Is Nothing AndAlso Karta.KartaSkupina.VyziadaneMnozstvo Then pVyziadaneMnozstvo = True
            If Not Karta.KartaSkupina Is Nothing AndAlso Karta.KartaSkupina.VyziadanaCena Then pVyziadanaCena = True
        Else
            If Not Karta.Katalog.KartaSkupina Is Nothing AndAlso Karta.Katalog.KartaSkupina.VyziadaneMnozstvo Then pVyziadaneMnozstvo = True
            If Not Karta.Katalog.KartaSkupina Is Nothing AndAlso Karta.Katalog.KartaSkupina.VyziadanaCena Then pVyziadanaCena = True
        End If

        ' When MimoEAN is off, the user setting always requests input. When it is on, the request
        ' applies only to cards found manually. Example: VyziadanaCena on, VyziadanaCenaMimoEAN
        ' on, pNajdenaRucne False gives no price request from these lines.
        If AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadaneMnozstvo And Not AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadaneMnozstvoMimoEAN Then pVyziadaneMnozstvo = True
        If AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadanaCena And Not AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadanaCenaMimoEAN Then pVyziadanaCena = True

        If AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadaneMnozstvo And AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadaneMnozstvoMimoEAN And pNajdenaRucne Then pVyziadaneMnozstvo = True
        If AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadanaCena And AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadanaCenaMimoEAN And pNajdenaRucne Then pVyziadanaCena = True

        ' In Oprava mode with Cyrarel, both fields become editable, but focus still goes to the
        ' name, because the Oprava rule below runs later.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Cyrarel AndAlso OknoMod = eOknoMod.Oprava Then
            pVyziadaneMnozstvo = True
            pVyziadanaCena = True
        End If

        ' Price is handled before quantity, so in Novy mode a quantity request overrides price
        ' focus. Example: both requested and the card was not found through weight, so focus goes
        ' to Mnozstvo.
        If pVyziadanaCena = True Then
            pbSpinEditPolozkaCena.ReadOnly = False
            pbSpinEditPolozkaCena.TabStop = True

            pbSpinEditPolozkaCenaCelkom.ReadOnly = False
            pbSpinEditPolozkaCenaCelkom.TabStop = True

            If OknoMod = eOknoMod.Novy Then
                pKdeFocus = eKdeFocus.Cena
                If AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZadavatCelkovuHodnotuPolozky Then
                    pKdeFocus = eKdeFocus.CenaCelkom
                End If
            End If
        End If

        ' A card found through weight keeps quantity read-only and never takes quantity focus,
        ' even when quantity is requested.
        If pVyziadaneMnozstvo = True And Not pNajdenaCezHmotnost Then
            pbSpinEditPolozkaMnozstvo.ReadOnly = False
            pbSpinEditPolozkaMnozstvo.TabStop = True

            If OknoMod = eOknoMod.Novy Then
                pKdeFocus = eKdeFocus.Mnozstvo
            End If
        End If

        ' These overrides run last, and VyziadanyNazov comes after the Oprava rule, so a required
        ' name always takes focus.
        If OknoMod = eOknoMod.Oprava Then
            pKdeFocus = eKdeFocus.Nazov
        End If

        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.VyziadanyNazov Then
            pKdeFocus = eKdeFocus.Nazov
        End If

        ' If no rule set pKdeFocus, it keeps the enum's default value and normally falls into Case
        ' Else.
        Select Case pKdeFocus
            Case eKdeFocus.Nazov
                pbTextEditPolozkaNazov.Focus()
            Case eKdeFocus.Mnozstvo
                pbSpinEditPolozkaMnozstvo.Focus()
            Case eKdeFocus.Cena
                pbSpinEditPolozkaCena.Focus()
            Case eKdeFocus.CenaCelkom
                pbSpinEditPolozkaCenaCelkom.Focus()
            Case Else
                pbSimpleButtonPolozkaPridat.Focus()
                VratBolRiadenyFocus = False
        End Select

    End Function


    ''' <summary>
    ''' Skips entirely when price entry is already required by user settings, or when price changes
    ''' on returns are not allowed.
    ''' </summary>
    Private Sub DovolEditovatCenuADajNaNuFocusAkStorno()

        ' Vratenie tovaru (storno) blocku

        If AplikaciaDataEcoSun.Nastavenia.UzivatelShop.VyziadanaCena Then Exit Sub
        If Not AplikaciaDataEcoSun.Nastavenia.UzivatelShop.PovolitZmenuCenyPriStorne Then Exit Sub

        ' A negative quantity unlocks both price editors. In Novy mode price gets focus, or the
        ' total price when ZadavatCelkovuHodnotuPolozky is set. Example: quantity -1 with that
        ' setting off focuses pbSpinEditPolozkaCena.
        If pbSpinEditPolozkaMnozstvo.Value < 0 Then
            pbSpinEditPolozkaCena.ReadOnly = False
            pbSpinEditPolozkaCena.TabStop = True

            pbSpinEditPolozkaCenaCelkom.ReadOnly = False
            pbSpinEditPolozkaCenaCelkom.TabStop = True

            If OknoMod = eOknoMod.Novy Then
                pbSpinEditPolozkaCena.Focus()
                If AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZadavatCelkovuHodnotuPolozky Then
                    pbSpinEditPolozkaCenaCelkom.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the search control chosen elsewhere in PrvokVyhladavac and falls back to the plain
    ''' search box when none is set.
    ''' </summary>
    Private Sub FocusNaVyhladanie()

        If PrvokVyhladavac Is Nothing Then
            pbButtonEditVyhladat.Focus()
        Else
            PrvokVyhladavac.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order. Demo mode and OknoPovolitZatvorenie allow closing at once.
    ''' Next comes the permission check from the panel, and the QR-payment commit comes before the
    ''' unsaved-changes prompt.
    ''' </summary>
    Private Function OknoKoniecOtazka() As Boolean

        If Fiscal.Demo Then
            Return True
        End If

        If OknoPovolitZatvorenie Then
            Return True
        End If

        ' Cancelling a receipt that has items and state other than 'U' needs the panel's
        ' permission. Without a panel this check is skipped.
        If PolozkyExistuju AndAlso Paragon.Stav <> "U"c AndAlso Not Panel Is Nothing AndAlso Not Panel.OpravnenieZruseniePredaja() Then
            Return False
        End If

        ' This commit happens before the prompt, so it persists even if the user then chooses to
        ' keep the window open.
        If Paragon.BoloNastavenieIdTransakcieQrPlatba Then
            Paragon.SaveAndCommit()
        End If

        ' The prompt appears only when the window is not closed, items exist and the form's unit
        ' of work still holds unsaved changes to the receipt.
        If OknoMod <> eOknoMod.Uzatvorene AndAlso PolozkyExistuju AndAlso Uow.IsObjectToSave(Paragon) Then
            If Not Info.Yn("Zatvoriť okno bez uloženia zmien?") Then
                Return False
            Else

                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
                    OknoKoniecOtazka_JaldebexCistenieDat()
                End If

            End If
        End If

        Return True

    End Function


    ''' <summary>
    ''' Works in its own temporary unit of work, so the deletions commit independently of the form's
    ''' Uow and its pending changes.
    ''' </summary>
    Private Sub OknoKoniecOtazka_JaldebexCistenieDat()

        Dim pParagon As tParagon
        Dim pDokladVe As tDokladVE

        Dim UowHodnotyTemp As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)

        ' odstrani prazdny paragon aj hlavicku dokladu
        '-----------------------------------------------------

        With New XPQuery(Of tParagon)(UowHodnotyTemp)
            pParagon = (From x In .AsQueryable
                        Where x.Oid = Paragon.Oid).FirstOrDefault
        End With

        ' Nothing is deleted when the receipt was never stored or its state is 'U'.
        If pParagon Is Nothing OrElse pParagon.Stav = "U"c Then
            Exit Sub
        End If

        pParagon.Delete()

        ' The document header is looked up by the same Oid as EditDoklad and deleted only if it is
        ' found.
        If Not EditDoklad Is Nothing Then
            ' Odstran len ak je cisty. No to by mal byt...
            With New XPQuery(Of tDokladVE)(UowHodnotyTemp)
                pDokladVe = (From x In .AsQueryable
                             Where x.Oid = EditDoklad.Oid).FirstOrDefault
            End With

            If Not pDokladVe Is Nothing Then
                pDokladVe.Delete()
            End If
        End If

        UowHodnotyTemp.CommitChanges()

    End Sub

    ''' <summary>
    ''' Returns True when any individual discount total is non-zero. Otherwise the result keeps its
    ''' default, False.
    ''' </summary>
    Private Function BlocekZlavaIndividualnaUplatnena() As Boolean
        If Paragon.ZlavaIndividualnaCelkom <> 0 Then Return True
    End Function

    ''' <summary>
    ''' Starts from Paragon.Celkom and switches to the Fiscal tender total only when tenders were
    ''' used for this header type. Other header types always return Celkom.
    ''' </summary>
    Private Function VratBlocekCelkom() As Decimal
        VratBlocekCelkom = Paragon.Celkom
        Select Case Paragon.TypHlavicky
            Case tParagon.eTypHlavicky.Normalna
                If Fiscal.ParagonPlatidlaPouzite Then
                    VratBlocekCelkom = Fiscal.ParagonPlatidlaCelkom
                End If
            Case tParagon.eTypHlavicky.UhradaFaktury
                If Fiscal.ParagonUhradaFaMultiPlatidlaPouzite Then
                    VratBlocekCelkom = Fiscal.ParagonUhradaFaMultiPlatidlaCelkom
                End If
        End Select
    End Function

    ''' <summary>
    ''' Sums the absolute amounts of the receipt's payout payments, so sign does not matter.
    ''' Example: payouts of -5 and 3 give 8, and a receipt with no payouts gives 0.
    ''' </summary>
    Private Function VratBlocekVydavok() As Decimal
        Dim pPlatba As tPlatba
        For Each pPlatba In Paragon.Platby
            Select Case pPlatba.DruhPlatby
                Case tPlatba.eDruhPlatby.Vydavok
                    VratBlocekVydavok += Math.Abs(pPlatba.Ciastka)
            End Select
        Next
    End Function

#End Region

End Class
End Namespace
