' Adds stock-card grid actions to this panel: clearing PLU numbers for the selected warehouse,
' opening edit and tool dialogs, running whole-database recalculations, exporting to a portable
' terminal or a scale, and switching between the EAN edit form and the regular one. Most handlers
' either open a modal form or run a shared routine on oAplikaciaData, then call RefreshGrid so the
' grid reloads the changed data. Column menu items carry a StruMenuPom whose CoRobitTyp code (1001
' or 1002) tells VykonajFunkciuMenuPolozky which input box to show. The chosen value goes both
' into AplikaciaData, which the grid reads, and into the user settings, and then the column
' caption is rebuilt. ZobrazitEditFormEAN is state shared by ZadajEAN and both
' EditacnyFormularSpust overrides. Option Compare Text makes the string comparisons here
' case-insensitive, including the column field name checks.
Option Compare Text

Imports DevExpress.XtraEditors
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridKarta
        Inherits uPanelGrid


        ''' <summary>
        ''' Sets CisloPLU to zero on every stock card of the selected warehouse that has a positive
        ''' PLU, all in one unit of work, and reports how many were cleared. The wait cursor is
        ''' reset on both the no-warehouse path and the normal path.
        ''' </summary>
        Public Sub VynulujPLU()

            Me.Cursor = Cursors.WaitCursor

            Dim PocetVynulovanychPLU As Integer = 0

            DajMiOidSkladu()

            ' An empty Guid means no warehouse is selected, so nothing is touched and only a
            ' warning is shown.
            If PomObjPreGridSkladoveKarty.VybranySkladOid = Guid.Empty Then

                Me.Cursor = Cursors.Default

                Info.Vystraha("Pre generovanie PLU vyberte prosím najskôr sklad")

            Else

                Dim SkladoveKarty2 As List(Of tKartaSkladova)

                Using Uow As New UnitOfWorkSelneRix(oAplikaciaData)

                    ' The filter runs as an XPO query in the database, and ToList materializes the
                    ' matches before they are modified. For example, cards with PLU 5, 0 and 12 in
                    ' the warehouse load two cards, and the count ends at 2.
                    SkladoveKarty2 = (From k In New XPQuery(Of tKartaSkladova)(Uow)
                                      Select k
                                      Where k.CisloPLU > 0 And k.Sklad.Oid = PomObjPreGridSkladoveKarty.VybranySkladOid).ToList

                    For Each pKartaSkladova In SkladoveKarty2
                        pKartaSkladova.CisloPLU = 0
                        PocetVynulovanychPLU += 1
                    Next
                    ' Commit happens only if at least one card changed. If anything throws first,
                    ' the Using block disposes the unit of work without committing.
                    If PocetVynulovanychPLU > 0 Then Uow.CommitChanges()
                End Using

                ' The message and refresh come after the Using block has closed, so the grid
                ' reloads values that are already committed.
                If PocetVynulovanychPLU > 0 Then
                    Info.Oznam("Počet vynulovaných PLU: " & PocetVynulovanychPLU)
                    RefreshGrid()
                Else
                    Info.Vystraha("Neboli vynulované žiadne PLU ")
                End If

                Me.Cursor = Cursors.Default

            End If

        End Sub

        ''' <summary>
        ''' Returns True when no card in the given warehouse has a positive PLU, and False as soon
        ''' as at least one does. The query runs on the panel's own Uow, not on a new unit of work.
        ''' </summary>
        Private Function KontrolaExistenciePLU(lCurrentSkladOid As Guid) As Boolean

            Dim lKartyBezCislaPLU As List(Of tKartaSkladova)

            lKartyBezCislaPLU = (From k In New XPQuery(Of tKartaSkladova)(Uow)
                                 Where k.CisloPLU > 0 And k.Sklad.Oid = lCurrentSkladOid
                                 Select k).ToList

            If lKartyBezCislaPLU Is Nothing OrElse lKartyBezCislaPLU.Count = 0 Then Return True Else Return False

        End Function

        Private Sub BarButtonPredajneCeny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPredajneCeny.ItemClick

            ZobrazPredajneCeny()

        End Sub

        ''' <summary>
        ''' Opens the catalog card editor for EditKarta in the "PREDAJNECENY" mode of FormParam,
        ''' then reloads the grid so price changes appear.
        ''' </summary>
        Private Sub ZobrazPredajneCeny()

            AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKarta, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.Katalog, "PREDAJNECENY"))

            RefreshGrid()

        End Sub

        ''' <summary>
        ''' Reloads the card by Oid into a separate unit of work lUow, so the price dialog edits
        ''' that session's copy. It exits when either argument is Nothing or when the card no longer
        ''' exists.
        ''' </summary>
        Private Sub UpravitNajCenuCennik(pKarta As XPObjectObneDor, pCennikPolozka As tCennikPolozka)

            If pKarta Is Nothing Or pCennikPolozka Is Nothing Then Exit Sub

            Dim lEditDetailParametre As EditDetailParametre
            Dim lEditPredajneCeny As EditPredajneCeny
            Dim lZmena As Boolean

            Dim lUow As New UnitOfWorkSelneRix(oAplikaciaData)

            pKarta = lUow.FindObject(pKarta.GetType, CriteriaOperator.Parse("Oid = ?", pKarta.Oid))

            If pKarta Is Nothing Then Exit Sub

            lEditDetailParametre = New EditDetailParametre
            lEditDetailParametre.AplikaciaWin = oAplikaciaWin
            lEditDetailParametre.EditObject = pKarta
            lEditDetailParametre.EditObjectType = pKarta.GetType
            lEditDetailParametre.EditMod = EditMod.Edit

            lEditPredajneCeny = New EditPredajneCeny(lEditDetailParametre, pCennikPolozka)

            lEditPredajneCeny.ShowDialog()

            ' A zero from the dialog counts as "not entered", so only nonzero prices are written
            ' to the price-list item. For example, CenaDPH 12.00 with CenaBez 0 updates only
            ' CenaDph and sets lZmena.
            If Not lEditPredajneCeny.CenaDPH = 0 Then
                pCennikPolozka.CenaDph = lEditPredajneCeny.CenaDPH
                lZmena = True
            End If
            If Not lEditPredajneCeny.CenaBez = 0 Then
                pCennikPolozka.CenaBezDph = lEditPredajneCeny.CenaBez
                lZmena = True
            End If

            ' The commit runs on the panel's Uow. lUow is rolled back afterwards, so changes on
            ' the reloaded card copy are discarded.
            If lZmena Then Uow.CommitChanges()

            lUow.RollbackTransaction()

        End Sub

        Private Sub BarButtonDoplnujuceUdaje_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonDoplnkoveUdaje.ItemClick

            ' Same pattern as ZobrazPredajneCeny, but it opens the catalog card editor in the
            ' "DOPLNKOVEUDAJE" mode.
            AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKarta, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.Katalog, "DOPLNKOVEUDAJE"))

            RefreshGrid()

        End Sub

        Private Sub BarButtonItemNulujDennyVydaj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNulujDennyVydaj.ItemClick

            SERVIS_NulujDennyVydaj()

        End Sub

        ''' <summary>
        ''' After confirmation, clears daily movements for every card in every warehouse through
        ''' tKarta.VynulujDennyVydaj. Unlike the PLU reset, it does not depend on the selected
        ''' warehouse.
        ''' </summary>
        Private Sub SERVIS_NulujDennyVydaj()

            If Not Info.Yn("Vynulovať všetky denné pohyby všetkých kariet na všetkých skladoch?") Then Exit Sub

            tKarta.VynulujDennyVydaj(oAplikaciaData)
            RefreshGrid()

            Info.Oznam("Všetky denné výdaje boli vynulované.")

        End Sub

        Private Sub BarButtonItemOprDuplKar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOprDuplKar.ItemClick

            ' The duplicate-card dialog gets the current EditKarta. The grid is refreshed once the
            ' dialog closes, because cards may have been merged or changed.
            Dim lOpravaDuplKariet As New OpravaDuplKariet(oAplikaciaWin, EditKarta)

            lOpravaDuplKariet.ShowDialog()

            RefreshGrid()

        End Sub

        ''' <summary>
        ''' Each of these recalculation buttons runs its routine over the data reached through
        ''' oAplikaciaData, then reloads the grid so recalculated values appear.
        ''' </summary>
        Private Sub BarButtonItemPrepocetStavovZakaziek_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetStavovZakaziek.ItemClick

            PrepocetVsetkyZakazky(oAplikaciaData)
            RefreshGrid()

        End Sub

        Private Sub BarButtonItemPrepocetNorritecObalov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetNorritecObalov.ItemClick

            PrepocetSaldoObalov(oAplikaciaData)
            RefreshGrid()

        End Sub

        Private Sub BarButtonItemPrepocetVyrobnePrikazy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetVyrobnePrikazy.ItemClick

            PrepocetVyrobnePrikazy(oAplikaciaData)
            RefreshGrid()

        End Sub

        Private Sub BarButtonItemPrepocetSarzi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetSarzi.ItemClick

            PrepocetSarze(oAplikaciaData)
            RefreshGrid()

        End Sub

        Private Sub BarButtonItemPrepocetPozicie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetPozicie.ItemClick

            PrepocetPozicie(oAplikaciaData)
            RefreshGrid()

        End Sub

        Private Sub BarButtonItemVymazSprav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVymazSprav.ItemClick

            SERVIS_VymazatOznacenie()

        End Sub

        ''' <summary>
        ''' VymazatStlpecServisnaSprava fills lSprava by reference. The grid is refreshed and the
        ''' message shown only when it returns True.
        ''' </summary>
        Private Sub SERVIS_VymazatOznacenie()

            Dim lSprava As String = String.Empty

            If DataSpolfunSelneRix.VymazatStlpecServisnaSprava(ADE, GetType(tKarta), lSprava) Then
                RefreshGrid()
                Info.Oznam(lSprava)
            End If

        End Sub

        Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick

            ' A Nothing result means no warehouse choice was made, and the export is skipped.
            Dim lSklad As SkladItem = Me.VyberSkladuHelper.GetVybranySklad

            If lSklad Is Nothing Then Exit Sub

            ' The terminal type comes from application settings. An undefined type stops the
            ' export before any warehouse check.
            Dim lTypTerminalu As TerminalEan.eTyp = TerminalEan.VratTyp(AWE)
            If lTypTerminalu = TerminalEan.eTyp.Nedefinovany Then
                Info.Zakaz("Export číselníkov do prenosného terminálu nie je možný!", "Nie je definovaný typ prenosného terminálu!")
                Exit Sub
            End If

            ' An empty warehouse Oid is accepted only for the elcomm terminal type. Every other
            ' type needs a concrete warehouse.
            If lSklad.Oid.IsEmpty AndAlso lTypTerminalu <> TerminalEan.eTyp.elcomm Then
                Info.Vystraha("Export číselníkov do prenosného terminálu vyžaduje zvolený sklad!")
                Exit Sub
            End If

            TerminalEan.ExportCiselnikov(AWE, lSklad.Oid, lTypTerminalu)

        End Sub

        Private Sub BarButtonItemMultiKatEdit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMultiKatEdit.ItemClick

            OtvorStromKategorii()

        End Sub

        Private Sub BarButtonItemMultiKatFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMultiKatFilter.ItemClick

            FilterPodlaStromuKategorii()

        End Sub

        Private Sub OtvorStromKategorii()

            ' Only ZakazanyPristup blocks editing. Any other access level for the
            ' "FENREVEL_EditMultiKat" key lets the category tree open.
            If oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_EditMultiKat") = ePristup.ZakazanyPristup Then
                Info.Zakaz("Nemáte práva na editáciu multikategórií!")
                Exit Sub
            End If

            If FocusedObject Is Nothing Then
                Info.Zakaz("Nie je označená žiadna karta")
                Exit Sub
            End If

            ' The ?. yields Nothing when the focused card has no catalog, and Nothing is then
            ' passed as the tree node. Zaznam mode targets the focused record's Oid, with no
            ' filter field.
            Dim lFormStromKarty As New GridStromKarty(oAplikaciaWin, GetType(tKatalog), CType(CType(FocusedObject, tKarta)?.Katalog, IStromKategorii),
                                                      Me, eRezimPaneluStromKat.Zaznam, FocusedObject.Oid, "")
            lFormStromKarty.ShowDialogSun(Me)

        End Sub

        Private Sub FilterPodlaStromuKategorii()

            ' Refreshes first, so FocusedObject reflects the reloaded grid before its Oid is read.
            ' With no focused row, Guid.Empty is passed.
            RefreshGrid()

            Dim lFocusedOid As Guid = If(FocusedObject Is Nothing, Guid.Empty, FocusedObject.Oid)

            ' Filter mode uses the "Katalog.StromKategoriiOid" path, so the tree filters cards by
            ' the category of their catalog entry.
            Dim lFormStromKarty As New GridStromKarty(oAplikaciaWin, GetType(tKatalog), CType(CType(FocusedObject, tKarta)?.Katalog, IStromKategorii),
                                                      Me, eRezimPaneluStromKat.Filter, lFocusedOid, "Katalog.StromKategoriiOid")
            lFormStromKarty.ShowDialogSun(Me)

        End Sub

        Private Sub BarButtonItemVyskytNaVyrobkoch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyskytNaVyrobkoch.ItemClick

            VyskytKartyNaVyrobkoch()

        End Sub

        Private Sub VyskytKartyNaVyrobkoch()

            If FocusedObject Is Nothing Then Exit Sub

            ' Shows a dialog built from the focused card. Nothing opens without a focused card.
            Dim lGridKomponenty As New GridKomponenty(oAplikaciaWin, FocusedObject)
            lGridKomponenty.ShowDialog()
        End Sub

        Private Sub BarButtonItemVaha_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVaha.ItemClick

            Dim Vaha As Vahy = Nothing
            Dim Inicializacia As Boolean
            Dim lInicializaciaError As String = String.Empty
            Dim lResult As Boolean
            Dim lVysledok As New List(Of Info.ListRiadok)

            Dim lSklad As SkladItem = Me.VyberSkladuHelper.GetVybranySklad

            If lSklad.Oid.IsEmpty Then
                Info.Vystraha("Export kariet do váhy vyžaduje zvolený sklad!")
                Exit Sub
            End If

            ' When both scale types are enabled, FreshWay takes precedence. With neither enabled,
            ' Vaha stays Nothing and the export is refused.
            If ADE.Nastavenia.Pocitac.MettlerToledoFreshWayZapnuty Then
                Vaha = New VahyMettlerToledoFreshWay(ADE)
            ElseIf ADE.Nastavenia.Pocitac.MettlerToledobPlusZapnuty Then
                Vaha = New VahyMettlerToledobPlus(ADE)
            End If

            If Vaha Is Nothing Then
                Info.Zakaz("Export kariet do váhy nie je možný!", "Nedefinovaný typ váhy!")
                Exit Sub
            End If

            ' Inicializacia returns its error text through lInicializaciaError, which becomes the
            ' detail of the refusal message.
            Inicializacia = Vaha.Inicializacia(lInicializaciaError)

            If Not Inicializacia Then
                Info.Zakaz("Export kariet do váhy nie je možný!", lInicializaciaError)
                Exit Sub
            End If

            ' Exports every card of the selected warehouse. The rows the export adds to lVysledok
            ' are then listed in one result dialog.
            lResult = Vaha.ExportKartyVsetko(lSklad.Oid, lVysledok)

            Info.ListInicializacia("Váha", "Výsledok komunikácie s váhou:")
            For Each ListRiadok In lVysledok
                Info.ListRiadokPridat(ListRiadok)
            Next
            Info.ListShowDialog()

        End Sub


        ''' <summary>
        ''' Sets the EAN flag and form type before opening, so the overrides below keep EditEAN
        ''' instead of switching back to EditFormOriginal.
        ''' </summary>
        Private Sub ZadajEAN()

            If FocusedObject Is Nothing Then Exit Sub

            ZobrazitEditFormEAN = True
            MyBase.EditForm = GetType(EditEAN)
            EditacnyFormularSpust(EditMod.Edit, False, 0)

        End Sub

        ''' <summary>
        ''' Records whether the requested form is EditEAN. Later calls through the other overload
        ''' then reopen the same kind of form.
        ''' </summary>
        Public Overrides Sub EditacnyFormularSpust(ByVal EditMod As EditMod, ByVal kam As ucStyriEditTlacitka.eSmer, ByVal EditFormTyp As Type)

            MyBase.EditForm = EditFormTyp
            ZobrazitEditFormEAN = (EditFormTyp Is GetType(EditEAN))

            MyBase.EditacnyFormularSpust(EditMod, kam, EditFormTyp)

        End Sub

        ''' <summary>
        ''' Picks EditEAN or EditFormOriginal from ZobrazitEditFormEAN, because the base class may
        ''' have changed EditForm since the last call.
        ''' </summary>
        Public Overrides Sub EditacnyFormularSpust(ByVal EditMod As EditMod, Optional cisloKopie As Integer = 0)

            If ZobrazitEditFormEAN Then
                MyBase.EditForm = GetType(EditEAN)
            Else
                MyBase.EditForm = EditFormOriginal
            End If
            MyBase.EditacnyFormularSpust(EditMod)

        End Sub

        Private Sub BarButtonItemZadatEAN_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZadatEAN.ItemClick

            ZadajEAN()

        End Sub

        ''' <summary>
        ''' Adds a settings item at the top of the column menu for the sales-period column and the
        ''' two stock-at-date columns. A column matches at most one of the two checks.
        ''' </summary>
        Public Overrides Sub DoplnDoPopupMenuStlpca(ByVal menu As GridViewColumnMenu)
            Call MyBase.DoplnDoPopupMenuStlpca(menu)

            ' For a menu with no column, ?. yields Nothing, the comparison is False, and no item
            ' is added.
            If menu.Column?.FieldName = "PredajZaPosledneDni" Then
                Dim click As EventHandler = New EventHandler(AddressOf VykonajFunkciuMenuPolozky)
                Dim item As DXMenuItem = New DXMenuItem("Nastaviť počet dní", click)
                Dim StruMenuPom As New uPanelGrid.StruMenuPom
                StruMenuPom.Stlpec = menu.Column
                ' CoRobitTyp 1001 is the code VykonajFunkciuMenuPolozky checks to show the
                ' day-count input.
                StruMenuPom.CoRobitTyp = 1001
                item.Tag = StruMenuPom

                CType(menu, DXSubMenuItem).Items.Insert(0, item)

            End If

            If menu.Column?.FieldName = "StavKDatumu" OrElse menu.Column?.FieldName = "StavSkladuKDatumuEur" Then
                Dim click As EventHandler = New EventHandler(AddressOf VykonajFunkciuMenuPolozky)
                Dim item As DXMenuItem = New DXMenuItem("Nastaviť dátum pre stav", click)
                Dim StruMenuPom As New uPanelGrid.StruMenuPom
                StruMenuPom.Stlpec = menu.Column
                ' CoRobitTyp 1002 selects the date input in VykonajFunkciuMenuPolozky.
                StruMenuPom.CoRobitTyp = 1002
                item.Tag = StruMenuPom

                CType(menu, DXSubMenuItem).Items.Insert(0, item)

            End If

        End Sub

        Private Sub VykonajFunkciuMenuPolozky(sender As Object, e As EventArgs)
            Dim item As DXMenuItem = CType(sender, DXMenuItem)
            If Not item.Tag Is Nothing Then

                Dim StruMenuPom As uPanelGrid.StruMenuPom = CType(item.Tag, uPanelGrid.StruMenuPom)
                ' The user settings object is read once and serves both branches as the default
                ' value and as the place the new choice is saved.
                Dim lNastavenieUzivatela As tNastaveniaOasisUzivatel = CType(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.UzivatelOasis

                If StruMenuPom.CoRobitTyp = 1001 Then
                    Dim lVyborDni As New XtraInputBoxArgs
                    lVyborDni.Caption = "Nastaviť počet dní dozadu pre zobrazenie predaja"
                    lVyborDni.Prompt = "Počet dní dozadu"
                    lVyborDni.DefaultButtonIndex = 0
                    Dim editor As SpinEdit = New SpinEdit()
                    lVyborDni.Editor = editor
                    lVyborDni.DefaultResponse = lNastavenieUzivatela.PredajNaKartachDniDozadu
                    Dim lNovyPocetDni As Integer = XtraInputBox.Show(lVyborDni)
                    ' Only a positive day count is applied. For example, 30 sets
                    ' DatumPoslednyPredaj to today minus 30 days and saves 30 for the user before
                    ' the grid reloads and the caption is rebuilt.
                    If lNovyPocetDni > 0 Then
                        AplikaciaData.DatumPoslednyPredaj = Today.AddDays(lNovyPocetDni * -1)
                        lNastavenieUzivatela.PredajNaKartachDniDozadu = lNovyPocetDni
                        lNastavenieUzivatela.Uow.CommitChanges()
                        RefreshGrid()
                        NastavPredajZaPosledneDni()
                    End If
                End If

                'ak som stlacil pre stavy
                If StruMenuPom.CoRobitTyp = 1002 Then
                    Dim lVyborDatum As New XtraInputBoxArgs
                    lVyborDatum.Caption = "Nastavenie dátumu"
                    lVyborDatum.Prompt = "Vypočítať stavy na kartách k dátumu"
                    lVyborDatum.DefaultButtonIndex = 0
                    Dim editor As DateEdit = New DateEdit()
                    lVyborDatum.Editor = editor
                    lVyborDatum.DefaultResponse = lNastavenieUzivatela.StavKDatumu
                    Dim lNovyDatum As Date = XtraInputBox.Show(lVyborDatum)
                    If lNovyDatum <> Nothing Then
                        ' AplikaciaData keeps the chosen date plus one day, while the settings
                        ' keep the date as picked. For example, choosing 15.3. stores 16.3., and
                        ' NastavStavKDatumu subtracts the day again to show "Stav k 15.3.".
                        AplikaciaData.StavKDatumu = lNovyDatum.AddDays(1)
                        lNastavenieUzivatela.StavKDatumu = lNovyDatum
                        lNastavenieUzivatela.Uow.CommitChanges()
                        RefreshGrid()
                        NastavStavKDatumu()
                    End If
                End If
            End If
        End Sub

        Private Sub NastavPredajZaPosledneDni()
            ' The caption is built from the saved setting. For example, 30 gives "Predaj za 30
            ' posledných dní". A missing column is skipped.
            Dim ColumnNew As GridColumn = GridView.Columns("PredajZaPosledneDni")

            If ColumnNew IsNot Nothing Then
                ColumnNew.Caption = $"Predaj za {CType(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.UzivatelOasis.PredajNaKartachDniDozadu} posledných dní"
            End If
        End Sub

        ''' <summary>
        ''' Both stock-at-date captions subtract the day that VykonajFunkciuMenuPolozky added, so
        ''' they show the date the user picked in "d.M." form.
        ''' </summary>
        Private Sub NastavStavKDatumu()
            Dim ColumnNew As GridColumn = GridView.Columns("StavKDatumu")

            If ColumnNew IsNot Nothing Then
                ColumnNew.Caption = $"Stav k {AplikaciaData.StavKDatumu.AddDays(-1).ToString("d.M.")}"
            End If

            Dim lStav As GridColumn = GridView.Columns("StavSkladuKDatumuEur")

            If lStav IsNot Nothing Then
                lStav.Caption = $"Stav k {AplikaciaData.StavKDatumu.AddDays(-1).ToString("d.M.")} v EUR"
            End If

        End Sub

        Private Sub BarButtonItemFilterEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFilterEan.ItemClick

            FiltrujKartyPodlaEANu()

        End Sub

        Private Sub BarButtonItemGenerovatEAN_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatEAN.ItemClick

            ' The EAN generator gets the parent form and this GridView. The grid is reloaded after
            ' the dialog closes so new codes show.
            Dim ukno As New GenerovanieEAN(oAplikaciaWin, Me.FindForm, GridView)
            ukno.ShowDialog()
            RefreshGrid()

        End Sub

        ''' <summary>
        ''' The handler runs on every CheckedChanged, so the dialog opens on each toggle in either
        ''' direction. It is disposed after it closes.
        ''' </summary>
        Private Sub BarCheckItemGenerSpodnyLimit_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemGenerSpodnyLimit.CheckedChanged

            Dim lFormGenerujSpodnyLimit As New FormGenerujSpodnyLimit(oAplikaciaWin, Me)
            lFormGenerujSpodnyLimit.ShowDialog()
            lFormGenerujSpodnyLimit.Dispose()

        End Sub

    End Class

End Namespace
