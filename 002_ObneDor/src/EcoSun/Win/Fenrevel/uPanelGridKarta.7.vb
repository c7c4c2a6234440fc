' Assigns PLU numbers to warehouse cards, keeps grid focus and scroll position across reloads, and
' wires toolbar buttons to card overviews, the initial-stock dialog, a manual warehouse update
' from the central system, and web-shop assignment. PLU generation needs a warehouse first:
' DajMiOidSkladu writes the chosen warehouse into PomObjPreGridSkladoveKarty.VybranySkladOid, and
' GenerujPLU reads it back before it searches the rows. For the central update,
' AktualizaciaCentrala opens a progress list and creates a new instance in the Remote field.
' Remote's events then write lines and progress into that list until the update ends. Web-shop
' assignment turns the chosen rows into catalog Oids and changes each catalog in small committed
' batches.
Imports DevExpress.Charts.Native
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.ComponentModel.DataAnnotations
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Generovanie PLU"

    ''' <summary>Metoda pre generovanie PLU</summary>
    Public Sub GenerujPLU(lFirstPLU As Integer, lUseTovCislo As Boolean, lTypVyberu As eTypVyberu)

        ' The wait cursor is set first, and every exit path below resets it to Default, so any new
        ' early return must do the same.
        Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' This fills VybranySkladOid from the second warehouse picker, or from the first picker's
        ' key; if neither sets it, the Guid.Empty check below stops generation.
        DajMiOidSkladu()

        If PomObjPreGridSkladoveKarty.VybranySkladOid = Guid.Empty Then

            Me.Cursor = System.Windows.Forms.Cursors.Default

            ObneDor.Fw.Win.Info.Vystraha("Pre generovanie PLU vyberte prosím najskôr sklad")
            Exit Sub

        End If

        ' A False result from KontrolaExistenciePLU is treated as some cards in the selection
        ' already having a PLU. Overwriting needs the user's confirmation, and VynulujPLU clears
        ' the existing numbers before new ones are assigned.
        If KontrolaExistenciePLU(PomObjPreGridSkladoveKarty.VybranySkladOid) = False Then
            If ObneDor.Fw.Win.Info.Yn("Vo výbere kariet na generovanie PLU už existujú nejaké PLU. Napriek tomu prepísať PLU?") = False Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                Call VynulujPLU()
            End If
        End If

        ' The searcher receives the starting PLU and the goods-number option, walks the grid rows
        ' picked by the selection type, and reports how many it handled in PocetVybranych.
        Dim lFindRows As New PrehladavaniePanelGridu_RiadeniePLU(lFirstPLU, lUseTovCislo)

        ' Selected rows, X-marked rows and the focused row are passed through unchanged; any other
        ' selection type falls back to all rows.
        If lTypVyberu = eTypVyberu.VybrateRadky Then
            lFindRows.PrehladajRiadky(oAplikaciaData, Me, eTypVyberu.VybrateRadky, False)
        ElseIf lTypVyberu = eTypVyberu.OznaceneXRady Then
            lFindRows.PrehladajRiadky(oAplikaciaData, Me, eTypVyberu.OznaceneXRady, False)
        ElseIf lTypVyberu = eTypVyberu.FocusedRow Then
            lFindRows.PrehladajRiadky(oAplikaciaData, Me, eTypVyberu.FocusedRow, False)
        Else
            lFindRows.PrehladajRiadky(oAplikaciaData, Me, eTypVyberu.VsetkyRadky, False)
        End If

        ' The grid is reloaded only when at least one card got a PLU, so the new numbers appear; a
        ' zero count only shows a warning.
        If lFindRows.PocetVybranych > 0 Then

            ObneDor.Fw.Win.Info.Oznam("Počet vygenerovaných PLU:  " & lFindRows.PocetVybranych.ToString())

            RefreshGrid()

        Else
            Info.Vystraha("Neboli vybrané žiadne karty pre RP ")
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub



#End Region


#Region "Mame tu zapracovat nejaky refresh?"

    ''' <summary>
    ''' Stara sa o to aby ostal obnoveny Focused Row aj po RefreshGrid
    ''' </summary>
    Public Sub ObnovNacitanyFocusedRowPlusJeden()
        'Zapamata si focused row
        If GridView IsNot Nothing AndAlso GridView.GetFocusedRow IsNot Nothing Then
            ' The focused card's manually entered quantity is reset to 0 before the row is
            ' reloaded; focus then moves one row down and is scrolled into view.
            CType(GridView.GetFocusedRow, tKarta).RucneZadaneMnozstvo = 0
            ObnovNacitanyFocusedRow()
            GridView.MoveNext()
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
            ' In RychlaZaskladnovacka mode the row that has just gained focus is unselected after
            ' the move.
            If Rezim = ePanelRezim.RychlaZaskladnovacka Then
                GridView.UnselectRow(GridView.FocusedRowHandle)
            End If
        End If
    End Sub

    Public Sub ObnovNacitanyPrvyRiadokIndex()
        ' This restores the scroll position from NacitanyPrvyRiadokIndex, so that value must be
        ' stored before the grid is refreshed.
        GridView.TopRowIndex = NacitanyPrvyRiadokIndex
    End Sub

    ''' <summary>
    ''' Presun na prvy riadok
    ''' </summary>
    Public Sub NastavSaNaPrvyRiadok()
        ' Focus moves to the first row, and the scroll offset is reset so that row is shown at the
        ' top.
        GridView.MoveFirst()
        GridView.TopRowIndex = 0
    End Sub

#End Region

#Region "Začiatok eventov gridu"

    ''' <summary>
    ''' Zobrazi panel pre tlac etiket
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick


        RobEtikety()

    End Sub


    ''' <summary>
    ''' Pripravi Datasource vydajovych MJ aktualnej karty
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub RepositoryCalcEditRucneZadaneMJPV_MouseDown(sender As Object, e As MouseEventArgs) Handles RepositoryCalcEditRucneZadaneMJPV.MouseDown

        ' The unit list of the calc editor is rebound on every mouse-down to the issue units of
        ' the focused card's catalog, so the dropdown matches the row being edited. A focused
        ' tKarta with a Katalog is required.
        Dim vKarta = CType(GridView.GetRow(GridView.FocusedRowHandle), tKarta)
        RepositoryCalcEditRucneZadaneMJPV.DataSource = vKarta.Katalog.VydajoveMJ

    End Sub

#End Region

#Region "Zaradenie [tovaru] v inventurnom dokladoch"

    Private Sub UkazZaradenieNaInvDokladoch()

        ' Without a card in edit, no dialog is opened.
        If EditKarta Is Nothing Then Exit Sub

        Dim lGridTiskDat As New GridZaradenieNaInvDokladoch(oAplikaciaWin)
        lGridTiskDat.UkazZaradenieNaInvDokladoch(EditKarta)

    End Sub

    Private Sub BarButtonItemZaradenieInvDoklad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZaradenieInvDoklad.ItemClick

        UkazZaradenieNaInvDokladoch()

    End Sub

#End Region

#Region "Prepocet [tovaru] v skladovych pohyboch"

    Private Sub BarButtonItemPrepocetVsetkyPC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetVsetkyPC.ItemClick

    End Sub


#End Region

#Region "Zobraz prehlady v samostatnom okne"
    Private Sub BarButtonItemZobrazitPrehlady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlady.ItemClick

        UkazPrehladyKarty(1)

    End Sub

    Private Sub BarButtonItemZobrazitPrehlad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPrehlad.ItemClick

        UkazPrehladyKarty(2)

    End Sub

    Private Sub BarButtonItemZobrazitPriemCeny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPriemCeny.ItemClick

        UkazPrehladyKarty(3)

    End Sub

    Private Sub BarButtonItemZobrazitStavyPoSkladoch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitStavyPoSkladoch.ItemClick

        UkazPrehladyKarty(6)

    End Sub

    Private Sub BarButtonItemZobrazitPohybyAdv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitPohybyAdv.ItemClick

        UkazPrehladyKarty(5)

    End Sub
    ''' <summary>
    ''' Each overview button passes a fixed view number (1, 2, 3, 5 or 6), and
    ''' FormKartaPrehlady.UkazPrehladyKarty uses that number to choose which overview to show.
    ''' </summary>
    Private Sub UkazPrehladyKarty(ByVal lPrehladCislo As Integer)

        If EditKarta Is Nothing Then Exit Sub

        If oAplikaciaData IsNot Nothing Then

            Dim lMesiacFilter As Integer
            Dim lGridKartaPrehlady As FormKartaPrehlady



            ' When the panel sits in a GridKarta opened from a document, the overview is limited
            ' to that document's month. In a calendar year the month comes from the shop
            ' document's date, so a March document gives 3; otherwise it comes from the document's
            ' period month.
            If TypeOf ParentForm Is GridKarta AndAlso CType(ParentForm, GridKarta).ParentDoklad IsNot Nothing Then
                Dim lGridKarta As GridKarta = CType(ParentForm, GridKarta)
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    lMesiacFilter = CType(lGridKarta.ParentDoklad, tDokladFenrevelShop).Datum.Month
                Else
                    lMesiacFilter = CType(lGridKarta.ParentDoklad, XpoEcoSunObdobie).ObdobieMesiac
                End If

                lGridKartaPrehlady = New FormKartaPrehlady(oAplikaciaWin, EditKarta, lMesiacFilter, Me)
            Else
                ' Outside that case the overview opens with no month filter.
                lGridKartaPrehlady = New FormKartaPrehlady(oAplikaciaWin, EditKarta, Me)
            End If

            lGridKartaPrehlady.UkazPrehladyKarty(lPrehladCislo)


        End If

    End Sub


#End Region

#Region "Nová karta"

    ''' <summary>
    ''' Pozri eRezimNovaKarta
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItemNovaKartaZKatalogu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNovaKartaZKatalogu.ItemClick

        ' Catalog-selection mode is active only while the standard New button's click runs. It is
        ' then set back to direct entry, so later clicks on New behave as before.
        RezimNovejKarty = eRezimNovaKarta.VyberZKatalogu
        BarButtonItemNovy.PerformClick()
        RezimNovejKarty = eRezimNovaKarta.PriameZadanie

    End Sub

#End Region

#Region "Pociatocny stav"

    Private Sub BarButtonItemPociatocnyStav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPociatocnyStav.ItemClick

        PociatocnyStav()

    End Sub


    Private Sub PociatocnyStav()


        If EditKarta Is Nothing Then Exit Sub

        ' The user needs the FENREVEL_POCSTAVKARTY right with the result Pokracuj; otherwise only
        ' a warning naming that right is shown.
        If oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_POCSTAVKARTY") <> ePristup.Pokracuj Then

            Info.Vystraha("Zmena stavu nie je povolená!", $"Nedostatočné oprávnenie používateľa [{"FENREVEL_POCSTAVKARTY"}].")

        Else

            ' The negative-stock settings are ignored while the initial-state dialog is open and
            ' the card is recalculated; the flag is switched back after the form is disposed.
            CType(oAplikaciaData, AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = True
            Dim lForm As New KartaPociatocnyStav(oAplikaciaWin, ParentForm, EditKarta)

            If lForm.ShowDialog() = DialogResult.OK Then

                'Nastava sa prepocet celeho vyrabaneho tovaru alebo tovaru so zlozenim
                UseWaitCursor = True
                ' A confirmed initial-state change triggers a full recalculation of the card, and
                ' then a grid reload.
                EditKarta.PrepocetJednejKomplet(False)

                RefreshGrid()
                UseWaitCursor = False

            End If

            lForm.Dispose()
            CType(oAplikaciaData, AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = False
        End If

    End Sub

#End Region
#Region "Remote"

    Private Sub BarButtonItemRemote_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRemoteFull.ItemClick, BarButtonItemRemoteSpeed.ItemClick, BarButtonItemRemotFullV2.ItemClick, BarButtonItemRemoteFullV3.ItemClick
        Dim lAktualizaciaZCentraly As Boolean
        Dim lSklad As String = Me.AktualnySkladCislo
        ' JeSkladRemote returns a message and a flag. When the flag is False, the message is shown
        ' and no update starts.
        Dim lJeSkladRemote As (String, Boolean) = RemoteDataEcoSun.JeSkladRemote(ADE, lSklad)

        If lJeSkladRemote.Item2 = False Then
            ObneDor.Fw.Win.Info.Vystraha(lJeSkladRemote.Item1)
            Exit Sub
        End If

        ' Answering Yes first clicks the OdSZ button, which clears the existing X marks before the
        ' update runs.
        Dim lOK As Boolean = ObneDor.Fw.Win.Info.Yn("Označovanie zmenených - odstrániť aktuálne označené X aby zostali označené len novo aktualizované?")

        If lOK = True Then
            BarButtonItemOdSZ.PerformClick() 'odCentrealy vycisti x
        End If

        ' The clicked button sets the flags. Full passes full=True; FullV2 and FullV3 also set
        ' their own variant flag; Speed passes all flags as False.
        If e.Item Is BarButtonItemRemoteFull Then
            lAktualizaciaZCentraly = AktualizaciaCentrala(lSklad, True, False, False)
        ElseIf e.Item Is BarButtonItemRemotFullV2 Then
            lAktualizaciaZCentraly = AktualizaciaCentrala(lSklad, True, True, False)
        ElseIf e.Item Is BarButtonItemRemoteFullV3 Then
            lAktualizaciaZCentraly = AktualizaciaCentrala(lSklad, True, False, True)
        ElseIf e.Item Is BarButtonItemRemoteSpeed Then
            lAktualizaciaZCentraly = AktualizaciaCentrala(lSklad, False, False, False)
        End If

        ' The grid is reloaded only when the update reports success.
        If lAktualizaciaZCentraly = True Then RefreshGrid()

    End Sub

    ''' <summary>
    ''' This opens the progress list, creates a new RemoteDataEcoSun in Remote so the handlers below
    ''' receive its events, and runs the wrapper. It returns the wrapper's success flag; on failure
    ''' the wrapper's text is only written to the log.
    ''' </summary>
    Private Function AktualizaciaCentrala(pSklad As String, pFull As Boolean, Optional pFullV2 As Boolean = False, Optional pFullV3 As Boolean = False) As Boolean
        RemoteDataEcoSun.Log(ADE, "Aktualizácia skladu z centrály - ručne cez funkciu - štart")

        Info.ListInicializacia("Aktualizácia skladu z centrály", "Priebeh aktualizácie:", True, Integer.MinValue, Integer.MaxValue)
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        ' The list window is shown without blocking before the connection starts. DoEvents lets it
        ' paint, because the update runs on the UI thread.
        Info.ListShow(False)
        Application.DoEvents()

        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Pripojenie na centrálu", String.Empty)

        ' Remote must be assigned before the wrapper runs, because the event handlers below are
        ' bound to the instance held in this field.
        Remote = New RemoteDataEcoSun(ADE)

        Dim lHlaska As (Boolean, String) = RemoteDataEcoSun.AktualizaciaSkladuWrapper(ADE, True, pSklad, pFull, Remote, pFullV2, pFullV3)
        If lHlaska.Item1 = True Then
            RemoteDataEcoSun.Log(ADE, "Aktualizácia skladu z centrály - ručne cez funkciu - prešla v poriadku")
            Return True
        Else
            RemoteDataEcoSun.Log(ADE, $"Aktualizácia skladu z centrály - ručne cez funkciu - vrátila chybu/upozornenie: {lHlaska.Item2}")

            Return False
        End If

    End Function

    ''' <summary>
    ''' The start event sets progress to position 1 with pCelkom as the upper value; later progress
    ''' events pass only the current position. DoEvents in each handler keeps the list repainting
    ''' during the synchronous update.
    ''' </summary>
    Private Sub Remote_OnAktualizaciaSkladZaciatok(pCelkom As Integer) Handles Remote.OnAktualizaciaSkladZaciatok
        Info.ListProgress(1, 1, pCelkom)

        Application.DoEvents()
    End Sub

    Private Sub Remote_OnAktualizaciaSkladPriebeh(pAktualny As Integer) Handles Remote.OnAktualizaciaSkladPriebeh
        Info.ListProgress(pAktualny, Integer.MinValue, Integer.MaxValue)
        Application.DoEvents()
    End Sub

    Private Sub Remote_OnAktualizaciaStatus(Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, Text As String, Poznamka As String) Handles Remote.OnAktualizaciaStatus
        Info.ListRiadokPridat(Typ, Text, Poznamka)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The end event, and a failed connection or login, all call ListShowDialog(False) on the
    ''' progress list.
    ''' </summary>
    Private Sub Remote_OnAktualizaciaSkladKoniec() Handles Remote.OnAktualizaciaSkladKoniec
        Info.ListShowDialog(False)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Connection and login results append OK or Chyba! to the last list line; only a failure also
    ''' calls ListShowDialog.
    ''' </summary>
    Private Sub Remote_OnPripojenie(pOK As Boolean) Handles Remote.OnPripojenie
        If pOK = True Then
            Info.ListRiadokPridatVysledok("OK")
        Else
            Info.ListRiadokPridatVysledok("Chyba!")
            Info.ListShowDialog(False)
        End If
        Application.DoEvents()
    End Sub

    Private Sub Remote_OnPrihlasenie(pOK As Boolean) Handles Remote.OnPrihlasenie
        If pOK = True Then
            Info.ListRiadokPridatVysledok("OK")
        Else
            Info.ListRiadokPridatVysledok("Chyba!")
            Info.ListShowDialog(False)
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' This gives a PLU to each X-marked warehouse card, in the grid's current sort order, starting
    ''' after the highest existing CisloPLU. Cards that already have a nonzero PLU keep it. For
    ''' example, with a highest value of 120 and three marked cards without PLU, those cards get
    ''' 121, 122 and 123.
    ''' </summary>
    Private Sub ManoVyber()

        Dim lSortXPCollection As XPCollection(Of tKartaSkladova)

        If CType(BarEditItemSklad2.EditValue, ListSklad).Oid = Guid.Empty Then

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Info.Vystraha("Pre výber kariet do RP zvoľte prosím najskôr sklad")
            Exit Sub

        End If

        Using lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)

            lSortXPCollection = New XPCollection(Of tKartaSkladova)(lUnitOfWork)
            lSortXPCollection.Criteria = CriteriaOperator.Parse("OznacX=?", True)
            Dim lSorting As New SortingCollection
            ' The grid's sort columns and directions are copied, so the numbering follows the
            ' visible order.
            For Each lSortInfo As DevExpress.XtraGrid.Columns.GridColumnSortInfo In GridView.SortInfo
                lSorting.Add(New SortProperty(lSortInfo.Column.FieldName, If(lSortInfo.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending,
                             SortingDirection.Ascending, SortingDirection.Descending)))
            Next

            lSortXPCollection.Sorting = lSorting

            If lSortXPCollection.Count > 0 Then

                ' The maximum is taken over all tKartaSkladova records, not only the marked ones,
                ' so each new number is higher than every PLU already stored.
                Dim max = (From v In lUnitOfWork.Query(Of tKartaSkladova)() Select v.CisloPLU).Max

                For Each lKarta As tKartaSkladova In lSortXPCollection

                    If lKarta.CisloPLU = 0 Then
                        max += 1
                        lKarta.CisloPLU = max
                        ' The PLU name falls back to the catalog name only when it is empty; an
                        ' existing name is kept.
                        lKarta.NazovPLU = If(String.IsNullOrEmpty(lKarta.NazovPLU), lKarta.Katalog.Nazov, lKarta.NazovPLU)
                    End If

                Next lKarta

                ' All assignments are saved in one commit before the grid reloads.
                lUnitOfWork.CommitChanges()
                RefreshGrid()

            Else
                Info.Vystraha("Neboli vybrané žiadne karty pre RP ")
            End If

        End Using

    End Sub

    Private Sub BarButtonItemSpravaPLU_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSpravaPLU.ItemClick
        Dim lForm As New FormSpravaPLU(Me)
        Call lForm.ShowDialog()
        lForm.Dispose()
    End Sub

    Private Sub BarButtonItemZaraditWebObchod_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZaraditWebObchod.ItemClick
        PriraditAleboOdraditKartyZWebovehoObchodu(False, Me)
    End Sub

    Private Sub BarButtonItemVyraditZWebovehoObchodu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyraditZWebovehoObchodu.ItemClick
        PriraditAleboOdraditKartyZWebovehoObchodu(True, Me)
    End Sub

    ''' <summary>
    ''' This is Shared so any uPanelGrid can use it. It turns the user's selection into catalog
    ''' Oids, asks for the target shops and the kind of change, and then updates each tKatalog.
    ''' </summary>
    Public Shared Sub PriraditAleboOdraditKartyZWebovehoObchodu(ByVal odradit As Boolean, ByVal panel As uPanelGrid)
        '--- zaradit, alebo vyradit skupinu kariet z webového obchodu --------------------------
        Dim lAplikaciaDataEcoSun = CType(panel.oAplikaciaData, AplikaciaDataEcosun)

        '--- vyberm zaznamy ---
        Dim lTextKeyX As String = If(odradit, "Vyradenie z", "Zaradenie do")
        ' The X-marked collection is built before the dialog, so its count can appear in the
        ' selection option's label.
        Dim lXPCollectionX As New XPCollectionSun(panel.Uow, panel.ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
        Dim lVyberZGridu As New FormVyberZGridu(panel.oAplikaciaWin, panel.FindForm(), $"Výber kariet na {lTextKeyX.ToLower()} webového obchodu", "OK", False, False, False, False, eTypVyberu.VybrateRadky)
        lVyberZGridu.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VyfiltrovaneRadky)
        lVyberZGridu.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.VyfiltrovaneRadky}, $"Všetky aktuálne vyfiltrované karty v tabuľke [{panel.GridView.DataRowCount.ToString("n0")}]")
        lVyberZGridu.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.VybrateRadky}, $"Aktuálny (vybrané záznamy) [{panel.GridView.GetSelectedRows.Length.ToString("n0")}]")
        lVyberZGridu.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.OznaceneXRady}, $"Označené klávesou 'X' [{lXPCollectionX.Count.ToString("n0")}]")
        lVyberZGridu.BLookUpEditTypVyberu.EditValue = eTypVyberu.VybrateRadky
        If lVyberZGridu.ShowDialogSun(panel) = DialogResult.Cancel Then lVyberZGridu.Dispose() : Exit Sub

        Dim lXPCollection As XPCollectionSun = Nothing
        ' The count starts as the number of selected rows; zero selected rows means the focused
        ' row is used in the branch below.
        Dim lPocetCelkom As Integer = panel.GridView.GetSelectedRows.Length
        Dim lTypVyberu As eTypVyberu = CType(lVyberZGridu.BLookUpEditTypVyberu.EditValue, eTypVyberu)
        Dim lOidList As New List(Of Guid)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        If lTypVyberu = eTypVyberu.OznaceneXRady Then
            lXPCollection = lXPCollectionX
            If lXPCollection.Count > 0 Then
                lPocetCelkom = lXPCollection.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Exit Sub
            End If
        ElseIf lTypVyberu = eTypVyberu.VyfiltrovaneRadky Then

            ' --- Vyfiltrovane radky -------------------------------------------
            Dim lRowHandle As Integer
            ' Filtered mode walks the grid's DataRowCount data rows. A tKarta row adds its
            ' catalog's Oid and a tKatalog row adds its own Oid, so both panel types end up with
            ' catalog keys.
            For lRowHandle = 0 To panel.GridView.DataRowCount - 1
                Dim lObject As XPObjectObneDor = CType(panel.GridView.GetRow(lRowHandle), XPObjectObneDor)
                If TypeOf lObject Is tKarta AndAlso lObject IsNot Nothing Then
                    lOidList.Add(CType(lObject, tKarta).Katalog.Oid)
                ElseIf TypeOf lObject Is tKatalog AndAlso lObject IsNot Nothing Then
                    lOidList.Add(lObject.Oid)
                End If
            Next

        Else

            lXPCollection = New XPCollectionSun(panel.Uow, panel.ObjectType, False)
            If lPocetCelkom = 0 Then
                ' When no row is selected, the focused row alone is used.
                lXPCollection.Add(CType(panel.GridView.GetRow(panel.GridView.FocusedRowHandle), XPObjectObneDor))
                lPocetCelkom = 1
            Else
                For Each lKey As Integer In panel.GridView.GetSelectedRows
                    lXPCollection.Add(CType(panel.GridView.GetRow(lKey), XPObjectObneDor))
                Next
                lPocetCelkom = lXPCollection.Count
            End If

        End If

        ' The X-marked and selected-row paths collect objects and map them to catalog Oids here;
        ' filtered mode has already filled the list.
        If lXPCollection IsNot Nothing Then
            For lIndex As Integer = 0 To lXPCollection.Count - 1
                Dim lObject As XPObjectObneDor = CType(lXPCollection(lIndex), XPObjectObneDor)
                If TypeOf lObject Is tKarta AndAlso lObject IsNot Nothing Then
                    lOidList.Add(CType(lObject, tKarta).Katalog.Oid)
                ElseIf TypeOf lObject Is tKatalog AndAlso lObject IsNot Nothing Then
                    lOidList.Add(lObject.Oid)
                End If
            Next
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ' The count is the number of list entries, so two cards of the same catalog add its Oid
        ' twice.
        Dim lPocetKariet As Integer = lOidList.Count
        lVyberZGridu.Dispose()
        If lPocetKariet = 0 Then
            Info.Vystraha("Počet kariet v zozname je nulový!") : Exit Sub
        End If

        '--- otvorim formular pre zaradenie do webového --------------------------
        Dim lZaradeniaObchodDlg As New ZaraditDoWebObchod(panel.oAplikaciaWin, panel.FindForm(), lPocetKariet, odradit)
        If lZaradeniaObchodDlg.ShowDialog() <> DialogResult.OK Then
            lZaradeniaObchodDlg.Dispose() : Exit Sub
        End If

        '--- Vykonám zaradenie do obchodov --------------------------------------
        AplikaciaWin.AktualizujProgress($"{lTextKeyX} webového obchodu", String.Empty, lPocetKariet.ToString(), -1, False, False)

        ' Every 10th item commits the current unit of work and starts a new one, and the final
        ' commit saves the rest. The commit runs before that item is processed. With 25 Oids,
        ' commits happen before items 10 and 20, saving items 1–9 and 10–19, and the final commit
        ' saves 20–25.
        Dim lSifra As Integer = 0
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(lAplikaciaDataEcoSun)
        For Each lKatalogOid As Guid In lOidList
            lSifra += 1
            If lSifra Mod 10 = 0 Then lUow.CommitChanges() : lUow.Dispose() : lUow = New UnitOfWorkEcoSun(panel.oAplikaciaData)
            AplikaciaWin.AktualizujProgress($"Karta {lSifra}/{lPocetKariet}", String.Empty, String.Empty, lSifra, False, False)
            ' Oids with no matching catalog in the new unit of work are skipped.
            Dim lKatalog As tKatalog = lUow.FindObjectByOid(Of tKatalog)(lKatalogOid, False)
            If lKatalog IsNot Nothing Then

                ' WebObchod takes the dialog's value for every type except Odpojit. WebObchody is
                ' then replaced, merged with ", " as separator, or has the dialog's shops removed.
                If lZaradeniaObchodDlg.Typ <> ZaraditDoWebObchod.eTypZaradenia.Odpojit Then
                    lKatalog.WebObchod = lZaradeniaObchodDlg.WebObchod
                End If

                Select Case lZaradeniaObchodDlg.Typ
                    Case ZaraditDoWebObchod.eTypZaradenia.Nahradit
                        lKatalog.WebObchody = lZaradeniaObchodDlg.WebObchody
                    Case ZaraditDoWebObchod.eTypZaradenia.Pripojit
                        lKatalog.WebObchody = Retazce.ZlucenieSlov(lKatalog.WebObchody, lZaradeniaObchodDlg.WebObchody, ", ")
                    Case ZaraditDoWebObchod.eTypZaradenia.Odpojit
                        lKatalog.WebObchody = Retazce.OdstranenieSlov(lKatalog.WebObchody, lZaradeniaObchodDlg.WebObchody, ", ")
                End Select
            End If

        Next
        ' The dialog is disposed only after the loop, because its values are read for every
        ' catalog.
        lZaradeniaObchodDlg.Dispose() : lUow.CommitChanges() : lUow.Dispose()

        '--- Obnovím tabuľky --------------------------------------------------------
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        panel.RefreshGrid()
        Info.Oznam($"{lTextKeyX} webových obchodov prebehlo.")

    End Sub

#Region "PLU"

    ''' <summary>
    ''' The second warehouse picker takes priority. If its Oid is Guid.Empty, a warning is shown and
    ''' VybranySkladOid keeps its earlier value. If that picker is empty,
    ''' VyberSkladuHelper.VybranyKluc is used when the first picker has a value.
    ''' </summary>
    Private Sub DajMiOidSkladu()

        If DataSpolFun.MaHodnotu(BarEditItemSklad2.EditValue) Then
            If CType(BarEditItemSklad2.EditValue, ListSklad).Oid = Guid.Empty Then

                Me.Cursor = System.Windows.Forms.Cursors.Default
                Info.Vystraha("Pre generovanie PLU vyberte prosím najskôr sklad")
                Exit Sub
            Else
                PomObjPreGridSkladoveKarty.VybranySkladOid = CType(BarEditItemSklad2.EditValue, ListSklad).Oid
            End If
        Else
            If DataSpolFun.MaHodnotu(BarEditItemSklad.EditValue) Then
                PomObjPreGridSkladoveKarty.VybranySkladOid = CType(VyberSkladuHelper.VybranyKluc, Guid)
            End If
        End If

    End Sub

#End Region

#End Region
End Class
End Namespace
