' Menu handlers on the document-item grid panel act on a sales or purchase document being edited
' (EditDoklad) and on its focused item (EditPolozka / FocusedObject). Repricing goes through the
' same permission and discount checks, then a selection dialog, then the document's own price
' update and recalculation. Other handlers open modal dialogs for the focused item's stock card:
' overviews, the component tree, the card in browse mode, sales prices and inventory membership.
' The remaining handlers cover Excel and barcode-terminal imports, discount removal, set-component
' toggling and price column formats. The shared routines UkazPrehladyKarty and ZobrazSkladovuKartu
' take any uPanelGrid, so other panels can reuse them.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridPol
        Inherits uPanelGrid

#Region "Cenove hladiny a predajne ceny"

#Region "Aktualizácia cien"

        ''' <summary>
        ''' Each of the eight price-level buttons, plus the purchase-price button below, only
        ''' forwards its fixed eCenoveHladiny value to AktualizujCeny, which does all checks and the
        ''' update.
        ''' </summary>
        Private Sub BarButtonItemAktCien1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien1.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_1)
        End Sub

        Private Sub BarButtonItemAktCien2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien2.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_2)
        End Sub

        Private Sub BarButtonItemAktCien3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien3.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_3)
        End Sub

        Private Sub BarButtonItemAktCien4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien4.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_4)
        End Sub

        Private Sub BarButtonItemAktCien5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien5.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_5)
        End Sub

        Private Sub BarButtonItemAktCien6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien6.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_6)
        End Sub

        Private Sub BarButtonItemAktCien7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien7.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_7)
        End Sub

        Private Sub BarButtonItemAktCien8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCien8.ItemClick
            AktualizujCeny(eCenoveHladiny.Cena_8)
        End Sub
        Private Sub BarButtonItemAktCienNakup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktCienNakup.ItemClick
            AktualizujCeny(eCenoveHladiny.Nákupná_cena)
        End Sub

        ''' <summary>
        ''' Returns True when the current user lacks the right to change sales prices for this
        ''' document type. Only VE, ODPFV and CP documents are checked, each against its own access
        ''' key. Any other document type leaves the Boolean at its default False, so the change is
        ''' allowed there. Both repricing and the temporary price-level buttons use this check.
        ''' </summary>
        Private Function VratJeZakazanaZmenaPredajnejCeny_Opravnenie() As Boolean

            If TypeOf EditDoklad Is tDokladVE Then
                VratJeZakazanaZmenaPredajnejCeny_Opravnenie = ADE.AktualnyUzivatel.Pristup("FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochVE") <> ePristup.Povolene
            End If

            If TypeOf EditDoklad Is tDokladODPFV Then
                VratJeZakazanaZmenaPredajnejCeny_Opravnenie = ADE.AktualnyUzivatel.Pristup("FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochOBJD_PFV") <> ePristup.Povolene
            End If

            If TypeOf EditDoklad Is tDokladCP Then
                VratJeZakazanaZmenaPredajnejCeny_Opravnenie = ADE.AktualnyUzivatel.Pristup("FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochCP") <> ePristup.Povolene
            End If
        End Function

        ''' <summary>
        ''' Aktualizácia cien na základe nastave ceny na karte (platí pre výdajne doklady)
        ''' </summary>
        Public Sub AktualizujCeny(Hladina As eCenoveHladiny)

            ' The permission gate runs first, so a user without rights gets no discount prompt and
            ' no selection dialog.
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na zmenu predajnej ceny!")
                Exit Sub
            End If

            ' Repricing is refused while any document-level discount, in either of the two totals,
            ' is nonzero. Both operands of Or are evaluated.
            If EditDoklad.ZlavaDokladCelkom <> 0 Or EditDoklad.CmZlavaDokladCelkom <> 0 Then
                Info.Vystraha("Najskôr je potrebné zrušiť dokladové zľavy!")
                Exit Sub
            End If

            ' The scan stops at the first item with discounts. Whether that blocks the update or
            ' only asks for confirmation depends on the global PovolitZmenuPolozkySoZlavou setting
            ' checked below.
            Dim lObsahujeZlavu As Boolean = False
            For Each oPol As tPol In EditDoklad.PolozkyBase
                If oPol.MaZlavy Then
                    lObsahujeZlavu = True
                    Exit For
                End If
            Next

            If lObsahujeZlavu Then
                If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitZmenuPolozkySoZlavou Then
                    If Not Info.Yn("Minimálne na jednej položke bola uplatnená zľava", "Pokračovať?") Then
                        Exit Sub
                    End If
                Else
                    Info.Vystraha("Najskôr je potrebné zrušiť všetky položkové zľavy!")
                    Exit Sub
                End If
            End If

            ' The dialog only asks which items to reprice. kVsetky (all items) is passed as the
            ' preselected choice, and the chosen mode is read back from its lookup editor before
            ' the dialog is disposed.
            Dim oVyberZGridu As New FormVyberZGridu(oAplikaciaWin, FindForm, "Spôsob výberu položiek pre aktualizáciu cien", "Potvrdiť", False, False, True, False, eTypVyberu.kVsetky)
            If oVyberZGridu.ShowDialogSun(Me) = DialogResult.OK Then
                Dim lTypVyberu As eTypVyberu = CType(oVyberZGridu.BLookUpEditTypVyberu.EditValue, eTypVyberu)
                oVyberZGridu.Dispose()

                Dim oPolDoGenerovaniaSady As New List(Of tPol)

                ' The X mode takes items whose OznacX flag equals "X". Under Option Compare Text,
                ' a lowercase "x" also matches.
                If lTypVyberu = eTypVyberu.kOznaceneX Then
                    oPolDoGenerovaniaSady.AddRange(EditDoklad.PolozkyBase.Cast(Of tPol).Where(Function(p As tPol) p.OznacX = "X"))
                    If oPolDoGenerovaniaSady.Count = 0 Then
                        Info.Zakaz("Žiadne záznamy nie sú označené X")
                    End If

                ElseIf lTypVyberu = eTypVyberu.kOznaceneV Then
                    ' V marks are kept per user: an item counts only if its OznacVx collection
                    ' contains the current user's Id, so marks made by other users are ignored.
                    oPolDoGenerovaniaSady.AddRange(EditDoklad.PolozkyBase.Cast(Of tPol).Where(Function(p As tPol) p.OznacVx.Contains(oAplikaciaData.AktualnyUzivatel.Id)))
                    If oPolDoGenerovaniaSady.Count = 0 Then
                        Info.Zakaz("Žiadne záznamy nie sú označené V")
                    End If

                ElseIf lTypVyberu = eTypVyberu.kVsetky Then
                    oPolDoGenerovaniaSady.AddRange(EditDoklad.PolozkyBase.Cast(Of tPol).Select(Function(p As tPol) p))
                    If oPolDoGenerovaniaSady.Count = 0 Then
                        Info.Zakaz("Žiadne záznamy")
                    End If

                ElseIf lTypVyberu = eTypVyberu.kAktualnaPolozka Then
                    ' GetSelectedRows returns grid row handles. Each handle is turned back into
                    ' its tPol through GetRow, so this mode covers every selected row, not only
                    ' the focused one.
                    oPolDoGenerovaniaSady.AddRange(GridView.GetSelectedRows.Select(Function(p As Integer) CType(GridView.GetRow(p), tPol)))
                    If oPolDoGenerovaniaSady.Count = 0 Then
                        Info.Zakaz("Žiadne záznamy")
                    End If
                End If
                ' NastavCenyNaKarte runs before the update so the update uses the card prices.
                ' CType throws InvalidCastException if EditDoklad is not a tDokladFenrevelShop, so this
                ' path assumes a shop document.
                CType(EditDoklad, tDokladFenrevelShop).NastavCenyNaKarte()
                ' VsetkySklady is saved, forced to True for the update so card prices are looked
                ' up across all warehouses, and then put back, so the document keeps its own
                ' setting afterwards.
                Dim lVsetkySklady As Boolean = CType(EditDoklad, tDokladFenrevelShop).CenyNaKarte.VsetkySklady
                CType(EditDoklad, tDokladFenrevelShop).CenyNaKarte.VsetkySklady = True
                EditDoklad.AktualizujCenyPoloziek(Hladina, oPolDoGenerovaniaSady)
                CType(EditDoklad, tDokladFenrevelShop).CenyNaKarte.VsetkySklady = lVsetkySklady
                ' Prepocet recalculates the document totals from the repriced items. Without it,
                ' the totals would still reflect the old prices.
                EditDoklad.Prepocet()
            End If

        End Sub

#End Region

#Region "Zruš všetky položkové zľavy"

        ''' <summary>
        ''' Odstránenie všetkých položkových Zliav
        ''' </summary>
        Private Sub BarButtonItemAllZlavyAllPolozky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAllZlavyAllPolozky.ItemClick
            ' With no document open, the handler does nothing. Otherwise, all items of the
            ' document are handed to the discount helper, but only if that helper exists.
            If EditDoklad Is Nothing Then
                Exit Sub
            End If
            If oZlavyHelperWinOasis IsNot Nothing Then
                oZlavyHelperWinOasis.oZlavyHelperDataOasis.ZrusZlavyPolozkoveVsetky(EditDoklad, EditDoklad.PolozkyBase.Cast(Of tPol).ToList)
                ZmenVolbyMenuFunkcie() 'zavola prepocet
            End If
        End Sub

#End Region

#Region "Nastav cenovú hladinu len pre tento doklad (Docasne zmeni Hl v zavislosti na MENE)"

        ''' <summary>
        ''' Sets a temporary price level that applies only to this document. It is guarded by the
        ''' same sales-price permission as repricing. The seven handlers that follow differ only in
        ''' the level they assign.
        ''' </summary>
        Private Sub BarButtonItemNastavCenovuHladinu1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu1.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_1
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu2.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_2
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu3.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_3
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu4.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_4
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu5.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_5
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu6.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_6
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu7.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_7
        End Sub

        Private Sub BarButtonItemNastavCenovuHladinu8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavCenovuHladinu8.ItemClick
            If VratJeZakazanaZmenaPredajnejCeny_Opravnenie() Then
                Info.Vystraha("Nemáte oprávnenie na dočasnú zmenu cenovej hladiny!")
                Exit Sub
            End If

            EditDoklad.DocasnaCenovaHladina = eCenoveHladiny.Cena_8
        End Sub

#End Region

#End Region

#Region "Položky"

        ''' <summary>
        ''' Opens the posting-template editor for the focused item through EditPredkontaciaPolozky.
        ''' </summary>
        Private Sub BarButtonItemPredkotPol_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPredkontPol.ItemClick
            EditPredkontaciaPolozky()
        End Sub

        Private Sub BarButtonItemZaradenieInvDoklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZaradenieInvDoklad.ItemClick
            UkazZaradenieNaInvDokladoch()
        End Sub

        ''' <summary>
        ''' The list of inventory documents is built from the focused item's stock card. With no
        ''' focused item, no grid is created.
        ''' </summary>
        Private Sub UkazZaradenieNaInvDokladoch()
            If EditPolozka Is Nothing Then
                Exit Sub
            End If

            Dim WinGrid As GridZaradenieNaInvDokladoch = New GridZaradenieNaInvDokladoch(oAplikaciaWin)
            WinGrid.UkazZaradenieNaInvDokladoch(EditPolozka.SkladKarta)

        End Sub

#Region "Prehľady karty"

        ''' <summary>
        ''' Voláva aj dataGridView PanelFenrevelVyrobok, lebo pre Kuchyňu sa tu volajú letvy kuchyňa
        ''' </summary>
        Public Shared Sub UkazPrehladyKarty(panel As uPanelGrid, lPrehladCislo As Integer)

            ' The focused object must be a tPol with a stock card, and application data must
            ' exist. Any failed check returns silently, without a message.
            If panel.FocusedObject Is Nothing Then
                Exit Sub
            End If
            If TryCast(panel.FocusedObject, tPol) Is Nothing Then
                Exit Sub
            End If
            Dim oPol As tPol = CType(panel.FocusedObject, tPol)

            If oPol.SkladKarta Is Nothing Then
                Exit Sub
            End If

            If panel.oAplikaciaWin.AplikaciaData Is Nothing Then
                Exit Sub
            End If

            Dim oFormKartaPrehlady As FormKartaPrehlady
            ' When the panel has a parent document, it is cast to tDokladFenrevelShop to pick the
            ' month passed to the overview form. In a calendar year, this is the month of the
            ' document date; a document dated 15 March gives 3. Otherwise, the document's
            ' accounting period month is used, which can differ from the date's month.
            If panel.ParentObject IsNot Nothing Then
                Dim AMesiac As Integer
                If panel.oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    AMesiac = CType(panel.ParentObject, tDokladFenrevelShop).Datum.Month
                Else
                    AMesiac = CType(panel.ParentObject, tDokladFenrevelShop).ObdobieMesiac
                End If

                oFormKartaPrehlady = New FormKartaPrehlady(panel.oAplikaciaWin, oPol.SkladKarta, AMesiac, panel)
                oFormKartaPrehlady.UkazPrehladyKarty(lPrehladCislo)

            ElseIf oPol IsNot Nothing Then
                ' Without a parent document, the overview form is built without a month argument.
                oFormKartaPrehlady = New FormKartaPrehlady(panel.oAplikaciaWin, oPol.SkladKarta, panel)
                oFormKartaPrehlady.UkazPrehladyKarty(lPrehladCislo)

            End If
        End Sub

        ''' <summary>
        ''' Odkaz pre menu GridViewPanelFenrevel
        ''' </summary>
        Private Sub BarButtonItemZobrazitPrehlady_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlady.ItemClick
            ' Each overview button passes a fixed number to UkazPrehladyKarty. The number is
            ' forwarded unchanged to FormKartaPrehlady.UkazPrehladyKarty, which decides which
            ' overview to show.
            UkazPrehladyKarty(Me, 1)
        End Sub

        Private Sub BarButtonItemZobrazitPrehlad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlad.ItemClick
            UkazPrehladyKarty(Me, 2)
        End Sub

        Private Sub BarButtonItemZobrazitPriemCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPriemCeny.ItemClick
            UkazPrehladyKarty(Me, 3)
        End Sub
        Private Sub BarButtonItemZobrazitStavyNaSkladoch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitStavyNaSkladoch.ItemClick
            UkazPrehladyKarty(Me, 6)
        End Sub
        Private Sub BarButtonItemZobrazitPohybyAdv_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitPohybyAdv.ItemClick
            UkazPrehladyKarty(Me, 9)
        End Sub


#End Region
        ''' <summary>
        ''' Removes the focused item through VyradPolozku.
        ''' </summary>
        Private Sub BarButtonVyradPolozku_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyradPolozku.ItemClick
            VyradPolozku()
        End Sub

#End Region

#Region "Oper systemove"

        ''' <summary>
        ''' Ked sa ukoncuje okno po Ulozeni alebo editovani, tak zastavi casovac cez ktory sa nacitavaju POS doklady.
        ''' </summary>
        Public Overrides Sub PoUkonceniEditDetail(lcomit As Boolean, lSaveStatus As eSaveStatus, ledit As EditMod, lUkoncovaciTag As eUkoncovaciaTag)

            ' The timer is stopped only when the closing tag is Enabled and the hosting form is an
            ' EditDoklad. Other edit-detail forms and other tags are left alone.
            If lUkoncovaciTag = eUkoncovaciaTag.Enabled Then
                Dim lParentForm As Form = ParentForm
                If TypeOf lParentForm Is Fw.Win._frmEditDetail Then
                    Dim oFormu As EditDoklad
                    If TypeOf lParentForm Is EditDoklad Then
                        oFormu = CType(ParentForm, EditDoklad)
                        oFormu.UkonciOknoTimerom()
                    End If
                End If
            End If
        End Sub

#End Region

#Region "Zostatky za sklad do dokladov"

        ''' <summary>
        ''' Opens the modal dialog that imports warehouse balances into this document. The dialog
        ''' receives this panel so it can add items to it.
        ''' </summary>
        Private Sub ImportPoloziekzZostatkovZaSklad()
            Dim lImportPoloziekzZostatkovZaSklad As New ImportZostatkuKarietZSklady(oAplikaciaWin, Me)
            lImportPoloziekzZostatkovZaSklad.ShowDialog()
        End Sub

        Private Sub BarButtonItemZostatkyzaSklad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZostatkyzaSklad.ItemClick
            ImportPoloziekzZostatkovZaSklad()
        End Sub

#End Region

#Region "Komponenty"

        Private Sub BarButtonItemKoponNullObnov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKoponNullObnov.ItemClick
            RiesSadu()
        End Sub

        ''' <summary>
        ''' Toggles a set component between its normal state Su and its zeroed state SS, then calls
        ''' GenerujSadu to rebuild the set from the new state. Declining the prompt changes nothing.
        ''' Any other item character only shows a warning.
        ''' </summary>
        Private Sub RiesSadu()
            Dim lPol As tPol = EditPolozka
            If lPol.CharakterPolozky = eCharakterPolozky.Su Then

                If Info.Yn("Položka je komponent sady. Chcete zrušiť položku vynulovaním množstva?") Then
                    lPol.CharakterPolozky = eCharakterPolozky.SS
                    lPol.GenerujSadu()
                Else
                    Exit Sub
                End If

            ElseIf lPol.CharakterPolozky = eCharakterPolozky.SS Then

                If Info.Yn("Položka je vynulovaný komponent sady. Chcete vrátiť pôvodné množstvo?") Then
                    lPol.CharakterPolozky = eCharakterPolozky.Su
                    lPol.GenerujSadu()
                Else
                    Exit Sub
                End If

            Else
                Info.Vystraha("Toto nie je komponent sady.")
                Exit Sub
            End If

        End Sub

        ''' <summary>
        ''' The component tree opens only for a card of type Výrobok or Sada that has at least one
        ''' component. A missing item or card returns silently, while a card of the wrong type, or
        ''' one without components, gets a warning.
        ''' </summary>
        Private Sub ukazStromKomponety()
            Dim lKarta As tKarta
            Dim lPol As tPol = EditPolozka

            If lPol Is Nothing Then
                Exit Sub
            End If
            If lPol.SkladKarta Is Nothing Then
                Exit Sub
            End If

            lKarta = lPol.SkladKarta
            If (lKarta IsNot Nothing AndAlso (lKarta.Typ = eTypKarty.Výrobok Or lKarta.Typ = eTypKarty.Sada) And lKarta.Komponenty.Count > 0) Then
                Dim ListGridKomponentTree As GridKomponentTree = New GridKomponentTree(oAplikaciaWin, lKarta, Me)
                ListGridKomponentTree.ShowDialog()
            Else
                Info.Vystraha("Toto nie je výrobok/sada, alebo karta neobsahuje komponenty.")
                Exit Sub
            End If

        End Sub

        ''' <summary>
        ''' Shared so that other panels can open the focused item's stock card.
        ''' </summary>
        Public Shared Sub ZobrazSkladovuKartu(panel As uPanelGrid)
            If panel.FocusedObject Is Nothing Then
                Exit Sub
            End If
            If TryCast(panel.FocusedObject, tPol) Is Nothing Then
                Exit Sub
            End If

            Dim oParametre As EditDetailParametre
            Dim oEditKatalogKarta As EditKatalogKarta
            Dim oUow As UnitOfWorkEcoSun
            Dim oKarta As tKarta
            Dim oPol As tPol = CType(panel.FocusedObject, tPol)

            If oPol?.SkladKarta Is Nothing Then
                Exit Sub
            End If

            ' The card is reloaded by Oid in a new UnitOfWorkEcoSun, so the edit form works on its
            ' own session copy rather than on the instance referenced by the document item. If the
            ' Oid is not found, nothing is shown.
            oUow = New UnitOfWorkEcoSun(panel.oAplikaciaWin.AplikaciaData)
            oKarta = oUow.FindObjectByOid(Of tKarta)(oPol.SkladKarta.Oid, False)
            If oKarta Is Nothing Then
                Exit Sub
            End If

            oParametre = New EditDetailParametre()
            oParametre.AplikaciaWin = panel.oAplikaciaWin
            oParametre.EditObject = oKarta
            ' The edit-object type is derived from the card's catalog character, and the form
            ' opens in browse mode only.
            oParametre.EditObjectType = tKarta.dajTypKarty(oKarta.Katalog.Charakter)
            oParametre.EditMod = EditMod.Prehliadanie
            oEditKatalogKarta = New EditKatalogKarta(oParametre)
            oEditKatalogKarta.ShowDialog()
        End Sub

        Private Sub BarButtonItemKomponTree_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKomponTree.ItemClick
            ukazStromKomponety()
        End Sub

        Private Sub BarButtonItemZobrazitSkladovuKartu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitSkladovuKartu.ItemClick
            ZobrazSkladovuKartu(Me)
        End Sub

#End Region

#Region "Import EXCEL"

        Private Sub BarButtonItemImpXls_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImpXls.ItemClick
            ImportPolExcel()
        End Sub

        ''' <summary>
        ''' The Excel import dialog fills EditDoklad through ImportXLSObjectOASIS.
        ''' </summary>
        Private Sub ImportPolExcel()
            Dim oGridImportXLSNovy As New GridImportXLSNovy(oAplikaciaWin, New ImportXLSObjectOASIS(oAplikaciaWin, EditDoklad))
            oGridImportXLSNovy.ShowDialog()

            ' A positive NemozemUlozitDoklad after the import blocks saving the document. Clearing
            ' it to 0 on the user's confirmation allows saving despite import errors; declining
            ' leaves the block in place.
            If EditDoklad.NemozemUlozitDoklad > 0 Then
                If Info.Yn("Aj napriek chybám pri importe chcete uložiť doklad?") Then
                    EditDoklad.NemozemUlozitDoklad = 0
                End If
            End If

        End Sub

#End Region

        ''' <summary>
        ''' Only price-format columns are changed. Sales movement types and Tlac use the FormatM
        ''' format, purchase movement types and Vygenerovanie use FormatC, and every other movement
        ''' type keeps the format passed in.
        ''' </summary>
        Private Sub oStlpceHelper_FieldFormatSet(Stlpec As String, SunFormat As eFormatField, ByRef Format As String) Handles oStlpceHelper.FieldFormatSet
            If SunFormat = eFormatField.Cena Then
                If Konstanty.InList(TpohPanelu, Konstanty.eTpohPredajne) Or TpohPanelu = eTpoh.Tlac Then
                    Format = Me.oAplikaciaData.SpolocneAppData.FormatDict(eFormatField.FormatM)
                ElseIf Konstanty.InList(TpohPanelu, Konstanty.eTpohNakupne) Or TpohPanelu = eTpoh.Vygenerovanie Then
                    Format = Me.oAplikaciaData.SpolocneAppData.FormatDict(eFormatField.FormatC)
                End If
            End If
        End Sub

#Region "Terminal EAN"

        Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick
            ' Terminal import is offered only for FS, OPF and inventory documents in edit mode;
            ' every other case returns without a message.
            If EditDoklad Is Nothing Then
                Exit Sub
            End If

            If TypeOf EditDoklad IsNot tDokladFS And TypeOf EditDoklad IsNot tDokladOPF And TypeOf EditDoklad IsNot tDokladInventura Then
                Exit Sub
            End If

            If Not EditDoklad.EditMod Then
                Exit Sub
            End If

            ' The configured terminal type chooses the implementation class. An undefined type
            ' gets an explanatory message, while an unknown type falls through to Case Else and
            ' exits silently.
            Dim lTypEAN As TerminalEan.eTyp = TerminalEan.VratTyp(oAplikaciaWin)
            If lTypEAN = TerminalEan.eTyp.Nedefinovany Then
                Info.Zakaz("Import položiek z prenosného terminálu nie je možný!", "Nie je definovaný typ prenosného terminálu!")
                Exit Sub
            End If

            Dim oTerminalEan As TerminalEan
            Select Case lTypEAN
                Case TerminalEan.eTyp.BrinotiaHT682
                    oTerminalEan = New TerminalEanBrinotiaHT682(oAplikaciaWin)
                Case TerminalEan.eTyp.BrinotiaHT630
                    oTerminalEan = New TerminalEanBrinotiaHT630(oAplikaciaWin)
                Case TerminalEan.eTyp.AndroidDorraTix
                    oTerminalEan = New TerminalEanAndroidDorraTix(oAplikaciaWin)
                Case Else
                    Exit Sub
            End Select

            Dim lPopis As String = String.Empty
            Dim lRiadkyLog As New List(Of Info.ListRiadok)
            ' Inicializacia reports its failure reason through lPopis, and that reason is shown to
            ' the user.
            If Not oTerminalEan.Inicializacia(lPopis) Then
                Info.Zakaz("Import položiek z prenosného terminálu nie je možný!", lPopis)
                Exit Sub
            End If
            ' All items are imported in one call. The log is written whether or not the import
            ' succeeded, and the result dialog appears only when the import produced log rows,
            ' with its heading chosen from lOk.
            Dim lOk As Boolean = oTerminalEan.ImportPolozkyVsetko(EditDoklad, lRiadkyLog)
            oTerminalEan.ZapisLog("Import položiek", lRiadkyLog, lOk)
            If lRiadkyLog.Count > 0 Then
                Info.ListInicializacia("Prenosný terminál", If(lOk, "Import položiek bol úspešný.", "Import položiek zlyhal!"), True)
                For Each lRiadokLogu As Info.ListRiadok In lRiadkyLog
                    Info.ListRiadokPridat(lRiadokLogu)
                Next
                Info.ListShowDialog(False)
            End If

        End Sub

#End Region

#Region "Ceny predaja na karte"

        Private Sub BarButtonItemPredajneCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPredajneCeny.ItemClick
            ZobrazPredajneCenyKarty()
        End Sub

        ''' <summary>
        ''' The prices come from the item's stock card when it has one, otherwise from its catalog
        ''' item. If neither exists, nothing opens. FocusedObject is checked first, but the object
        ''' shown is taken from EditPolozka.
        ''' </summary>
        Private Sub ZobrazPredajneCenyKarty()
            If FocusedObject Is Nothing Then
                Exit Sub
            End If

            Dim lObject As XPObjectObneDor
            If EditPolozka?.SkladKarta Is Nothing Then
                lObject = EditPolozka?.Katalog
            Else
                lObject = EditPolozka?.SkladKarta
            End If

            If lObject Is Nothing Then
                Exit Sub
            End If

            ' Opened in browse mode, with the PREDAJNECENY parameter for FENREVEL_KARTY.
            AplikaciaWin.MainForm.SpustEditOknoEditObj(lObject, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.Prehliadanie, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.FENREVEL_KARTY, "PREDAJNECENY"))
        End Sub

#End Region

    End Class
End Namespace
