' Shows payroll deviation records for the application's current month and year in a grid, narrowed
' by the user's employment-relationship filter. The toolbar actions can generate bonus deviations
' from payroll calculation results, copy last month's deviations into the current period, open a
' task-based generator, or open a bulk-change dialog. When the panel sits inside an
' EditOdchylkyPodlaCisla form (IsEditForm), double-click and Enter switch that form to edit mode
' for a new record instead of the normal grid behaviour. Database work goes through the panel's
' Uow, with ROT.Obdobie as the month and ROT.AppRok.Rok as the year.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraSpreadsheet.Commands

Namespace EcoSun.Win.Pam
Public Class uPanelGridOdchylkyPodlaCisla

    ''' <summary>
    ''' When True, double-click and Enter act on the hosting EditOdchylkyPodlaCisla form instead of
    ''' the base grid handling, so it must be set before the user interacts with the grid.
    ''' </summary>
    Public IsEditForm As Boolean = False


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub uPanelGridOdchylkyPodlaCisla_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Filtering is skipped in the designer and when no data source is bound. The parent form
        ' must be a bXtraForm whose AplikaciaData is an AplikaciaBase, otherwise the casts below
        ' throw.
        If Not Systemove.IsDesignMode And Not IsNothing(Me.GridView.DataSource) Then
            Dim uCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? And {1}=?", "Rok", "Mesiac"),
                                                                            DirectCast(DirectCast(Me.ParentForm, bXtraForm).AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToString,
                                                                            DirectCast(DirectCast(Me.ParentForm, bXtraForm).AplikaciaData, AplikaciaBase).ROT.Obdobie)

            ' Joins the period criteria with the user's access filter applied through the
            ' PracPomer property, so only permitted employment relationships are listed.
            DirectCast(Me.GridView.DataSource, XPCollectionSun).Criteria = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(Uow, uCriteria, "PracPomer")
        End If
        ' The ELKOP generation button is visible only if nem_elk.dat exists in the current working
        ' directory; the click handler checks the same file again.
        If IO.File.Exists("nem_elk.dat") Then
            BarButtonItemGenerElkop.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemGenerElkop.Visibility = BarItemVisibility.Never
        End If
    End Sub
    Private Sub uPanelGridOdchylkyPodlaCisla_PoInitPanelu(ByVal PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        ' Generating from tasks requires both licence flags; if either one is missing the button
        ' is hidden.
        If DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.AppFENREVEL AndAlso DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.ModFENREVELVyroba Then
            BarButtonItemGenerujZUkolov.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemGenerujZUkolov.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Protected Overrides Sub GridControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl.DoubleClick
        If Not IsEditForm Then
            GridDvojklik()
        Else
            ' In edit-form mode a double-click does something only for a new record, which
            ' switches the host form into edit mode; for existing records it is ignored.
            If DirectCast(Me.TopLevelControl, EditOdchylkyPodlaCisla).EditObject.NovyZaznam Then DirectCast(Me.TopLevelControl, EditOdchylkyPodlaCisla).SetUpEditMode()
        End If
    End Sub

    Public Overrides Sub EnterVGride()
        If Not IsEditForm Then
            MyBase.EnterVGride()
        Else
            ' Mirrors the double-click rule, so Enter in an edit form only starts editing of a new
            ' record.
            If DirectCast(Me.TopLevelControl, EditOdchylkyPodlaCisla).EditObject.NovyZaznam Then DirectCast(Me.TopLevelControl, EditOdchylkyPodlaCisla).SetUpEditMode()
        End If
    End Sub
    ''' <summary>
    ''' For each payroll calculation in the period that qualifies, either removes the ELKOP bonus
    ''' deviation or creates or updates it with the function's bonus amount, scaled by a
    ''' worked-hours coefficient.
    ''' </summary>
    Private Sub BarButtonItemGenerElkop_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerElkop.ItemClick
        If IO.File.Exists("nem_elk.dat") Then

            ' Loads the current period's payroll calculations whose employment relationship's job
            ' function has GenerovatDochPremiu set.
            Dim xpcTmp As XPCollectionSun(Of tPamMzdyVypocet) _
               = New XPCollectionSun(Of tPamMzdyVypocet)(Uow,
                                                         DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}.{5}=?", "Mesiac", "Rok", "PracPomer", "Parametre", "PracovnaFunkcia", "GenerovatDochPremiu"),
                                                                                                          DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
                                                                                                          CInt(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
                                                                                                          True))

            Dim lpracpomer As tPamPracovnyPomer = Nothing

            Dim prvydenmesiaca As Date = New Date(CInt(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
                                              DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
            ' Last day of the month, e.g. month 2 in a non-leap year gives day 28.
            Dim poslednyDenMesiaca As Date = prvydenmesiaca.AddMonths(1).AddDays(-1)
            Dim ElkopVymeskanie As Decimal = Decimal.Zero
            Dim KoeficientOdprac As Decimal = Decimal.Zero
            For Each MzdyVypocet As tPamMzdyVypocet In xpcTmp
                Info.Cakaj(True, MzdyVypocet.PracPomer.Zamestnanec.CeleMenoBezFunkcie)
                lpracpomer = MzdyVypocet.PracPomer
                ' Only relationships that span the whole month qualify: they must start no later
                ' than the first day and must not end before the last day. A Koniec of
                ' Date.MinValue is treated as no end.
                If lpracpomer.Zaciatok > prvydenmesiaca Then Continue For
                If lpracpomer.Koniec.HasValue AndAlso lpracpomer.Koniec <> Date.MinValue AndAlso lpracpomer.Koniec < poslednyDenMesiaca Then Continue For

                ' Skips the employee if an absence of one of the listed types covers the first day
                ' of the month, meaning it starts on or before that day and ends on or after it or
                ' has no end.
                Dim nepritomnost As tPamNepritomnost = Uow.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse(String.Format("{0}=? And {1} IN(4,5,61,221) And {2}<=? And ({3}>=? Or Isnull({4}))",
                                                                                                                  "PracPomer", "DruhNepritomnosti", "ObdobieOd", "ObdobieDo", "ObdobieDo"), lpracpomer, prvydenmesiaca, prvydenmesiaca))
                If nepritomnost IsNot Nothing Then Continue For
                ' Sum of the M165 amounts for this relationship in the period. If no rows match,
                ' the result converts to zero because CType of Nothing to Decimal yields 0.
                ElkopVymeskanie = CType(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")),
                                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}.{4} IN('M165') ", "Mesiac", "Rok", "PracovnyPomer",
                                                                                                                                "MzdovaPolozka", "Kod"),
                                                                                                                     DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
                                                                                                                        CInt(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
                                                                                                                        lpracpomer)), Decimal)

                ' Any income-compensation days, caregiving amount or M165 amount disqualifies the
                ' employee from the bonus.
                If MzdyVypocet.DniNahradaPrijmu + MzdyVypocet.PnOsetrovMater + ElkopVymeskanie <> Decimal.Zero Then Continue For
                ' The amount and the deviation item below are read from the job function, so a
                ' relationship without one is skipped.
                If MzdyVypocet.PracPomer.Parametre.PracovnaFunkcia Is Nothing Then Continue For
                Dim AutomatickeVy As Decimal = CType(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse("Sum(Ciastka)"),
                                         CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}.{4} IN('M145','M2_1452','M180','M2_1453','M2_1455','M2_1454','M3_1454','M2_1086')",
                                                                              "Mesiac", "Rok", "PracovnyPomer", "MzdovaPolozka", "Kod"),
                                                                                                 DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
                                                                                                 DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger, lpracpomer)), Decimal)

                ' A positive sum of the listed items removes any previously generated ELKOP
                ' deviation and creates no new one.
                If AutomatickeVy > Decimal.Zero Then
                    ZmazOdchylku20113(Uow, lpracpomer, MzdyVypocet.PracPomer.Parametre?.PracovnaFunkcia?.OdchylkaPrePremiu)
                    Continue For
                Else
                    ' The full bonus applies unless M139 appears in the period.
                    KoeficientOdprac = Decimal.One

                    Dim suvislaPV As Decimal = CType(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse("Sum(Ciastka)"),
                                                                       CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}.{4} IN('M139')",
                                                                                                            "Mesiac", "Rok", "PracovnyPomer", "MzdovaPolozka", "Kod"),
                                                                                                          DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
                                                                                                          DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger, lpracpomer)), Decimal)
                    ' The coefficient is worked hours over the fund minus holiday-compensation
                    ' hours, e.g. 120 / (168 − 8) = 0.75.
                    If suvislaPV > Decimal.Zero Then KoeficientOdprac = MzdyVypocet.OdpracovaneHodiny / (MzdyVypocet.Fond - MzdyVypocet.PocetHodNahrZaSviatok)
                    ' Rounded to 2 places away from zero, e.g. 100 × 0.75 = 75.00. A zero result
                    ' leaves any existing record untouched.
                    If Math.Round(MzdyVypocet.PracPomer.Parametre.PracovnaFunkcia.CiastkaNaPremiu * KoeficientOdprac, 2, MidpointRounding.AwayFromZero) > Decimal.Zero Then
                        VytvorZaznamOdchylky_20113(Uow, lpracpomer, MzdyVypocet.PracPomer.Parametre.PracovnaFunkcia.OdchylkaPrePremiu, Math.Round(MzdyVypocet.PracPomer.Parametre.PracovnaFunkcia.CiastkaNaPremiu * KoeficientOdprac, 2, MidpointRounding.AwayFromZero))
                    End If
                End If
            Next
            ' Closes the wait indicator that was opened per employee in the loop.
            Info.Cakaj(False, "Pracujem")
        End If
        ' The grid is refreshed even when the file is absent and nothing was generated.
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Deletes deviations for this relationship, period and item, but only those whose
    ''' SposobZadania is PriGenerovaniPremieELKOP. Does nothing when the item is Nothing.
    ''' </summary>
    Private Sub ZmazOdchylku20113(uow As UnitOfWorkSun, lPracPomer As tPamPracovnyPomer, in_Odchylka As tDefiniciaMzdovaPolozka)
        If in_Odchylka Is Nothing Then Exit Sub
        Dim zozn As XPCollectionSun(Of tPamOdchylky) = New XPCollectionSun(Of tPamOdchylky)(uow,
            DevExpress.Data.Filtering.CriteriaOperator.
            Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=? And {6}=?",
                                 "PracPomer", "Oid", "Mesiac", "Rok", "Odchylka", "Oid", "SposobZadania"), lPracPomer.Oid, DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
            CInt(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), in_Odchylka.Oid, enumSposobZadania.PriGenerovaniPremieELKOP))
        If zozn.Count > 0 Then uow.Delete(zozn)
        ' The commit runs even when nothing was deleted, which also saves any other pending
        ' changes in the same unit of work.
        uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Finds the program-generated deviation for this period, item and relationship, or creates
    ''' one, so repeated runs update Hodnota1 rather than adding duplicates. It commits once per
    ''' employee.
    ''' </summary>
    Private Sub VytvorZaznamOdchylky_20113(ByRef uow As UnitOfWorkSun, ByRef lpracpomer As tPamPracovnyPomer, ByRef lOdchylka20113 As tDefiniciaMzdovaPolozka, ElkopVymeskanie As Decimal)

        Dim zaco As tPamOdchylky = Nothing
        ' vyhladam zaznam, ktory hladam
        zaco = uow.FindObject(Of tPamOdchylky)(DevExpress.Data.Filtering.CriteriaOperator.
                                                     Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}=?", "Mesiac", "Rok", "GenerovanaProgramom", "Odchylka", "PracPomer"), DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, CInt(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), True, lOdchylka20113, lpracpomer))
        ' ak neexistuje, tak ho vytvorim
        If zaco Is Nothing Then zaco = New tPamOdchylky(CType(uow, UnitOfWorkEcoSun)) With {.PracPomer = lpracpomer,
                                                .Mesiac = DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
                                                .Rok = CInt(DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
                                                .Odchylka = lOdchylka20113,
                                                .GenerovanaProgramom = True,
                                                .SposobZadania = enumSposobZadania.PriPremieDokopaELKOP}
        ' Receives the rounded bonus amount passed by the caller, despite the parameter name.
        zaco.Hodnota1 = ElkopVymeskanie
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Copies the previous month's deviations of relationships that are active this month into the
    ''' current period, then reports the count.
    ''' </summary>
    Private Sub BarButtonItemImportMinObdobie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportMinObdobie.ItemClick
        Dim UowPrevous As UnitOfWorkEcoSun = Nothing
        Dim lMesiac As Integer
        Dim lRok As Integer

        Dim lMinuleMesiac As Integer
        Dim lMinuleRok As Integer

        Dim lDataZDen As Date

        ' zistime si aky je stav mesiac rok novy a minuly
        ' default
        lDataZDen = New Date(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger,
                             DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1).AddDays(-1)
        ' The day before the 1st of the current month gives the previous month, e.g. month 1 gives
        ' 12 of the prior year.
        lMinuleMesiac = lDataZDen.Month
        lDataZDen = New Date(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger,
                             DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1).AddDays(-1)
        ' Same computation as above, reused to get the previous month's year.
        lMinuleRok = lDataZDen.Year

        lMesiac = DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        lRok = DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger

        ' zistime datasouce
        Dim XPCollectionTemp As XPCollectionSun = Nothing
        ' Within the same year the current unit of work is reused. Across a year boundary a unit
        ' of work for the previous year's data is opened.
        If lRok = lMinuleRok Then
            UowPrevous = CType(Uow, UnitOfWorkEcoSun)
        Else
            UowPrevous = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, lMinuleRok, eAplikaciaTyp.ecopam, "1")
        End If
        XPCollectionTemp = New XPCollectionSun(UowPrevous, GetType(tPamOdchylky),
            DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), lMinuleMesiac, lMinuleRok))

        Dim odchylkanovy As tPamOdchylky = Nothing

        Dim PracPomDrusvat As tPamPracovnyPomer = Nothing

        Info.Cakaj(True, "Prebieha import odchýlok z minulého mesiaca!")
        Dim PocetImportovanych As Integer = 0
        For Each druhsvaty As tPamOdchylky In XPCollectionTemp
            ' Resolves the source relationship by Oid in the current unit of work, so it depends
            ' on that relationship also existing in the current year's data.
            PracPomDrusvat = DirectCast(Uow.FindObject(GetType(tPamPracovnyPomer), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), druhsvaty.PracPomer.Oid)), tPamPracovnyPomer)
            ' Only relationships active in the current month receive copies.
            If PracPomDrusvat.AktivnyPPMesiac Then
                PocetImportovanych += 1
                ' zavolame funkciu na CopyObject tohto objektu
                odchylkanovy = KopiaOdchylky(druhsvaty, UowPrevous, CType(Uow, UnitOfWorkEcoSun))
                ' upravime 
                odchylkanovy.Mesiac = lMesiac
                odchylkanovy.Rok = lRok
                ' samotny import
                odchylkanovy.GenerovanaProgramom = False
                odchylkanovy.ImportDochadzky = True
                odchylkanovy.ImportWinPAM = False
                odchylkanovy.SposobZadania = enumSposobZadania.Csv_subor
                ' aby poslal zmeny do db
                odchylkanovy.Save()
            End If
        Next
        ' commit changes
        Uow.CommitChanges()
        Info.Cakaj(False, "Pracujem")
        RefreshGrid()
        Info.Oznam("Import odchýlok ukončený.", "Počet záznamov " + PocetImportovanych.ToString)
    End Sub
    ''' <summary>
    ''' Uses CopyXPOHelper to clone a deviation from the source unit of work into the target one;
    ''' the returned object belongs to in_doUow.
    ''' </summary>
    Private Function KopiaOdchylky(ByVal Odchylka As tPamOdchylky, in_zUow As UnitOfWorkEcoSun, in_doUow As UnitOfWorkEcoSun) As tPamOdchylky
        Dim helper As CopyXPOHelper = New CopyXPOHelper(in_zUow, in_doUow)
        Dim cpy_obj As tPamOdchylky = helper.Copy(Of tPamOdchylky)(Odchylka)
        helper = Nothing

        Return cpy_obj
    End Function

    Private Sub BarButtonItemGenerujZUkolov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerujZUkolov.ItemClick
        ' Refuses to generate when the accounting period is locked.
        If DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.ZamokObdobia Then
            Info.Vystraha("Generovanie nie je možné v uzamknutom účtovnom období!")
        Else
            ' Runs the task-based generator as a modal dialog, disposes it, then reloads the grid.
            Dim Gen As New GenerujUkolOdchylky(oAplikaciaWin)

            Gen.ShowDialog()
            Gen.Dispose()
            Gen = Nothing
            RefreshGrid()
        End If
    End Sub

    Private Sub uPanelGridOdchylkyPodlaCisla_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

    End Sub

    ''' <summary>
    ''' Opens the bulk-change dialog and preselects the original deviation item from the first
    ''' selected row, if it has one.
    ''' </summary>
    Private Sub BarButtonItemHromZmenaOdch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromZmenaOdch.ItemClick
        Dim Zmen As New HromadnaZmenaOdchylok(oAplikaciaWin)
        If Me.GridView.SelectedRowsCount > 0 Then
            Dim Odch As tDefiniciaMzdovaPolozka = DirectCast(Me.GridView.GetRow(Me.GridView.GetSelectedRows()(0)), tPamOdchylky).Odchylka
            If Odch IsNot Nothing Then Zmen.BSearchLookUpEditXnoPovodna.EditValue = Odch
            Zmen.Refresh()
        End If
        Zmen.ShowDialog()
    End Sub


    ''' <summary>
    ''' Calc-edit repository items created with each panel; declared WithEvents so their events can
    ''' be handled through Handles clauses.
    ''' </summary>
    Public WithEvents repositoryHodnota1 As New bRepositoryItemCalcEdit
    Public WithEvents repositoryHodnota2 As New bRepositoryItemCalcEdit
    Private lcolumnHodnota1 As DevExpress.XtraGrid.Columns.GridColumn
    Private lcolumnHodnota2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
