' Lists production orders in a grid and runs their lifecycle from toolbar buttons and shortcuts:
' placing an order into production by generating material issue documents, undoing that,
' generating and undoing HV receipts and scrap receipts, corrections, and bulk recalculation. Each
' action reads the focused order through VratVyrobnyPrikaz and checks its state (Zaradeny, Stav,
' TypKusovaVyroba, ZdrojovyRok) against the Rallevik, Zalsania and GlobalOasis settings. It then
' hands the document work to a new Vyroba object and refreshes the grid. PoInit decides which
' buttons are visible, and the Ctrl+G and Ctrl+Alt+G shortcuts read that visibility, so it must
' run before the toolbar or keys are used. Option Compare Text makes every string comparison here,
' such as Stav = "V", case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridVyrobnyPrikaz
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' ADE and AWE cast the base application objects to the EcoSun types; CType throws
    ''' InvalidCastException if the panel is hosted with other types.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcoSun
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcoSun)
        End Get
    End Property
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property
    ''' <summary>
    ''' Re-reads the focused row on every access, so two reads separated by a dialog can return
    ''' different orders if focus moved.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tVyrobnyPrikaz
        Get
            Return VratVyrobnyPrikaz()

        End Get
    End Property
    ''' <summary>
    ''' With a LINQ data source the focused object comes from Data; otherwise the row at the focused
    ''' handle of the focused view is used, which must be a GridView or the cast throws. With no
    ''' focused row the result is Nothing, which every caller checks before going on.
    ''' </summary>
    Private Function VratVyrobnyPrikaz() As tVyrobnyPrikaz
        Dim vyrobnyPrikaz As tVyrobnyPrikaz = Nothing
        If IsLinqDatasource Then
            vyrobnyPrikaz = CType(Me.Data.GetFocusedDataObject(GridView), tVyrobnyPrikaz)
        Else
            vyrobnyPrikaz = CType(Me.GridControl.FocusedView.GetRow(CType(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tVyrobnyPrikaz)
        End If
        Return vyrobnyPrikaz
    End Function
    Public Sub New()
        MyBase.New()

        'Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        'Pridaj akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Correction entry point: passes True so the placement guards in GenerovatVydajMaterialu are
    ''' skipped.
    ''' </summary>
    Public Sub Korekcia()
        GenerovatVydajMaterialu(True)
    End Sub

    ''' <summary>
    ''' Places the focused order into production. The guards run only outside correction mode, and
    ''' the documents are created by Vyroba.GenerovatVydajMaterialu. On success the new documents
    ''' listed in VydajkyPoGenerovani are shown in a dialog.
    ''' </summary>
    Private Sub GenerovatVydajMaterialu(Optional lKorekcia As Boolean = False)
        Dim vp As tVyrobnyPrikaz = VratVyrobnyPrikaz()
        If vp Is Nothing Then Exit Sub
        If Not lKorekcia Then
            ' An order already placed and having movements is refused, unless it is piece
            ' production (TypKusovaVyroba), which may be placed again.
            If vp.Zaradeny And vp.Pohyby.Count > 0 And Not vp.TypKusovaVyroba Then
                Info.Vystraha("Výrobný príkaz je už zaradený do výroby!")
                Exit Sub
            End If
            ' In Rallevik mode, an order carried over from another year, or one whose clone was
            ' placed in a later year, cannot be placed here.
            If ADE.SpolocneAppDataEcoSun.Rallevik Then
                If vp.Zaradeny AndAlso Not String.IsNullOrEmpty(vp.ZdrojovyRok) Then
                    Info.Vystraha("Výrobný príkaz bol zaradený do výroby v predošlom roku")
                    Exit Sub
                ElseIf vp.BolKlonZaradeny() Then
                    Info.Vystraha("Výrobný príkaz bol zaradený do výroby v budúcom roku")
                    Exit Sub
                End If
            End If
        End If
        Dim vyroba As Vyroba
        vyroba = New Vyroba(AWE, Me)

        ' The order is passed by Oid, so Vyroba works on it through its own data access rather
        ' than on the grid object.
        If vyroba.GenerovatVydajMaterialu(vp.Oid, lKorekcia) Then
            RefreshGrid()
            Dim f As New VydajkyVyrobaPoGenerovani(vyroba.VydajkyPoGenerovani, Uow, oAplikaciaWin)
            f.ShowDialog()
            vyroba.VydajkyPoGenerovani = New List(Of Guid)
        Else
            ' A Sprava of "ESC" suppresses the warning; any other text is shown as the failure
            ' detail.
            If vyroba.Sprava <> "ESC" Then Info.Vystraha("Doklady neboli vygenerované.", vyroba.Sprava)
        End If
    End Sub

    ''' <summary>
    ''' Undoes placement: requires Zaradeny, refuses a settled order (Stav "V"), asks for
    ''' confirmation, then has Vyroba delete the related documents by Oid.
    ''' </summary>
    Private Sub ZrusitVydajMaterialu()
        Dim vp As tVyrobnyPrikaz = VratVyrobnyPrikaz()
        If vp Is Nothing Then Exit Sub
        If Not vp.Zaradeny Then
            Info.Vystraha("Výrobný príkaz ešte nie je zaradený do výroby!")
            Exit Sub
        End If
        If ADE.SpolocneAppData.Rallevik Then
            ' Counts the order's movements whose type has movement code 152; each item of Pohyby
            ' must be a tDokladFS or the cast throws.
            Dim DokladyVydaja = vp.Pohyby.Cast(Of Object).Where(Function(d) CType(d, tDokladFS).Typ.TypPohybu.Kod = 152).Count
            If DokladyVydaja > 0 Then
                Info.Vystraha("Výrobný príkaz už má urobený odvod výroby")
                Exit Sub
            ElseIf DokladyVydaja = 0 Then
                ' With no code-152 movement in this year, an order carried over from a source year
                ' is still refused.
                If vp.Zaradeny AndAlso Not String.IsNullOrEmpty(vp.ZdrojovyRok) Then
                    Info.Vystraha("Výrobný príkaz mal urobený odvod výroby v predošlom roku")
                    Exit Sub
                End If
            End If
        End If


        If vp.Stav = "V" Then
            Info.Vystraha("Výrobný príkaz je už vybavený (má vygenerovaný príjem HV)!")
            Exit Sub
        End If
        ' The confirmation comes after all state checks, so the user is asked only when deletion
        ' would actually be attempted.
        If Not Info.Yn("Odradiť výrobný príkaz z výroby?", "Všetky súvisiace prevody a interné doklady budú vymazané!") Then Exit Sub

        Dim vyroba As New Vyroba(AWE, Me)
        If vyroba.ZrusitVydajMaterialu(vp.Oid) Then
            RefreshGrid()
            Info.Oznam("Doklady boli vymazané.")
        Else
            Info.Vystraha("Doklady neboli vymazané.", vyroba.Sprava)
        End If
    End Sub
    ''' <summary>
    ''' Generates the HV receipt. VpPovolitPrijemHVbezPrevodu removes the placement requirement, and
    ''' VpPovolitCiastocneVybavenie picks partial over full generation. After success only this
    ''' order's state is recalculated.
    ''' </summary>
    Private Sub GenerovatPrijemHV()
        Dim vp As tVyrobnyPrikaz = VratVyrobnyPrikaz()
        If vp Is Nothing Then Exit Sub
        If Not ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
            If Not vp.Zaradeny Then
                Info.Vystraha("Výrobný príkaz musí byť najprv zaradený do výroby!")
                Exit Sub
            End If
        End If
        'VP je povolená čiastočné vybavenie 
        If Not ADE.Nastavenia.GlobalOasis.VpPovolitCiastocneVybavenie OrElse ADE.SpolocneAppDataEcoSun.Rallevik Then
            If vp.Stav = "V" Then
                Info.Vystraha("Výrobný príkaz je už vybavený (má vygenerovaný príjem HV)!")
                Exit Sub
            End If
        End If


        Dim vyroba As Vyroba
        vyroba = New Vyroba(AWE, Me)
        Dim generovatOK As Boolean
        If Not ADE.Nastavenia.GlobalOasis.VpPovolitCiastocneVybavenie Then
            generovatOK = vyroba.GenerovatPrijemHV(vp.Oid, False)
        Else
            generovatOK = vyroba.GenerovatPrijemHVCiastocne(vp.Oid)
        End If

        ' The one-item Guid list limits PrepocetStavovVyrobnePrikazy to this order. The Priebeh
        ' progress handler is attached only for the duration of the call.
        If generovatOK Then
            Dim zoznamVP As New List(Of Guid)
            zoznamVP.Add(vp.Oid)
            Dim p1 As New Data.PrepoctyOasis(oAplikaciaData)
            AddHandler p1.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            p1.PrepocetStavovVyrobnePrikazy(zoznamVP)
            RemoveHandler p1.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

            RefreshGrid()
            Dim f As New VydajkyVyrobaPoGenerovani(vyroba.VydajkyPoGenerovani, Uow, oAplikaciaWin)
            f.ShowDialog()
            vyroba.VydajkyPoGenerovani = New List(Of Guid)
        Else
            Info.Vystraha("Doklady neboli vygenerované.", vyroba.Sprava)
            ' Unlike the other actions, the grid is refreshed on failure too.
            RefreshGrid()
        End If
    End Sub
    ''' <summary>
    ''' Generates a scrap receipt for a non-piece-production order. At least one of its items must
    ''' have a Zmatok card, and the correction form must be confirmed first.
    ''' </summary>
    Private Sub GenerovatPrijemZmatkov()

        Dim vp As tVyrobnyPrikaz = VratVyrobnyPrikaz()
        If vp Is Nothing Then Exit Sub
        If vp.TypKusovaVyroba Then
            Info.Vystraha("Výrobný príkaz nesmie byť typu 702!")
            Exit Sub
        End If
        If Not ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
            If Not vp.Zaradeny Then
                Info.Vystraha("Výrobný príkaz musí byť najprv zaradený do výroby!")
                Exit Sub
            End If
        End If

        Dim kartyBezKartyZmatku As Boolean = True
        Dim textBezKartyZmatku As New Text.StringBuilder
        ' kartyBezKartyZmatku stays True only if no item has a Zmatok card, including when
        ' PolozkyVP is empty. For example, with 3 items and one missing, the flag becomes False
        ' and one line is collected for the prompt.
        For Each pol As tVyrobnyPrikazPol In vp.PolozkyVP
            Dim karta As tKarta = pol.SkladKarta
            Dim hlaska As String = ""
            ' Each item's SkladKarta must be a tKartaSkladova, or the cast throws.
            karta = CType(pol.SkladKarta, tKartaSkladova).Zmatok

            If karta Is Nothing Then
                textBezKartyZmatku.AppendLine($"Karta {pol.SkladKarta.Cislo} nemá definovanú kartu zmätku")
            Else
                kartyBezKartyZmatku = False
            End If
        Next
        If kartyBezKartyZmatku Then
            Info.Vystraha("Žiadna karta výrobku nemá definovanú kartu zmätku!")
            Exit Sub
        End If
        If textBezKartyZmatku.Length > 0 Then
            If Not Info.Yn(textBezKartyZmatku.ToString, "Pokračovať?") Then Exit Sub
        End If


        ' Opened on EditDoklad with True as the last argument; Cancel aborts before Vyroba creates
        ' anything.
        If New FormKorekciaVP(AWE, Me.EditDoklad, Me, True).ShowDialog() = DialogResult.Cancel Then Exit Sub

        Dim vyroba As Vyroba
        vyroba = New Vyroba(AWE, Me)
        Dim generovatOK As Boolean
        generovatOK = vyroba.GenerovatPrijemZmatkov(vp, False)
        If generovatOK Then
            Dim zoznamVP As New List(Of Guid)
            zoznamVP.Add(vp.Oid)
            Dim p1 As New Data.PrepoctyOasis(oAplikaciaData)
            AddHandler p1.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            p1.PrepocetStavovVyrobnePrikazy(zoznamVP)
            RemoveHandler p1.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

            RefreshGrid()
            Dim f As New VydajkyVyrobaPoGenerovani(vyroba.VydajkyPoGenerovani, Uow, oAplikaciaWin)
            f.ShowDialog()
            vyroba.VydajkyPoGenerovani = New List(Of Guid)
        Else
            Info.Vystraha("Doklady neboli vygenerované.", vyroba.Sprava)
        End If
    End Sub

    ''' <summary>
    ''' Undoes the HV receipt, only for piece-production orders that are placed and settled (Stav
    ''' "V"), after confirmation.
    ''' </summary>
    Private Sub ZrusitPrijemHV()
        Dim vp As tVyrobnyPrikaz = VratVyrobnyPrikaz()
        If vp Is Nothing Then Exit Sub
        If Not vp.TypKusovaVyroba Then
            Info.Vystraha("Odradenie príjmu hotového výrobku je možné len pre výrobné príkazy typu 702!")
            Exit Sub
        End If
        ' TypKusovaVyroba is already known true here, so this test reduces to Not Zaradeny.
        If Not vp.Zaradeny And vp.TypKusovaVyroba Then
            Info.Vystraha("Výrobný príkaz ešte nie je zaradený do výroby!")
            Exit Sub
        End If
        If vp.Stav <> "V" Then
            Info.Vystraha("Výrobný príkaz ešte nebol vybavený (nemá vygenerovaný príjem HV)!")
            Exit Sub
        End If

        If Not Info.Yn("Zrušiť príjem HV a výdaj zo skladu NV?", "Všetky skladové doklady budú vymazané!") Then Exit Sub

        Dim vyroba As New Vyroba(AWE, Me)
        If vyroba.ZrusitPrijemHV(vp.Oid) Then
            RefreshGrid()
            Info.Oznam("Doklady boli vymazané.")
        Else
            Info.Vystraha("Doklady neboli vymazané.", vyroba.Sprava)
        End If
    End Sub

    ''' <summary>
    ''' In the designer it returns before touching application data or calling the base PoInit.
    ''' </summary>
    Public Overrides Sub PoInit()
        If DesignMode Then Exit Sub
        ' Rallevik is checked after Zalsania, so in Rallevik mode the undo button is shown again
        ' even when Zalsania hid it.
        If Not ADE.SpolocneAppData.Zalsania Then
            ' With Zalsania off, the undo and mark-as-settled buttons are hidden, and Ctrl+Alt+G
            ' then does nothing.
            BarButtonItemOdradit.Visibility = BarItemVisibility.Never
            BarButtonItemOznacitVpAkoVybavene.Visibility = BarItemVisibility.Never
        End If
        If ADE.SpolocneAppDataEcoSun.Rallevik Then
            BarButtonItemOdradit.Visibility = BarItemVisibility.Always
            BarButtonItemKorekciaVP.Visibility = BarItemVisibility.Always
            BarButtonItemZrusitKorekciuVP.Visibility = BarItemVisibility.Always
            BarButtonItemHromadnyPrepocetVP.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemKorekciaVP.Visibility = BarItemVisibility.Never
            BarButtonItemZrusitKorekciuVP.Visibility = BarItemVisibility.Never
            BarButtonItemHromadnyPrepocetVP.Visibility = BarItemVisibility.Never
        End If
        ' Hiding the generate button when receipts need no placement also disables Ctrl+G, which
        ' checks this visibility.
        If ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
            BarButtonItemGenerovat.Visibility = BarItemVisibility.Never
        End If

        ' The status filter helper is created before MyBase.PoInit runs.
        VyberStavVP = New VyberStavVPHelper(Me, BarEditItemStav)
        MyBase.PoInit()
    End Sub
#Region "Grid metody"
    ''' <summary>
    ''' Toolbar combo helper offering three status choices keyed "", "V" and "N". NastavCriteria
    ''' turns the chosen key into CriteriaVyber, which filters the grid.
    ''' </summary>
    Private Class VyberStavVPHelper
        Inherits ObneDor.Fw.Win.ToolbarComboHelper

        Private Class StavVPItem
            Inherits ObneDor.Fw.Win.ToolbarComboItem
            Public Nazov As String
            Public Sub New()
                MyBase.New()
                Nazov = String.Empty
            End Sub
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
        Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(lToolbarComboItem As Fw.Win.ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            ' The empty key of the "all" item falls to Case Else, which clears the filter.
            Select Case lToolbarComboItem.Kluc.ToString
                Case "V"
                    CriteriaVyber = CriteriaOperator.Parse($"{NameOf(tVyrobnyPrikaz.Stav)} = ?", "V")

                Case "N"
                    ' Null Stav is included explicitly, so orders with no status count as not
                    ' settled rather than dropping out of both filters.
                    CriteriaVyber = CriteriaOperator.Parse($"({NameOf(tVyrobnyPrikaz.Stav)} <> ?) Or (IsNull({NameOf(tVyrobnyPrikaz.Stav)}))", "V")
                Case Else
                    CriteriaVyber = Nothing
            End Select
        End Sub

        ''' <summary>
        ''' Adds the three choices after the base fill, keyed by the same Kluc values that
        ''' NastavCriteria tests.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim vsetky As New StavVPItem With {.Nazov = "Všetky", .Kluc = String.Empty}
            Me.Zoznam.Add(vsetky.Kluc, vsetky)
            Dim vybavene As New StavVPItem With {.Nazov = "Vybavené", .Kluc = "V"}
            Me.Zoznam.Add(vybavene.Kluc, vybavene)
            Dim nevybavene As New StavVPItem With {.Nazov = "Nevybavené", .Kluc = "N"}
            Me.Zoznam.Add(nevybavene.Kluc, nevybavene)
        End Sub
    End Class
    Private VyberStavVP As VyberStavVPHelper
#End Region

    ''' <summary>
    ''' When showing an order carried over from ZdrojovyRok, offers to open the original order
    ''' instead. Setting the ByRef nespusti to True stops the normal edit form.
    ''' </summary>
    Private Sub uPanelGridVyrobnyPrikaz_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        Dim vp As tVyrobnyPrikaz = VratVyrobnyPrikaz()
        If vp Is Nothing Then Return
        If EditMod = Fw.Win.EditMod.Show Then
            If Not vp.ZdrojovyRok Is Nothing Then
                If Info.Yn($"Tento výrobný príkaz je prevedený z roku {vp.ZdrojovyRok}.", "Chcete upraviť pôvodný výrobný príkaz?") Then
                    OtvoriMinulorocnyVP(vp)
                    nespusti = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts are split by exact modifier combination, so, for example, Ctrl+Shift+G matches
    ''' none of the branches.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Plain D and F print the order only in Rallevik mode.
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.D
                    If ADE.SpolocneAppDataEcoSun.Rallevik Then
                        VytlacDokladVP(eTlacCezKlaves.Klaves, 306, Me, EditDoklad)
                    End If
                Case Keys.F
                    If ADE.SpolocneAppDataEcoSun.Rallevik Then
                        VytlacDokladVP(eTlacCezKlaves.Klaves, 307, Me, EditDoklad)
                    End If

            End Select
        End If

        ' Ctrl+G works only while the generate button is visible, so the shortcut cannot bypass
        ' what PoInit hid; Ctrl+M has no such condition.
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.G
                    If BarButtonItemGenerovat.Visibility = BarItemVisibility.Always Then GenerovatVydajMaterialu(False)
                Case Keys.M
                    MaterialovaPotreba()
            End Select
        End If
        If e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.G
                    ' Ctrl+Alt+G follows the undo button's visibility in the same way.
                    If BarButtonItemOdradit.Visibility = BarItemVisibility.Always Then ZrusitVydajMaterialu()
            End Select
        End If
    End Sub

    Private Sub BarButtonItemGenerovat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovat.ItemClick
        GenerovatVydajMaterialu(False)
    End Sub

    Private Sub BarButtonItemOdradit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdradit.ItemClick
        ZrusitVydajMaterialu()
    End Sub

    Private Sub BarButtonItemGenPrijemHV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenPrijemHV.ItemClick
        GenerovatPrijemHV()
    End Sub
    Private Sub BarButtonItemOdraditPrijemHV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdraditPrijemHV.ItemClick
        ZrusitPrijemHV()
    End Sub

    Private Sub BarButtonItemKorekciaVP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKorekciaVP.ItemClick
        KorekciaVP()
    End Sub

    Private Sub BarButtonItemZrusitKorekciuVP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZrusitKorekciuVP.ItemClick
        ZrusitKorekciuVP()
    End Sub

    Private Sub BarButtonItemMaterialPotreba_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMaterialPotreba.ItemClick
        MaterialovaPotreba()
    End Sub
    Private Sub BarButtonItemSkenovanieVyrobnychOperacii_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSkenovanieVyrobnychOperacii.ItemClick
        SkenovanieVyrobnychOperacii()
    End Sub

    ''' <summary>
    ''' Refuses settled orders, then generates work tickets on the focused order and commits Uow.
    ''' The focused row is re-read at each call.
    ''' </summary>
    Private Sub BarButtonItemVygenerovatUL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVygenerovatUL.ItemClick
        If FocusedObject Is Nothing Then Exit Sub

        If VratVyrobnyPrikaz().Stav = "V" Then
            Info.Zakaz("Výrobný príkaz je už uzavretý (má vygenerovaný príjem HV)!")
            Exit Sub
        End If

        If Info.Yn("Vygenerovať mzdové (úkolové) lístky?") Then
            Cursor.Current = Cursors.WaitCursor
            VratVyrobnyPrikaz.VygenerovatUkoloveListky()
            Uow.CommitChanges()
            Cursor.Current = Cursors.Default
            RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' The grid is refreshed after the scanning dialog closes, whatever its result.
    ''' </summary>
    Private Sub SkenovanieVyrobnychOperacii()
        Dim f As New VyrobnyPrikazSkenovanieVyrobnychOperacii(oAplikaciaWin)
        f.ShowDialog()
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Asks which orders to use, adding the extra "all unsettled" option with the default set to
    ''' Vsetky. The chosen orders are resolved into vyroba.Uow, so the material calculation runs in
    ''' Vyroba's unit of work.
    ''' </summary>
    Private Sub MaterialovaPotreba()
        Dim vyroba As New Vyroba(CType(oAplikaciaWin, AplikaciaWinEcoSun), Me)
        Dim zoznam As List(Of tVyrobnyPrikaz)
        Dim pocet As Integer
        Dim f As New Fw.Win.FormVyberZGridu(oAplikaciaWin, FindForm, "Výber výrobných príkazov na zistenie materiálovej potreby", "OK", False, False, False, False, eTypVyberu.Vsetky)
        f.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VseNevybavenePreTerminy)
        f.BLookUpEditTypVyberu.PremenujItem(eTypVyberu.VseNevybavenePreTerminy, "Všetky nevybavené VP")
        f.BLookUpEditTypVyberu.EditValue = eTypVyberu.Vsetky

        If f.ShowDialogSun(Me) = DialogResult.Cancel Then Exit Sub

        zoznam = DajZoznamVybranych(Of tVyrobnyPrikaz)(f, vyroba.Uow)
        pocet = zoznam.Count
        If pocet = 0 Then
            Info.Vystraha("Žiadny výrobný príkaz nie je vybraný!")
        Else
            Dim zoznamPresuny As New GridMaterialovaPotreba(oAplikaciaWin, vyroba.MaterialovaPotreba(zoznam), True)
            zoznamPresuny.ShowDialogSun(Me)
        End If
    End Sub

    ''' <summary>
    ''' Builds the list of chosen objects in pUow. Oznacene queries rows with OznacX = "X",
    ''' VseNevybavenePreTerminy takes every data row currently in the grid, and any other choice
    ''' takes the selected rows, or the focused row when none are selected.
    ''' </summary>
    Private Function DajZoznamVybranych(Of T)(formvyber As FormVyberZGridu, pUow As UnitOfWorkSun) As List(Of T)
        Dim pCriteria As CriteriaOperator
        Dim pocet As Integer
        Dim item As T

        Dim collecionVybranych As XPCollectionSun(Of T) = Nothing
        pocet = Me.GridView.GetSelectedRows.Length
        pCriteria = Nothing
        Dim Result As New List(Of T)
        If formvyber.TypVyberu = Fw.Data.eTypVyberu.Oznacene Then
            pCriteria = CriteriaOperator.Parse("OznacX=?", "X")
            collecionVybranych = New XPCollectionSun(Of T)(pUow, pCriteria)

            If collecionVybranych.Count > 0 Then
                pocet = collecionVybranych.Count
            Else
                ' With nothing marked the user is warned and an empty list is returned, which
                ' callers treat as no selection.
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Result
            End If

        ElseIf formvyber.TypVyberu = Fw.Data.eTypVyberu.VseNevybavenePreTerminy Then
            For i As Integer = 0 To GridView.DataRowCount - 1
                ' When pUow differs from the grid's unit of work, each row is reloaded by Oid so
                ' the returned objects belong to pUow.
                If Me.Uow Is pUow Then
                    item = CType(Me.GridView.GetRow(i), T)
                Else
                    item = pUow.GetObjectByOid(Of T)(CType(Me.GridView.GetRow(i), XPObjectObneDor))
                End If

                Result.Add(item)
            Next
        Else
            collecionVybranych = New XPCollectionSun(Of T)(pUow, False)
            ' With no selected rows the focused row is used. With rows selected at handles 4 and
            ' 7, for example, exactly those two are collected.
            If pocet = 0 Then
                If Me.Uow Is pUow Then
                    collecionVybranych.Add(CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), T))
                Else
                    collecionVybranych.Add(pUow.GetObjectByOid(Of T)(CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), XPObjectObneDor)))
                End If

                pocet = 1
            Else
                For Each h As Integer In Me.GridView.GetSelectedRows
                    If Me.Uow Is pUow Then
                        collecionVybranych.Add(CType(Me.GridView.GetRow(h), T))

                    Else
                        collecionVybranych.Add(pUow.GetObjectByOid(Of T)(CType(Me.GridView.GetRow(h), XPObjectObneDor)))
                    End If
                Next
                pocet = collecionVybranych.Count
            End If
        End If

        If Not collecionVybranych Is Nothing Then
            For i = 0 To collecionVybranych.Count - 1
                item = collecionVybranych.Object(i)
                Result.Add(item)
            Next
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Marks every chosen order as settled. Application logic is switched off while Stav is set and
    ''' committed, then switched back on. Each order is committed on its own, so orders before a
    ''' failing one stay saved.
    ''' </summary>
    Private Sub BarButtonItemOznacitVpAkoVybavene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOznacitVpAkoVybavene.ItemClick
        Dim zoznamVybr As XPCollectionSun = DajOznacene("Označiť výrobné príkazy ako vybavené", "Označiť", Nothing, False, False, False, False, eTypVyberu.Vsetky)
        If zoznamVybr Is Nothing Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For Each vp As tVyrobnyPrikaz In zoznamVybr
            vp.AplikacnaLogikaVypnuta = True
            vp.Stav = "V"
            Uow.CommitChanges()
            vp.AplikacnaLogikaVypnuta = False
        Next
        Me.Cursor = Cursors.Default
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' A correction is allowed only when the order has a movement with code 152 or 252, or an item
    ''' with nonzero PocStavVyrobene.
    ''' </summary>
    Private Sub KorekciaVP()
        If Nothing Is Me.EditDoklad Then
            Exit Sub
        End If
        Dim DokladyPrijmuNaSklad = Me.EditDoklad.Pohyby.Cast(Of tDoklad).Where(Function(p) p.Typ.TypPohybu.Kod = 152 OrElse p.Typ.TypPohybu.Kod = 252).Any
        Dim polozkyMajuPrijemVPodlaVP = Me.EditDoklad.PolozkyVP.Cast(Of tVyrobnyPrikazPol).Where(Function(pol) pol.PocStavVyrobene <> 0).Any
        If DokladyPrijmuNaSklad Or polozkyMajuPrijemVPodlaVP Then
            Dim o As New FormKorekciaVP(AWE, Me.EditDoklad, Me, False)
            o.ShowDialog()
            RefreshGrid()
        Else
            Info.Zakaz("Nie je možné spraviť korekciu na VP bez príjmu z výroby")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Removes the correction of the focused order. It deletes its correction receipts, restores
    ''' Stav from GetOldValue when that returns a value, zeroes Korekcia_mj on every item and
    ''' commits.
    ''' </summary>
    Private Sub ZrusitKorekciuVP()
        If Nothing Is Me.EditDoklad Then
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Dim PrijmyZkorekciou As List(Of tDokladPI)
        ' Every tDokladPI in Uow is loaded before the in-memory filters below, so the cost grows
        ' with the whole table.
        PrijmyZkorekciou = (From doklad As tDokladPI In New XPQuery(Of tDokladPI)(Uow)).ToList
        PrijmyZkorekciou = (From d In PrijmyZkorekciou Where CType(d, tDokladFS).VyrobnyPrikaz IsNot Nothing AndAlso CType(d, tDokladFS).VyrobnyPrikaz.Oid = Me.EditDoklad.Oid).ToList
        PrijmyZkorekciou = (From d In PrijmyZkorekciou Where d.Typ.TypPohybu.Kod = 153 AndAlso d.Protidoklad IsNot Nothing).ToList
        ' Keeps receipts with code 153 and a Protidoklad that have no item with positive
        ' Prijem_mj. For example, items of 0 and -2 qualify, but one of 5 excludes the receipt.
        PrijmyZkorekciou = (From d In PrijmyZkorekciou Where Not CType(d, tDokladFS).Polozky.Cast(Of tPolFS).Any(Function(p) p.Prijem_mj > 0)).ToList
        Dim statusPrijmuHV As Object

        If PrijmyZkorekciou.Count = 0 Then
            Cursor.Current = Cursors.Default
            Info.Oznam("VP nemá korekciu")
            Exit Sub
        Else
            For i As Integer = PrijmyZkorekciou.Count - 1 To 0 Step -1
                Dim prijemZkorekcie = PrijmyZkorekciou(i)
                prijemZkorekcie.Delete()
            Next
            statusPrijmuHV = Me.EditDoklad.GetOldValue("Stav", Nothing)
            If Not statusPrijmuHV Is Nothing Then Me.EditDoklad.Stav = statusPrijmuHV.ToString
            For Each pol As tVyrobnyPrikazPol In Me.EditDoklad.PolozkyVP
                pol.Korekcia_mj = 0

            Next
            Uow.CommitChanges()
            Me.GridControl.FocusedView.UpdateCurrentRow()
            Cursor.Current = Cursors.Default
            Info.Oznam("Korekcia bola zrušená")
        End If
    End Sub
    Private Sub BarButtonItemHromadnyPrepocetVP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnyPrepocetVP.ItemClick
        HromadnyPrepocetVP()
    End Sub

    ''' <summary>
    ''' Recalculates the chosen orders in a separate UnitOfWorkEcoSun that is disposed by Using and
    ''' committed once at the end. Links to orders are updated first, then produced quantities.
    ''' </summary>
    Private Sub HromadnyPrepocetVP()
        Dim f As New FormVyberZGridu(oAplikaciaWin, Me.ParentForm, "Výber výrobných príkazov", "Potvrdiť", False, False, True, False, eTypVyberu.Vsetky)
        If f.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Using UowEcosun As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim TypVberu As eTypVyberu
                Dim items As IQueryable(Of tVyrobnyPrikaz)
                Dim pocitadlo, pocetItem As Integer

                TypVberu = f.TypVyberu
                ' Here Vsetky means the grid's selected rows, or the focused row when none is
                ' selected; Distinct drops duplicate Oids.
                If TypVberu = eTypVyberu.Vsetky Then
                    Dim zoznamVP = (From row As Integer In GetSelectedOrFocusedRows
                                   Select CType(GridView.GetRow(row), tVyrobnyPrikaz).Oid).Distinct
                    items = From vp As tVyrobnyPrikaz In New XPQuery(Of tVyrobnyPrikaz)(UowEcosun)
                            Where zoznamVP.Contains(vp.Oid)

                ElseIf TypVberu = eTypVyberu.Oznacene Then
                    items = From vp As tVyrobnyPrikaz In New XPQuery(Of tVyrobnyPrikaz)(UowEcosun)
                            Where vp.OznacX = "X"
                Else
                    items = New XPQuery(Of tVyrobnyPrikaz)(UowEcosun)
                End If


                pocitadlo = 0
                ' The total is doubled because both passes advance the counter. With 5 orders the
                ' splash counts to 10, with 1 to 5 for fixing links and 6 to 10 for
                ' AktualizujVyrobene. Count and each For Each run the query separately.
                pocetItem = items.Count * 2
                AplikaciaWin.SplashInit(pocetItem, "Prepočet stavu a vyrobeného množstva výrobných príkazov", "", "", True, False)
                For Each vyrobnyPrikaz As tVyrobnyPrikaz In items
                    vyrobnyPrikaz.AktualizujVazbuPrijmuZVyrobyNaObjednavku()
                    pocitadlo += 1
                    AplikaciaWin.SplashUpdate($"(oprava väzieb) {pocitadlo}/{pocetItem}: VP číslo {vyrobnyPrikaz.Cislo}", "", pocitadlo, False)
                Next
                For Each vyrobnyPrikaz As tVyrobnyPrikaz In items
                    vyrobnyPrikaz.AktualizujVyrobene()
                    pocitadlo += 1
                    AplikaciaWin.SplashUpdate($"{pocitadlo}/{pocetItem}: VP číslo {vyrobnyPrikaz.Cislo}", "", pocitadlo, False)
                Next
                AplikaciaWin.SplashUpdate("Ukladanie zmien...", "", pocitadlo, False)
                UowEcosun.CommitChanges()
                RefreshGrid()
            End Using
            Me.Cursor = Cursors.Default
            AplikaciaWin.SplashClose(False)
            Info.Oznam("Hromadný prepočet dokončený.")
        End If
    End Sub


    Private Sub BarButtonItemPrepocetStavovVyrobnychPrikazov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetStavovVyrobnychPrikazov.ItemClick
        ' Passes Nothing instead of a list of Guids, unlike the single-order calls in
        ' GenerovatPrijemHV and GenerovatPrijemZmatkov.
        Dim p As New Data.PrepoctyOasis(oAplikaciaData)
        AddHandler p.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        p.PrepocetStavovVyrobnePrikazy(Nothing)
        RemoveHandler p.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    Private Sub BarButtonItemGenPrijemZmatkov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenPrijemZmatkov.ItemClick
        GenerovatPrijemZmatkov()
    End Sub
End Class
End Namespace
