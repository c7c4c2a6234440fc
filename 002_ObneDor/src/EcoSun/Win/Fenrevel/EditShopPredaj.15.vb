' Handles keyboard shortcuts, buttons and item-grid events for the shop sales receipt form, and
' reads scanned ticket text into the receipt. ProcessCmdKey sends each key to a handler, and any
' handler can set the shared VyprazdnitBuffer flag to consume the key. LetenkaScan fills
' Paragon.Letenka from fixed-width text, and LetenkaVyhodnotit then applies that ticket to the
' receipt header and items, so the scan has to run first. The grid double-click and popup menu
' take their enabled states from the item buttons, so those buttons decide which item actions are
' allowed. Option Compare Text makes = and <> on strings in this file ignore case.
Option Compare Text

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditShopPredaj
        Inherits bXtraFormEcoSun

#Region "general"


#End Region
#Region "mod"

#End Region
#Region "Klavesnica"

        ''' <summary>
        ''' Matches the exact key combination, so Enter, Ctrl+Enter, Alt+Enter and Shift+Enter each
        ''' reach a different handler. Every handler gets VyprazdnitBuffer ByRef and sets it when it
        ''' has consumed the key.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim VyprazdnitBuffer As Boolean = False

            Select Case keyData
                Case Keys.Escape
                    BoloStlaceneEsc(VyprazdnitBuffer)

                Case Keys.Enter
                    BoloStlaceneEnter(VyprazdnitBuffer)

                ' Keys.Enter Or Keys.Control is the combined keyData value for Ctrl+Enter, so a
                ' plain Enter never matches this case.
                Case Keys.Enter Or Keys.Control
                    BoloStlaceneEnterModifikator(VyprazdnitBuffer, GridKarta.eKlavesModifikator.Ctrl)

                Case Keys.Enter Or Keys.Alt
                    BoloStlaceneEnterModifikator(VyprazdnitBuffer, GridKarta.eKlavesModifikator.Alt)

                Case Keys.Enter Or Keys.Shift
                    BoloStlaceneEnterModifikator(VyprazdnitBuffer, GridKarta.eKlavesModifikator.Shift)

                Case Keys.F4
                    BoloStlaceneF4(VyprazdnitBuffer)

                Case Keys.F5
                    BoloStlaceneF5(VyprazdnitBuffer)

                Case Keys.Add
                    BoloStlacenePlus(VyprazdnitBuffer)

                Case Keys.End
                    BoloStlaceneEnd(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.I
                    BoloStlaceneAlt_I(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.Control Or Keys.I
                    BoloStlaceneCtrl_Alt_I(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.N
                    BoloStlaceneAlt_N(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.P
                    BoloStlaceneAlt_P(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.Z
                    BoloStlaceneAlt_Z(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.S
                    BoloStlaceneAlt_S(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.O
                    BoloStlaceneAlt_O(VyprazdnitBuffer)

                Case Keys.Alt Or Keys.Control Or Keys.Z
                    BoloStlaceneCtrl_Alt_Z(VyprazdnitBuffer)


                Case Keys.Delete
                    BoloStlaceneDelete(VyprazdnitBuffer)

                Case Keys.F2
                    BoloStlaceneF2(VyprazdnitBuffer)

                Case Keys.F3
                    BoloStlaceneF3(VyprazdnitBuffer)

                Case Keys.F6
                    BoloStlaceneF6(VyprazdnitBuffer)

                Case Keys.F8
                    BoloStlaceneF8(VyprazdnitBuffer)

                Case Keys.F10
                    BoloStlaceneF10(VyprazdnitBuffer)

                Case Keys.Up
                    BoloStlaceneSipkaHore(VyprazdnitBuffer)

                Case Keys.V
                    BoloStlaceneV(VyprazdnitBuffer)

                ' K opens the stock card only in browse mode. In other modes the key falls through
                ' unchanged, so it can still be typed into editors.
                Case Keys.K
                    If OknoMod = eOknoMod.Prezeranie Then
                        ZobrazSkladovuKartu(VyprazdnitBuffer)
                    End If

            End Select


            ' Digit keys open card overviews only in browse mode. They are not Select cases above,
            ' so no key runs both branches. Pressing D3 or NumPad3 gives 3 - 0 = 3, which is
            ' passed as the overview number.
            If OknoMod = eOknoMod.Prezeranie Then
                If keyData <= Keys.D9 AndAlso keyData >= Keys.D0 Then UkazPrehladyKarty(VyprazdnitBuffer, CInt(keyData And Not Keys.Control) - CInt(Keys.D0))
                If keyData <= Keys.NumPad9 AndAlso keyData >= Keys.NumPad0 Then UkazPrehladyKarty(VyprazdnitBuffer, CInt(keyData And Not Keys.Control) - CInt(Keys.NumPad0))
            End If

            ' When a handler consumed the key, the original message is swapped for a blank Message
            ' before the base call receives it.
            If VyprazdnitBuffer Then
                msg = New Message()
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function


        ''' <summary>
        ''' Sets the flag first, so the K key is consumed even when one of the guards below exits
        ''' early.
        ''' </summary>
        Private Sub ZobrazSkladovuKartu(ByRef VyprazdnitBuffer As Boolean)
            VyprazdnitBuffer = True

            If pbGridViewPolozky.IsFocusedView = False Then Exit Sub
            If BlocekZamknuty() Then Exit Sub

            Dim CurrentParagonPol As tParagonPol = CType(pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle), tParagonPol)
            If CurrentParagonPol?.SkladKarta Is Nothing Then Exit Sub

            ' Uses a new unit of work separate from the form's Uow and reloads the card by Oid.
            ' The dialog therefore edits its own copy of the card, not the object held by the
            ' receipt item.
            Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Panel.oAplikaciaWin.AplikaciaData)
            Dim Karta = Uow.FindObjectByOid(Of tKarta)(CurrentParagonPol.SkladKarta.Oid, False)
            If Karta Is Nothing Then Exit Sub

            Dim Parametre As New EditDetailParametre()
            Parametre.AplikaciaWin = Panel.oAplikaciaWin

            Parametre.EditObject = Karta
            ' The detail editor type comes from the character of the card's catalog, and EditMod
            ' Prezeranie opens it read-only.
            Parametre.EditObjectType = tKarta.dajTypKarty(Karta.Katalog.Charakter)
            Parametre.EditMod = Global.ObneDor.Fw.Win.EditMod.Prezeranie

            Dim Karty As New EditKatalogKarta(Parametre)
            Karty.ShowDialog()
        End Sub

        ''' <summary>
        ''' Opens a card overview for the stock card of the focused receipt item. lPrehladCislo is
        ''' the digit 0 to 9 taken from ProcessCmdKey.
        ''' </summary>
        Private Sub UkazPrehladyKarty(ByRef VyprazdnitBuffer As Boolean, lPrehladCislo As Integer)
            VyprazdnitBuffer = True

            If pbGridViewPolozky.IsFocusedView = False Then Exit Sub
            If BlocekZamknuty() Then Exit Sub

            Dim CurrentParagonPol As tParagonPol = CType(pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle), tParagonPol)

            If CurrentParagonPol Is Nothing Then Exit Sub
            If CurrentParagonPol.SkladKarta Is Nothing Then Exit Sub

            ' The overview is opened only when application data is loaded.
            If Panel.oAplikaciaWin.AplikaciaData Is Nothing = False Then

                Dim Prezeranie As FormKartaPrehlady
                ' With a parent shop document, the overview starts at a month. In a calendar year
                ' that is the document date's month; otherwise it is the document's ObdobieMesiac
                ' period month.
                If Panel.ParentObject IsNot Nothing Then
                    If Panel.oAplikaciaWin.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        Prezeranie = New FormKartaPrehlady(Panel.oAplikaciaWin, CurrentParagonPol.SkladKarta, DirectCast(Panel.ParentObject, tDokladFenrevelShop).Datum.Month, Panel)
                    Else
                        Prezeranie = New FormKartaPrehlady(Panel.oAplikaciaWin, CurrentParagonPol.SkladKarta, DirectCast(Panel.ParentObject, tDokladFenrevelShop).ObdobieMesiac, Panel)
                    End If

                    Prezeranie.UkazPrehladyKarty(lPrehladCislo)
                ElseIf CurrentParagonPol IsNot Nothing Then
                    ' Without a parent document, the overview opens with no month argument.
                    Prezeranie = New FormKartaPrehlady(Panel.oAplikaciaWin, CurrentParagonPol.SkladKarta, Panel)
                    Prezeranie.UkazPrehladyKarty(lPrehladCislo)
                End If

            End If
        End Sub


        ''' <summary>
        ''' Accepts only text that is at least 50 characters long, starts with "M1" and has spaces
        ''' at indexes 29 and 43. Any other scanner input returns False and leaves Paragon.Letenka
        ''' unchanged.
        ''' </summary>
        Private Function LetenkaScan(pVyhladat As String) As Boolean
            If pVyhladat.IsEmpty() = True Then Return False
            If pVyhladat.Length < 50 Then Return False
            If pVyhladat.StartsWith("M1") = False Then Return False
            ' The length check above guarantees that indexes 29 and 43 exist. The two spaces mark
            ' the fixed-width layout that the Substring calls below depend on.
            If pVyhladat.Substring(29, 1) <> " " OrElse pVyhladat.Substring(43, 1) <> " " Then Return False

            ' Fields are cut by position and trimmed: name from index 2 (19 chars), start from 30
            ' (3), destination from 33 (3), flight number from 36 (7). The result is whatever
            ' Letenka.OK reports after these assignments.
            Paragon.Letenka.Meno = pVyhladat.Substring(2, 19).Trim
            Paragon.Letenka.Start = pVyhladat.Substring(30, 3).Trim
            Paragon.Letenka.Ciel = pVyhladat.Substring(33, 3).Trim
            Paragon.Letenka.CisloLetu = pVyhladat.Substring(36, 7).Trim

            Return Paragon.Letenka.OK
        End Function

        ''' <summary>
        ''' Does nothing unless a ticket was accepted. It records on the receipt whether the trip is
        ''' outside the EU and the destination detail.
        ''' </summary>
        Private Sub LetenkaVyhodnotit()
            If Paragon.Letenka.OK Then
                ' MimoEU is stored as the text "Áno" or "Nie", not as a Boolean.
                Paragon.SetMemberValue("MimoEU", If(Paragon.Letenka.NulovaDPH = True, "Áno", "Nie"))
                Paragon.SetMemberValue("Destinacia", Paragon.Letenka.CielDetail)

                If Paragon.Letenka.NulovaDPH Then
                    ' Looks up the VAT rate whose Percento equals 0 through the form's Uow, so it
                    ' is loaded once and shared by every item changed below.
                    Dim nulovaDPH As tDphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = 0", NameOf(tDphSadzba.Percento))))
                    ' Skips items with no VAT rate or no stock card. Only catalog and
                    ' definition-card items are switched to zero VAT.
                    For Each Polozka As tParagonPol In Paragon.Polozky
                        If Polozka.DphSadzba Is Nothing Then Continue For
                        If Polozka.SkladKarta Is Nothing Then Continue For

                        If Polozka.TypPolozky = tParagonPol.eTypPolozky.Katalog Or Polozka.TypPolozky = tParagonPol.eTypPolozky.DefinicnaKarta Then
                            Polozka.DphSadzba = nulovaDPH
                            ' Sets the net price to the gross price so the customer pays the same
                            ' amount. For example, an item with CenaDph 12.00 ends with CenaBezDph
                            ' 12.00 and a 0% rate.
                            Polozka.CenaBezDph = Polozka.CenaDph
                        End If
                    Next
                End If

            End If
        End Sub

#End Region
#Region "mod"


#Region "Menu"


#End Region

        Private Sub pbSimpleButtonMenu_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonMenu.Click
            ZobrazPopupSummary(False)
        End Sub

        ''' <summary>
        ''' Runs the validator first, then BonovaKniha before the save. The form closes after a
        ''' successful save only while the cancel-receipt button is still enabled.
        ''' </summary>
        Private Sub pbSimpleButtonBlocekUlozit_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonBlocekUlozit.Click
            If BlocekUlozitValidator() Then

                BonovaKniha()

                If BlocekUlozit() Then
                    If pbSimpleButtonBlocekZrusit.Enabled Then Me.Close()
                End If
            End If
        End Sub
#End Region

        Private Sub pbSimpleButtonBlocekUzatvorit_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonBlocekUzatvorit.Click
            BlocekUzatvorit(False)
        End Sub

        Private Sub pbSimpleButtonBlocekZrusit_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonBlocekZrusit.Click
            BlocekZrusit()
        End Sub

#Region "Polozka"
        Private Sub pbSimpleButtonPolozkaNova_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonPolozkaNova.Click
            PolozkaNova(Nothing)
        End Sub

        Private Sub pbSimpleButtonPolozkaUpravit_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonPolozkaUpravit.Click
            PolozkaDataOpravit()
        End Sub

        Private Sub pbSimpleButtonPolozkaPridat_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonPolozkaPridat.Click
            PolozkaDataUlozit()
        End Sub

        Private Sub pbSimpleButtonPolozkaUlozit_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonPolozkaUlozit.Click
            PolozkaDataUlozit()
        End Sub

        Private Sub pbSimpleButtonPolozkaZrusit_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonPolozkaZrusit.Click
            PolozkaZrusit()
        End Sub
#End Region

        ''' <summary>
        ''' Button index 0 runs a single search and index 1 a multi search. After either,
        ''' BeziVyhladavanie is cleared so later searches are not treated as still running. Index 2
        ''' opens the search settings.
        ''' </summary>
        Private Sub pbButtonEditVyhladat_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles pbButtonEditVyhladat.ButtonClick
            Select Case e.Button.Index
                Case 0
                    PolozkaVyhladat(True, GridKarta.eKlavesModifikator.Ziadny, Nothing, Nothing)
                    BeziVyhladavanie = False
                Case 1
                    PolozkaVyhladatMulti()
                    BeziVyhladavanie = False
                Case 2
                    NastavitVyhladavanie()
            End Select

        End Sub

#Region "predaj grid"

#Region "Grid_clic"

        ''' <remarks>ak user stlacil je na polozke, tak sa umozni modifikacia</remarks>
        Private Sub pbGridViewPolozky_DoubleClick(sender As Object, e As EventArgs) Handles pbGridViewPolozky.DoubleClick
            ' Converts the mouse position to grid client coordinates so CalcHitInfo can tell
            ' whether a row or the empty area was hit.
            Dim clickPointScreen As Point = pbGridControlPolozky.PointToClient(MousePosition)
            Dim hi As GridHitInfo = pbGridViewPolozky.CalcHitInfo(clickPointScreen)

            ' Only a left double-click acts. The cast assumes the grid passes MouseEventArgs for
            ' this event.
            If DirectCast(e, MouseEventArgs).Button = MouseButtons.Left = False Then Exit Sub

            ' A row hit edits the item and a hit on the empty row adds a new one. In each case the
            ' matching button must be enabled, so the buttons decide whether editing is allowed.
            If hi.InRow Then
                If pbSimpleButtonPolozkaUpravit.Enabled Then PolozkaDataOpravit()
            ElseIf hi.HitTest = GridHitTest.EmptyRow Then
                If pbSimpleButtonPolozkaNova.Enabled Then PolozkaNova(Nothing)
            End If
        End Sub

#End Region


#Region "Popup menu podla typu gridu + povolenia"

#Region "generovanie poloziek typ cen"

#End Region

        Private Sub pbGridViewPolozky_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles pbGridViewPolozky.PopupMenuShowing
            Dim clickPointScreen As Point = pbGridControlPolozky.PointToClient(MousePosition)
            Dim hi As GridHitInfo = pbGridViewPolozky.CalcHitInfo(clickPointScreen)
            Dim CurrentParagonPol As tParagonPol

            ' Cancels any item being edited before the menu opens, so the focused row read next
            ' reflects saved data.
            If pbSimpleButtonPolozkaZrusit.Enabled Then PolozkaZrusit()
            CurrentParagonPol = pbGridViewPolozky.GetRow(pbGridViewPolozky.FocusedRowHandle)

            ' Almost every menu item mirrors the edit button. Cancelling the receipt's individual
            ' discount also needs a nonzero ZlavaIndividualnaPerc.
            pbBarButtonItemUserPolozkaNova.Enabled = pbSimpleButtonPolozkaNova.Enabled
            pbBarButtonItemUserZlavaIndividualna.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemUserZlavaIndividualnaOznacene.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemUserZlavaIndividualnaZrusit.Enabled = pbSimpleButtonPolozkaUpravit.Enabled AndAlso Paragon.ZlavaIndividualnaPerc <> 0
            pbBarButtonItemUserZlavaZmrazit.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemUserZlavaZmrazitVsetko.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemUserPoznamka.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemUserIdentifikator.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemRowPolozkaUpravit.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarButtonItemRowPolozkaStorno.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            pbBarSubItemRowZlavaZmrazit.Enabled = pbSimpleButtonPolozkaUpravit.Enabled
            ' A per-row discount can be added only while that discount is zero. Cancelling all
            ' item discounts needs at least one of the two to be nonzero. A missing focused row
            ' disables all three.
            pbBarButtonItemRowZlavaIndividualna.Enabled = (CurrentParagonPol IsNot Nothing AndAlso pbSimpleButtonPolozkaUpravit.Enabled AndAlso CurrentParagonPol.ZlavaIndividPercento = 0)
            pbBarButtonItemRowZlavaMnozstevna.Enabled = (CurrentParagonPol IsNot Nothing AndAlso pbSimpleButtonPolozkaUpravit.Enabled AndAlso CurrentParagonPol.ZlavaMnozstevnaPercento = 0)
            pbBarButtonItemRowZlavaPolozkovaVsetkyZrusit.Enabled = (CurrentParagonPol IsNot Nothing AndAlso pbSimpleButtonPolozkaUpravit.Enabled AndAlso (CurrentParagonPol.ZlavaIndividPercento <> 0 Or CurrentParagonPol.ZlavaMnozstevnaPercento <> 0))

            ' A price level whose character is wholesale (Veľkoobchodná) is hidden from the price
            ' menu. All eight levels are checked separately.
            pbBarButtonItemCenyP1.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny1 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP2.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny2 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP3.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny3 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP4.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny4 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP5.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny5 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP6.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny6 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP7.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny7 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)
            pbBarButtonItemCenyP8.Visibility = If(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CharakterCeny8 = eCharakterCeny.Veľkoobchodná, BarItemVisibility.Never, BarItemVisibility.Always)

            Dim lCeny As BarButtonItem() = New BarButtonItem() {pbBarButtonItemCenyP1, pbBarButtonItemCenyP2, pbBarButtonItemCenyP3, pbBarButtonItemCenyP4, pbBarButtonItemCenyP5, pbBarButtonItemCenyP6, pbBarButtonItemCenyP7, pbBarButtonItemCenyP8, pbBarButtonItemCenyN}
            Dim zmenaCeny As Boolean = pbSimpleButtonPolozkaUpravit.Enabled
            ' Price-level switching needs both item editing to be enabled and full access to
            ' SHOP_ZMENACENOVEJHLADINY. Otherwise all nine price items, N included, are disabled.
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_ZMENACENOVEJHLADINY") <> ePristup.UplnyPristup Then zmenaCeny = False
            For Each CenovaPolozka As BarButtonItem In lCeny
                CenovaPolozka.Enabled = zmenaCeny
            Next

            ' Chooses the custom popup by menu type. The user menu type shows the price-level
            ' menu, and the point is converted to screen coordinates for ShowPopup.
            Select Case e.MenuType
                Case GridMenuType.Column
                    pbPopupMenuGridPredajUser.ShowPopup(pbGridControlPolozky.PointToScreen(e.Point))
                Case GridMenuType.Row
                    pbPopupMenuGridPredajRow.ShowPopup(pbGridControlPolozky.PointToScreen(e.Point))
                Case GridMenuType.Summary
                    pbPopupMenuGridPredajSummary.ShowPopup(pbGridControlPolozky.PointToScreen(e.Point))
                Case GridMenuType.User
                    pbPopupMenuGridPredajCeny.ShowPopup(pbGridControlPolozky.PointToScreen(e.Point))
            End Select
        End Sub


        ''' <summary>
        ''' Moving focus back to the grid abandons any item edit still in progress.
        ''' </summary>
        Private Sub pbGridViewPolozky_GotFocus(sender As Object, e As EventArgs) Handles pbGridViewPolozky.GotFocus
            If pbSimpleButtonPolozkaZrusit.Enabled Then PolozkaZrusit()
        End Sub

#End Region
#End Region

        ''' <summary>
        ''' When the price field is read-only and Enter was pressed on the quantity, the flag is
        ''' reset and the unit recalculation is skipped once. Otherwise the unit is recalculated
        ''' only for an item attached to a document.
        ''' </summary>
        Private Sub pbSpinEditPolozkaMnozstvo_Validated(sender As Object, e As EventArgs) Handles pbSpinEditPolozkaMnozstvo.Validated
            If pbSpinEditPolozkaCena.ReadOnly AndAlso boloStlaceneEnterNaMnozstve Then
                boloStlaceneEnterNaMnozstve = False
            Else
                If ParagonPolozka?.DokladFenrevelShop IsNot Nothing Then ParagonPolozka.PrepocetMJ(False)
            End If

            ' BeginInvoke postpones the unit and price refresh until the current validation event
            ' has finished.
            BeginInvoke(New DelAktualizujMJ(AddressOf AktualizujMJ))
            BeginInvoke(New DelAktualizujCenu(AddressOf AktualizujCenu))
        End Sub

        ''' <summary>
        ''' Turns an entered line total into a unit price. For example, a total of 30 with quantity
        ''' 4 gives 7.5. A quantity of 0 gives 0 instead of dividing by zero.
        ''' </summary>
        Private Sub ZadanaCenaCelkom()
            Dim celkovaCena As Decimal
            If pbSpinEditPolozkaMnozstvo.Value = 0 Then
                celkovaCena = 0
            Else
                celkovaCena = pbSpinEditPolozkaCenaCelkom.Value / pbSpinEditPolozkaMnozstvo.Value
            End If

            ' The unit price is stored as net or gross depending on the workstation setting for
            ' entering prices without VAT.
            If AplikaciaDataEcoSun.Nastavenia.PocitacShop.ZadavatCenuBezDPH Then
                ParagonPolozka.CenaBezDph = celkovaCena
            Else
                ParagonPolozka.CenaDph = celkovaCena
            End If
        End Sub

    End Class
End Namespace
