' Shows production plan rows of type tRallevikPlanVyroby in a grid and lets the user change them
' through toolbar buttons and the matching keyboard shortcuts. Each action edits rows in the
' panel's Uow and then calls CommitARefresh to save and reload. The focused row, read through
' EditObjekt, supplies the current period, which sets the column captions, the card overviews and
' which year the breakdown reads. RozpadCore walks the plans in priority order and hands out
' stock, and RozpadWrapper filters that result and shows it in a read-only grid. The grid-line
' toggle is kept in a per-user file. With Option Compare Text, every string "=" and Select Case in
' the file ignores case.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports System.IO
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRallevikPlanVyroby

    ''' <summary>
    ''' Month and year copied from the focused plan by NastavAktualneObdobie. RozpadWrapper needs
    ''' the month to be 1 to 12 and the year to be at least 1 unless the year is calendar-based.
    ''' UkazPrehladyKarty passes the month on to the card overview form.
    ''' </summary>
    Public AktualneObdobie As Integer
    Public AktualneObdobieRok As Integer

    ''' <summary>
    ''' Returns the row at the focused handle of whichever view has focus, cast to GridView.
    ''' DirectCast fails if that row is not a tRallevikPlanVyroby. Callers other than the focus
    ''' handler, ZobrazKartu and NastavObdobieDoNazvovStlpcov do not check for Nothing.
    ''' </summary>
    Public Shadows ReadOnly Property EditObjekt As tRallevikPlanVyroby
        Get
            Return DirectCast(GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, GridView).FocusedRowHandle), tRallevikPlanVyroby)
        End Get
    End Property

    Sub New()

        ' Toto volanie je vyžadované dizajnérom.

        Call InitializeComponent()

        ' Pridajte všetok kód inicializácie po volaní metódy InitializeComponent().


    End Sub

    ''' <summary>
    ''' The designer also runs this, so the early exit keeps file access and settings out of design
    ''' time. The grid-line state is loaded before the base initialisation runs.
    ''' </summary>
    Public Overrides Sub PoInit()

        If DesignMode Then Exit Sub

        BarEditItemRok.Visibility = BarItemVisibility.Never

        GridLineNacitajAleboUloz(True)

        MyBase.PoInit()

    End Sub

    ''' <summary>
    ''' Reapplies the grid-line look after the base styling, because the base call may overwrite
    ''' those appearance options. GridLinePrepni also writes the setting file each time this runs.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        GridLinePrepni()
    End Sub

    ''' <summary>
    ''' Refreshes the stored period and the status caption only when a row is focused. With no row,
    ''' the previous period values stay.
    ''' </summary>
    Private Sub uPanelGridRallevikPlanVyroby_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles MyBase.FocusedRowChanged
        If EditObjekt IsNot Nothing Then NastavAktualneObdobie()
    End Sub

    Private Sub BarToggleSwitchItemKazdyDruhyRiadokPodfarbit_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarToggleSwitchItemGridLine.CheckedChanged
        GridLinePrepni()
    End Sub

    ''' <summary>
    ''' The checks split on which modifiers are held, so one letter can mean different actions: O
    ''' alone changes the period, while Alt+O clears the remaining plan. Each branch just clicks the
    ''' toolbar button, so keys and buttons share one code path.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode

                Case Keys.B
                    BarButtonItemOznacNebrat.PerformClick()
                Case Keys.T
                    BarButtonItemObnovitTriedenie.PerformClick()
                Case Keys.O
                    BarButtonItemZmenitObdobie.PerformClick()
                Case Keys.K
                    ZobrazKartu()

                ' Digit keys D0 to D9 have codes 48 to 57, so subtracting 48 gives the digit. For
                ' example, D3 is 51, which gives 3. The toolbar buttons use the same overview
                ' numbers: 1, 2, 3, 6 and 9.
                Case Keys.D0 To Keys.D9
                    UkazPrehladyKarty(Convert.ToInt32(e.KeyCode) - 48)
                ' NumPad0 to NumPad9 have codes 96 to 105. For example, NumPad6 is 102, and 102 −
                ' 96 = 6, the stock-by-warehouse overview.
                Case Keys.NumPad0 To Keys.NumPad9
                    UkazPrehladyKarty(Convert.ToInt32(e.KeyCode) - 96)

                Case Keys.G
                    BarButtonItemUkazRozpadZaistenostiAktualneho.PerformClick()
                Case Keys.H
                    BarButtonItemUkazRozpadChybZaistenostiAktualneho.PerformClick()

            End Select
        End If

        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.A
                    BarButtonItemAktualizujStavy.PerformClick()
            End Select
        End If

        If e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode

            End Select
        End If

        If Not e.Control AndAlso e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode

                Case Keys.P
                    BarButtonItemAktualizujPriority.PerformClick()
                Case Keys.V
                    BarButtonItemAktualizujAktualnuKartu.PerformClick()
                Case Keys.N
                    BarButtonItemAktualizujHromadne.PerformClick()
                Case Keys.O
                    BarButtonItemNulovatZostavajuciPlan.PerformClick()

                Case Keys.G
                    BarButtonItemUkazRozpadZaistenostiVsetky.PerformClick()
                Case Keys.H
                    BarButtonItemUkazRozpadChybZaistenostiVsetky.PerformClick()

                Case Keys.X
                    BarButtonItemOdstranKomponenty.PerformClick()

            End Select
        End If

        If Not e.Control AndAlso Not e.Alt AndAlso e.Shift Then

            Select Case e.KeyCode
                Case Keys.B
                    BarButtonItemOznacZaznam.PerformClick()
                Case Keys.G
                    BarButtonItemUkazRozpadZaistenostiOznacene.PerformClick()
                Case Keys.H
                    BarButtonItemUkazRozpadChybZaistenostiOznacene.PerformClick()

            End Select
        End If

        ' Only these two Alt+Shift arrow combinations mark the key as handled, so the arrow is
        ' consumed instead of being passed on as ordinary row movement.
        If Not e.Control AndAlso e.Alt AndAlso e.Shift Then

            Select Case e.KeyCode
                Case Keys.Up
                    BarButtonItemNastavPriorituOznacenemuPlus.PerformClick()
                    e.Handled = True

                Case Keys.Down
                    BarButtonItemNastavPriorituOznacenemuMinus.PerformClick()
                    e.Handled = True

            End Select
        End If

    End Sub

    Private Sub BarButtonItemZmenitObdobie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenitObdobie.ItemClick
        ZmenaObdobia()
    End Sub

    Private Sub BarButtonItemObnovitTriedenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObnovitTriedenie.ItemClick
        GridView.ClearSorting()
    End Sub

    Private Sub BarButtonItemOznacNebrat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOznacNebrat.ItemClick
        OznacNebrat()
    End Sub

    Private Sub BarButtonItemAktualizujStavy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizujStavy.ItemClick
        AktualizujStavy()
    End Sub

    Private Sub BarButtonItemAktualizujPriority_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizujPriority.ItemClick
        AktualizujPriority()
    End Sub

    Private Sub BarButtonItemAktualizujAktualnuKartu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizujAktualnuKartu.ItemClick
        AktualizujAktualnuKartu()
    End Sub

    Private Sub BarButtonItemAktualizujHromadne_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizujHromadne.ItemClick
        AktualizujHromadne()
    End Sub

    Private Sub BarButtonItemOdstranKomponenty_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdstranKomponenty.ItemClick
        OdstranKomponenty()
    End Sub

    Private Sub BarButtonItemNulovatZostavajuciPlan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNulovatZostavajuciPlan.ItemClick
        NulujZostavajuciPlan()
    End Sub

    Private Sub BarButtonItemUkazRozpadZaistenostiAktualneho_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazRozpadZaistenostiAktualneho.ItemClick
        ' The three flags of RozpadWrapper are: only up to the focused row, only missing items,
        ' and marked plans instead of all plans.
        RozpadWrapper(True, False, False)
    End Sub

    Private Sub BarButtonItemUkazRozpadChybZaistenostiAktualneho_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazRozpadChybZaistenostiAktualneho.ItemClick
        RozpadWrapper(True, True, False)
    End Sub

    Private Sub BarButtonItemUkazRozpadZaistenostiVsetky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazRozpadZaistenostiVsetky.ItemClick
        RozpadWrapper(False, False, False)
    End Sub

    Private Sub BarButtonItemUkazRozpadChybZaistenostiVsetky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazRozpadChybZaistenostiVsetky.ItemClick
        RozpadWrapper(False, True, False)
    End Sub

    Private Sub BarButtonItemOznacZaznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOznacZaznam.ItemClick
        OznacMiniPlan()
    End Sub

    Private Sub BarButtonItemNastavPriorituOznacenemuPlus_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNastavPriorituOznacenemuPlus.ItemClick
        NastavMiniPlanPriorituPlus()
    End Sub

    Private Sub BarButtonItemNastavPriorituOznacenemuMinus_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNastavPriorituOznacenemuMinus.ItemClick
        NastavMiniPlanPriorituMinus()
    End Sub

    Private Sub BarButtonItemUkazRozpadZaistenostiOznacene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazRozpadZaistenostiOznacene.ItemClick
        RozpadWrapper(False, False, True)
    End Sub

    Private Sub BarButtonItemUkazRozpadChybZaistenostiOznacene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazRozpadChybZaistenostiOznacene.ItemClick
        RozpadWrapper(False, True, True)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazKartu.ItemClick
        ZobrazKartu()
    End Sub

    ''' <summary>
    ''' The numbers passed to UkazPrehladyKarty select an overview inside FormKartaPrehlady. The
    ''' digit shortcuts reach the same numbers.
    ''' </summary>
    Private Sub BarButtonItemZobrazPrehladyKarty_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazPrehladyKarty.ItemClick
        UkazPrehladyKarty(1)
    End Sub

    Private Sub BarButtonItemZobrazPrehladPohybov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazPrehladPohybov.ItemClick
        UkazPrehladyKarty(2)
    End Sub

    Private Sub BarButtonItemZobrazPriemerneCeny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazPriemerneCeny.ItemClick
        UkazPrehladyKarty(3)
    End Sub

    Private Sub BarButtonItemZobrazStavyPoSkladoch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazStavyPoSkladoch.ItemClick
        UkazPrehladyKarty(6)
    End Sub

    Private Sub BarButtonItemZobrazPohybyZaSkladyAObdobie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazPohybyZaSkladyAObdobie.ItemClick
        UkazPrehladyKarty(9)
    End Sub

    ''' <summary>
    ''' Renames the period columns by matching their field names, using the period names of the
    ''' focused row. Nothing changes when no row is focused. Because of Option Compare Text, the
    ''' field-name match ignores case.
    ''' </summary>
    Public Sub NastavObdobieDoNazvovStlpcov()

        If EditObjekt IsNot Nothing Then
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                Select Case column.FieldName

                    Case "Plan_obdobieMinus1"
                        column.Caption = String.Format("Plán {0}", EditObjekt.Nazov_obdobieMinus1)
                    Case "Plan_obdobiePlus0"
                        column.Caption = String.Format("Plán {0}", EditObjekt.Nazov_obdobiePlus0)
                    Case "Plan_obdobiePlus1"
                        column.Caption = String.Format("Plán {0}", EditObjekt.Nazov_obdobiePlus1)
                    Case "Plan_obdobiePlus2"
                        column.Caption = String.Format("Plán {0}", EditObjekt.Nazov_obdobiePlus2)

                    Case "VE_obdobieMinus1"
                        column.Caption = String.Format("VE {0}", EditObjekt.Nazov_obdobieMinus1)
                    Case "VE_obdobiePlus0"
                        column.Caption = String.Format("VE {0}", EditObjekt.Nazov_obdobiePlus0)

                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' The commit must come before the refresh, so the grid reloads the saved values and not the
    ''' stale ones.
    ''' </summary>
    Private Sub CommitARefresh()
        Uow.CommitChanges()
        RefreshGrid()
    End Sub


    ''' <summary>
    ''' On OK, sets the same month and year on every plan row loaded into the Uow, not just the
    ''' focused one. After the commit it re-reads the period from the focused row and relabels the
    ''' columns, so both show the new period.
    ''' </summary>
    Private Sub ZmenaObdobia()
        Dim vObdobie As String = IIf(EditObjekt.AktualneObdobie <> Nothing, EditObjekt.AktualneObdobie, 1).ToString
        Dim frm As New FormVyberObdobieRok(oAplikaciaWin, ParentForm, "Zmena obdobia", "Zmena obdobia", True)

        If frm.ShowDialogSun(Me) = DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Dim obdobie As Integer = frm.mesiac
            Dim rok As Integer = frm.rok
            Dim plany As New XPCollection(Of tRallevikPlanVyroby)(Uow)
            For Each plan As tRallevikPlanVyroby In plany
                plan.AktualneObdobie = obdobie
                plan.AktualneObdobieRok = rok
            Next
            CommitARefresh()
            NastavAktualneObdobie()
            NastavObdobieDoNazvovStlpcov()
            Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' The status caption shows month/year, taken from the same focused row as the stored fields.
    ''' </summary>
    Private Sub NastavAktualneObdobie()
        AktualneObdobie = EditObjekt.AktualneObdobie
        AktualneObdobieRok = EditObjekt.AktualneObdobieRok
        BarStaticItemTextObdobie.Caption = String.Format("Obdobie: {0}/{1}", AktualneObdobie, EditObjekt.AktualneObdobieRok)
    End Sub


    ''' <summary>
    ''' Checked shows cell lines and turns off the even-row appearance. Unchecked hides the lines,
    ''' turns the even-row appearance on and copies the even and odd row back colours from the
    ''' current skin, so the alternating colours match the skin. Either way, the new state is saved
    ''' to the user's file at the end.
    ''' </summary>
    Private Sub GridLinePrepni()
        If BarToggleSwitchItemGridLine.Checked Then
            GridView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
            GridView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True

            'buguje to, kzd. druhe policko sa zobrazuje najprv oznacene az potom bez oznaceni, aj ked je FALSE
            GridView.OptionsView.EnableAppearanceEvenRow = False

            NerobSelectedRow = False
        Else
            'toto je workaround ako vratit farbu na povodnu bez rekompilacie, zaujimavo _-)

            Dim defaultSkin As DevExpress.Skins.Skin = DevExpress.Skins.GridSkins.GetSkin(GridControl.LookAndFeel)

            GridView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
            GridView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
            GridView.OptionsView.EnableAppearanceEvenRow = True

            GridView.Appearance.EvenRow.BackColor = defaultSkin(DevExpress.Skins.GridSkins.SkinGridEvenRow).Color.BackColor
            GridView.Appearance.OddRow.BackColor = defaultSkin(DevExpress.Skins.GridSkins.SkinGridOddRow).Color.BackColor

        End If

        GridLineNacitajAleboUloz(False)
    End Sub

    ''' <summary>
    ''' The file lives in the application directory, with the login name in its file name, so each
    ''' user keeps a separate setting. When loading, the content "1" means on and anything else
    ''' means off. When the file is missing, the framework's user setting is used and written out at
    ''' once through the save branch. Every later load then reads the file.
    ''' </summary>
    Private Sub GridLineNacitajAleboUloz(ByVal nacitaj As Boolean)
        Dim subor As String = Path.Combine(oAplikaciaData.Cesty.Adresar, String.Format("Plán výroby mriežka užívateľ {0}.dat", oAplikaciaData.AktualnyUzivatel.LoginMeno))

        'nacitaj zo suboru, inak z fw
        If nacitaj Then
            Dim param As String
            If File.Exists(subor) Then
                param = File.ReadAllText(subor)
                BarToggleSwitchItemGridLine.Checked = (param = "1")
            Else
                BarToggleSwitchItemGridLine.Checked = oAplikaciaData.NastaveniaFw.Uzivatel.GridLine
                GridLineNacitajAleboUloz(False)
            End If
            'ulozit do konfig suboru    
        Else
            File.WriteAllText(subor, If(BarToggleSwitchItemGridLine.Checked, "1", "0"))
        End If
    End Sub


    ''' <summary>
    ''' Flips Nebrat on the focused row. Rows with Nebrat set sort last in AktualizujPriority and
    ''' are skipped by the unmarked breakdown in RozpadCore.
    ''' </summary>
    Private Sub OznacNebrat()
        If EditObjekt.Nebrat Then
            EditObjekt.Nebrat = False
        Else
            EditObjekt.Nebrat = True
        End If

        CommitARefresh()
    End Sub


    ''' <summary>
    ''' Calls AktualizujStavy on every loaded plan row, commits once, and then refreshes the
    ''' captions, because the period names may change.
    ''' </summary>
    Private Sub AktualizujStavy()
        Cursor = Cursors.WaitCursor
        Dim plany As New XPCollection(Of tRallevikPlanVyroby)(Uow)
        For Each plan As tRallevikPlanVyroby In plany
            plan.AktualizujStavy()
        Next

        CommitARefresh()
        NastavObdobieDoNazvovStlpcov()
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Walks the rows sorted by Nebrat, then priority, then Charakter, and renumbers them. Each
    ''' product (Vyrobok) raises the counter by one, and every other row takes the counter of the
    ''' product above it. For example, Vyrobok, Polotovar, Vyrobok gets 1, 1, 2. A non-product row
    ''' that comes before any product gets 0.
    ''' </summary>
    Private Sub AktualizujPriority()
        Cursor = Cursors.WaitCursor
        Dim plany As IOrderedQueryable(Of tRallevikPlanVyroby) = (From plan As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(Uow) Order By plan.Nebrat, plan.PrioritaDec, plan.Charakter)
        Dim prirovka As Integer = 0

        For Each plan In plany
            If plan.Charakter = tRallevikPlanVyroby.eCharakter.Vyrobok Then
                prirovka += 1
                plan.PrioritaDec = prirovka
            Else
                plan.PrioritaDec = prirovka
            End If
        Next

        CommitARefresh()
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Runs the card update twice on the focused row, once with the second flag False and once with
    ''' it True, then commits both together.
    ''' </summary>
    Private Sub AktualizujAktualnuKartu()
        Cursor = Cursors.WaitCursor
        EditObjekt.AktualizujAktualnuKartu(True, False)
        EditObjekt.AktualizujAktualnuKartu(True, True)

        CommitARefresh()

        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Runs three phases, each with its own progress bar. Phase 1 fills in semi-products
    ''' (DoplnPolotovary) for products only, in priority order, and commits once. Phase 2 queries
    ''' again after that commit without filtering on Charakter, so it covers every plan row, updates
    ''' each one in priority order and commits after each row. Phase 3 takes the marked rows from
    ''' the phase-2 list, re-sorted by the marked priority, and runs the marked variant of the
    ''' update.
    ''' </summary>
    Private Sub AktualizujHromadne()

        AplikaciaWin.WaitCursorStart()
        Dim planyHlavne As List(Of tRallevikPlanVyroby) = (From p As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(Uow) Where p.Charakter = tRallevikPlanVyroby.eCharakter.Vyrobok Order By p.PrioritaDec, p.Charakter).ToList

        AplikaciaWin.WaitCursorEnd()
        AplikaciaWin.ProgressBarInit("[1/3] Dopĺňanie polotovarov", planyHlavne.Count)
        Dim counter As Integer = 1
        For Each planHlavny In planyHlavne
            AplikaciaWin.ProgressBarUpdate(String.Format("[{0}/{1}] Priorira {2}, karta {3}", counter, planyHlavne.Count, planHlavny.PrioritaDec.ToString("n0"), planHlavny.KartaCislo), counter)
            counter += 1
            planHlavny.DoplnPolotovary()
        Next
        AplikaciaWin.ProgressBarClose()
        AplikaciaWin.ProgressBarInitAndShowSavingText()
        Uow.CommitChanges()
        AplikaciaWin.ProgressBarClose()

        ' Captured once so that every row updated in phase 2 gets the same last-update time.
        Dim aktualnyCas As DateTime = Now
        AplikaciaWin.WaitCursorStart()
        planyHlavne = (From p As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(Uow) Order By p.PrioritaDec, p.Charakter).ToList
        AplikaciaWin.WaitCursorEnd()
        AplikaciaWin.ProgressBarInit("[2/3] Aktualizácia hlavného plánu", planyHlavne.Count)
        counter = 1
        For Each planHlavny In planyHlavne
            AplikaciaWin.ProgressBarUpdate(String.Format("[{0}/{1}] Priorira {2}, karta {3}", counter, planyHlavne.Count, planHlavny.PrioritaDec.ToString("n0"), planHlavny.KartaCislo), counter)
            counter += 1
            planHlavny.AktualizujAktualnuKartu(False, False)
            planHlavny.DatumPoslednejAktualizacie = aktualnyCas
            ' Committing inside the loop means that if a later row fails, the rows already
            ' processed stay saved.
            Uow.CommitChanges()
        Next

        AplikaciaWin.ProgressBarClose()
        AplikaciaWin.WaitCursorStart()
        ' Filters the phase-2 list in memory, so it uses the objects that phase 2 has already
        ' updated.
        planyHlavne = (From p As tRallevikPlanVyroby In planyHlavne Where p.Oznacene Order By p.PrioritaDecOznacene, p.Charakter).ToList
        AplikaciaWin.WaitCursorEnd()
        AplikaciaWin.ProgressBarInit("[3/3] Aktualizácia označených", planyHlavne.Count)
        counter = 1
        For Each planHlavny In planyHlavne
            AplikaciaWin.ProgressBarUpdate(String.Format("[{0}/{1}] Priorira označené {2}, karta {3}", counter, planyHlavne.Count, planHlavny.PrioritaDecOznacene.ToString("n0"), planHlavny.KartaCislo), counter)
            counter += 1
            planHlavny.AktualizujAktualnuKartu(False, True)
            Uow.CommitChanges()
        Next

        AplikaciaWin.ProgressBarClose()
        AplikaciaWin.WaitCursorStart()
        CommitARefresh()
        AplikaciaWin.WaitCursorEnd()
    End Sub


    ''' <summary>
    ''' Deletes every non-product row, both semi-products and raw materials, from a list loaded in
    ''' advance. The index runs from the end while the progress counter counts up from 1. All
    ''' deletions are saved by one commit at the end.
    ''' </summary>
    Private Sub OdstranKomponenty()
        AplikaciaWin.WaitCursorStart()
        Dim plany As List(Of tRallevikPlanVyroby) = (From p As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(Uow) Where p.Charakter <> tRallevikPlanVyroby.eCharakter.Vyrobok Order By p.PrioritaDec, p.Charakter).ToList
        AplikaciaWin.WaitCursorEnd()
        AplikaciaWin.ProgressBarInit("Odstraňovanie komponentov", plany.Count)
        Dim counter As Integer = 0
        For i As Integer = (plany.Count - 1) To 0 Step -1
            counter += 1
            With plany(i)
                AplikaciaWin.ProgressBarUpdate(String.Format("[{0}/{1}] Priorira {2}, sklad {3}, karta {4}", counter, plany.Count, .PrioritaDec.ToString("n0"), .SkladCislo, .KartaCislo), counter)
                .Delete()
            End With
        Next
        AplikaciaWin.ProgressBarClose()

        AplikaciaWin.WaitCursorStart()
        CommitARefresh()
        AplikaciaWin.WaitCursorEnd()
    End Sub


    ''' <summary>
    ''' Sets the remaining plan to 0 on every loaded row and saves them all in one commit.
    ''' </summary>
    Private Sub NulujZostavajuciPlan()
        Cursor = Cursors.WaitCursor
        Dim plany As New XPCollection(Of tRallevikPlanVyroby)(Uow)

        For Each plan As tRallevikPlanVyroby In plany
            plan.ZostavajuciPlan = 0
        Next

        CommitARefresh()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Flips Oznacene on the focused row. Marked rows take part in phase 3 of AktualizujHromadne
    ''' and in the marked breakdown.
    ''' </summary>
    Private Sub OznacMiniPlan()
        If EditObjekt.Oznacene Then
            EditObjekt.Oznacene = False
        Else
            EditObjekt.Oznacene = True
        End If

        CommitARefresh()
    End Sub

    ''' <summary>
    ''' Changes the marked priority by exactly 1, with no lower or upper bound. RozpadCore sorts
    ''' marked rows by this value.
    ''' </summary>
    Private Sub NastavMiniPlanPriorituPlus()
        EditObjekt.PrioritaDecOznacene += 1
        CommitARefresh()
    End Sub

    Private Sub NastavMiniPlanPriorituMinus()
        EditObjekt.PrioritaDecOznacene -= 1
        CommitARefresh()
    End Sub

    ''' <summary>
    ''' Loads the card again by Oid into a new unit of work, so edits in the card dialog stay apart
    ''' from the panel's Uow. ShowDialog is modal, so the Using block keeps that unit of work alive
    ''' until the dialog closes. If the card cannot be found there, a warning is shown and nothing
    ''' opens.
    ''' </summary>
    Private Sub ZobrazKartu()
        If EditObjekt Is Nothing OrElse EditObjekt.Karta Is Nothing Then Exit Sub

        Using u As New UnitOfWorkEcoSun(EditObjekt.Karta.Uow.AplikaciaDataEcoSun)
            Dim objekt As tKarta = u.FindObjectByOid(Of tKarta)(EditObjekt.Karta.Oid, False)
            If objekt Is Nothing Then
                Info.Vystraha("Karta nenájdená")
                Exit Sub
            End If

            Dim parametre As New EditDetailParametre
            With parametre
                .AplikaciaWin = oAplikaciaWin
                .EditObject = objekt
                .EditObjectType = tKarta.dajTypKarty(objekt.Katalog.Charakter)
                .EditMod = ObneDor.Fw.Win.EditMod.Oprava
                Dim obEditKatalogKarta As New EditKatalogKarta(parametre)
                obEditKatalogKarta.ShowDialog()
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Builds the overview form from the focused row's card and the stored month. EditObjekt must
    ''' not be Nothing here.
    ''' </summary>
    Private Sub UkazPrehladyKarty(ByVal cislo As Integer)
        Dim frmKartaPrehlady As New FormKartaPrehlady(oAplikaciaWin, EditObjekt.Karta, AktualneObdobie, Me)
        frmKartaPrehlady.UkazPrehladyKarty(cislo)
    End Sub

    ''' <summary>
    ''' Picks the unit of work for the breakdown year. A calendar year uses the stored year
    ''' directly. Otherwise the first day of the stored month must fall inside an existing
    ''' accounting year, and that year is used. For example, month 4 builds the date of 1 April of
    ''' the stored year. Invalid input or a missing year shows a prohibition message and stops.
    ''' </summary>
    Private Sub RozpadWrapper(ByVal ibaAktualny As Boolean, ByVal ibaChybajuce As Boolean, ByVal oznacene As Boolean)

        Dim lUow As UnitOfWorkEcoSun

        If Me.oAplikaciaData.ROT.AppRok.JeKalendarny Then
            'kalendarny
            lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData,
                                                          Me.AktualneObdobieRok,
                                                          eAplikaciaTyp.Ecosun,
                                                          "1")
        Else
            'laodsky
            If AktualneObdobieRok < 1 OrElse AktualneObdobie < 1 OrElse
               AktualneObdobie > 12 Then
                Info.Zakaz("Nie je zvolené platné obdobie plánu výroby.")
                Exit Sub
            End If
            Dim datum As Date = New Date(AktualneObdobieRok, AktualneObdobie, 1)

            Dim rokTru As AppRok = Me.oAplikaciaData.ROTDict.RokPreDatum(datum)
            If rokTru Is Nothing Then
                Info.Zakaz($"Pre obdobie {datum:MM/yyyy} neexistuje účtovný rok.")
                Exit Sub
            End If
            lUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData,
                                                          rokTru.Rok,
                                                          eAplikaciaTyp.Ecosun,
                                                          "1")
        End If

        ' A cutoff of 0 tells RozpadCore to apply no priority cutoff. With ibaAktualny, rows whose
        ' priority is above the focused row's are dropped.
        Dim zastavitPoPriorite As Integer = IIf(ibaAktualny, EditObjekt.PrioritaDec, 0)

        Dim lRozpad As List(Of tRallevikPlanVyrobyRozpad) = RozpadCore(lUow, zastavitPoPriorite, oznacene)

        ' Keeps every product and every semi-product, and keeps raw-material rows only where
        ' KusChyba is not zero.
        If ibaChybajuce Then lRozpad = (From f As tRallevikPlanVyrobyRozpad In lRozpad Where Not (f.KusChyba = 0 AndAlso f.Charakter <> tRallevikPlanVyroby.eCharakter.Vyrobok) OrElse f.Charakter = tRallevikPlanVyroby.eCharakter.Polotovar).ToList
        If ibaAktualny Then
            ' Finds the sequence number of the breakdown row that matches the focused plan's card,
            ' priority and Charakter, then keeps only that row and the rows after it. First
            ' requires such a row to exist.
            Dim pozicia As Integer = (From rozpad As tRallevikPlanVyrobyRozpad In lRozpad Where rozpad.Karta.Oid = EditObjekt.KartaOid AndAlso rozpad.Priorita = EditObjekt.PrioritaDec AndAlso rozpad.Charakter = EditObjekt.Charakter Select rozpad.PoradoveCislo).First
            lRozpad = (From f As tRallevikPlanVyrobyRozpad In lRozpad Where f.PoradoveCislo >= pozicia).ToList
        End If

        ' The rows are placed in a collection over lUow and shown in a grid with every edit path
        ' turned off, so the breakdown is view-only.
        Dim rozpadColl As New XPCollectionSun(Of tRallevikPlanVyrobyRozpad)(lUow, False)
        rozpadColl.AddRange(lRozpad)


        Dim grid As New GridRallevikPlanVyrobyRozpad(oAplikaciaWin, rozpadColl)
        grid.UPanelGrid1.SkrytAZakazatEditTlacitka()
        grid.UPanelGrid1.NechcemEditEnter = True
        grid.UPanelGrid1.VypniEdit = True
        grid.UPanelGrid1.ZakazEdit = True
        grid.Show()

    End Sub


    ''' <summary>
    ''' Builds the breakdown in plan priority order: one row for the plan, then one raw-material row
    ''' for each of its stocked components that is not in a semi-product warehouse. Each row first
    ''' sees its card's stock minus what earlier rows for that card already took, so higher
    ''' priorities use stock first. For example, with stock 10 and a first row that takes 4, a later
    ''' row sees 6. PoradoveCislo numbers every row in the order it was added.
    ''' </summary>
    Private Function RozpadCore(ByVal lUow As UnitOfWorkEcoSun, ByVal zastavitPoPriorite As Integer, ByVal oznacene As Boolean) As List(Of tRallevikPlanVyrobyRozpad)

        Dim plany As IOrderedQueryable(Of tRallevikPlanVyroby)
        If oznacene Then
            plany = From plan As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(lUow) Where plan.Oznacene Order By plan.PrioritaDecOznacene, plan.Charakter
        Else
            plany = (From plan As tRallevikPlanVyroby In New XPQuery(Of tRallevikPlanVyroby)(lUow) Where plan.Nebrat = False Order By plan.PrioritaDec, plan.Charakter)
        End If

        Dim rozpad As New List(Of tRallevikPlanVyrobyRozpad)
        Dim poradoveCislo As Integer = 1

        For Each plan In plany


            With New tRallevikPlanVyrobyRozpad(lUow)
                ' A semi-product row points to its parent product. Other plan rows get Nothing
                ' here, while their component rows point to the plan itself.
                .HlavnyVyrobok = IIf(plan.Charakter = tRallevikPlanVyroby.eCharakter.Polotovar, plan.Vyrobok, Nothing)
                .AktObdobie = plan.AktualneObdobie
                .Priorita = If(oznacene, plan.PrioritaDecOznacene, plan.PrioritaDec)
                .PoradoveCislo = poradoveCislo
                .Charakter = plan.Charakter
                .Karta = plan.Karta
                .KartaCislo = plan.KartaCislo
                .KartaNazov = plan.KartaNazov
                .SkladCislo = plan.SkladCislo

                ' Only products and semi-products get quantities here. A plan row of any other
                ' Charakter keeps the default values and does not reduce stock for later rows.
                Select Case .Charakter
                    Case tRallevikPlanVyroby.eCharakter.Vyrobok
                        .KusPotreba = If(oznacene, (plan.DynamickaPotrebaOznacene), plan.DynamickaPotreba)
                    Case tRallevikPlanVyroby.eCharakter.Polotovar
                        .KohoKomponent = .HlavnyVyrobok
                        ' Available stock is the stock on hand plus the quantity in production.
                        ' Demand is the parent product's actual demand multiplied by the pieces
                        ' per component.
                        .AktualnyStav = plan.AktualnyStav + plan.VoVyrobe
                        .AktualneKontrahovane = .Karta.Kontrahovane
                        .KusKomponentar = plan.KusyKomp
                        .KusPotreba = (If(oznacene, plan.Vyrobok.SkutocnaPotrebaOznacene, plan.Vyrobok.SkutocnaPotreba) * plan.KusyKomp)
                        ' The cards are compared with Is, meaning by reference, so only rows
                        ' holding the same loaded card object count toward the stock already
                        ' taken.
                        .OkamzityStavPriorita = .AktualnyStav - (From r As tRallevikPlanVyrobyRozpad In rozpad Where r.Karta Is .Karta Select r.AktualnyZobral).Sum
                        .AktualnyZobral = DajKolkoMozemZobratZDostupnych(.this)
                        .KusChyba = If(oznacene, plan.DynamickaPotrebaOznacene, plan.DynamickaPotreba)
                        If .KusPotreba < 0 Then .KusPotreba = 0
                        If .KusChyba < 0 Then .KusChyba = 0
                End Select

                rozpad.Add(.this)
                poradoveCislo += 1

                Dim komp As tKomponentar
                For Each komp In From k As tKomponentar In plan.Karta.Komponenty Where k.Komponent.Neskladova = False AndAlso k.Komponent.Sklad.SkladPolotovarov = False Order By k.Komponent.Katalog.Cislo

                    With New tRallevikPlanVyrobyRozpad(lUow)
                        .HlavnyVyrobok = IIf(plan.Charakter = tRallevikPlanVyroby.eCharakter.Polotovar, plan.Vyrobok, plan)
                        .AktObdobie = plan.AktualneObdobie
                        .Priorita = If(oznacene, plan.PrioritaDecOznacene, plan.PrioritaDec)
                        .PoradoveCislo = poradoveCislo
                        .Charakter = tRallevikPlanVyroby.eCharakter.Surovina
                        .Karta = komp.Komponent
                        .KartaCislo = komp.Komponent.Katalog.Cislo
                        .KartaNazov = komp.Komponent.Katalog.Nazov
                        .SkladCislo = komp.Komponent.Sklad.Cislo
                        .KohoKomponent = plan
                        ' Reads the stock property whose name is "Stav" followed by the plan's
                        ' current period name, so the period decides which stock value is used.
                        .AktualnyStav = komp.Komponent.GetMemberValue(String.Format("Stav{0}", plan.Nazov_obdobiePlus0))
                        .AktualneKontrahovane = komp.Komponent.Kontrahovane
                        .KusKomponentar = komp.Mnozstvo
                        ' Component demand is the quantity per piece multiplied by the parent
                        ' plan's dynamic demand, or by the marked variant of it. The shortfall is
                        ' whatever of that demand could not be taken from stock, and both values
                        ' are clamped at 0 below.
                        .KusPotreba = (.KusKomponentar * If(oznacene, .KohoKomponent.DynamickaPotrebaOznacene, .KohoKomponent.DynamickaPotreba))
                        .OkamzityStavPriorita = .AktualnyStav - (From r As tRallevikPlanVyrobyRozpad In rozpad Where r.Karta Is .Karta Select r.AktualnyZobral).Sum
                        .AktualnyZobral = DajKolkoMozemZobratZDostupnych(.this)
                        .KusChyba = (.KusPotreba - .AktualnyZobral)

                        If .KusPotreba < 0 Then .KusPotreba = 0
                        If .KusChyba < 0 Then .KusChyba = 0


                        rozpad.Add(.this)

                        poradoveCislo += 1

                    End With

                Next

            End With
        Next


        Dim zaznam As tRallevikPlanVyrobyRozpad
        ' Gives every row the full list of rows that hold the same card object. The list is built
        ' before the priority cutoff, so it also includes rows that the cutoff removes.
        For Each zaznam In rozpad
            zaznam.VsetkyZaznamySRovnakouKartou = (From r As tRallevikPlanVyrobyRozpad In rozpad Where r.Karta Is zaznam.Karta).ToList
        Next

        ' For an Integer, Nothing compares as 0, so a cutoff of 0 keeps every row.
        If zastavitPoPriorite <> Nothing Then rozpad = (From f As tRallevikPlanVyrobyRozpad In rozpad Where f.Priorita <= zastavitPoPriorite).ToList

        Return rozpad
    End Function


    ''' <summary>
    ''' Returns how much this row can take from the stock left for it. With stock 0 it takes 0. With
    ''' less stock than demand, for example stock 3 and demand 5, it takes 3. With enough stock, for
    ''' example stock 10 and demand 4, it takes 4. A negative demand with stock that is not negative
    ''' takes 0.
    ''' </summary>
    Private Function DajKolkoMozemZobratZDostupnych(ByVal rozpad As tRallevikPlanVyrobyRozpad) As Decimal
        'urobí prisny rozpad
        'ak chýba v jedne veci, vratí do nuly
        'ak naopak, precnieva nutnú spotrebu, vráti nutnu spotrebu
        'inak vráti okamzity rozdiel (je to kladne, pretoze min by zastavilo skor)

        If rozpad.OkamzityStavPriorita = 0 Then
            Return 0
        ElseIf (rozpad.OkamzityStavPriorita - rozpad.KusPotreba) < 0 Then
            Return rozpad.OkamzityStavPriorita
        ElseIf rozpad.KusPotreba < 0 Then
            Return 0
        Else
            Return rozpad.KusPotreba
        End If

    End Function

End Class
End Namespace
