' Edit form for one absence record of an employment relationship, working from the current
' processing period (a year and a month) held in the application data. InitProperties works out
' the period's first and last day, binds the editors and limits the relationship lookup to
' relationships that overlap that period. Load and Shown then set default dates and decide which
' absence kinds and maternity options can be picked; the hourly checkbox and the kind combo change
' those choices as the user edits. Save is guarded by the validate and before-save handlers, and a
' new record the user abandons is deleted and taken out of its collections when the form is
' cancelled or closed.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.XtraGrid.Views.Grid


Namespace SelneRix.Win.Pam
Public Class EditNepritomnost

    ''' <summary>
    ''' First day of the processing period, set in InitProperties and used as the lower bound of the
    ''' relationship filter.
    ''' </summary>
    Private lDatumOD As DateTime = DateTime.MinValue
    ''' <summary>
    ''' Last day of the processing period, set in InitProperties and used as the upper bound of the
    ''' relationship filter.
    ''' </summary>
    Private lDatumDo As DateTime = DateTime.MinValue
    ''' <summary>
    ''' True once a record opened in new mode has been saved; cleared again when the record is
    ''' discarded.
    ''' </summary>
    Private lNovyZaznamUlozeny As Boolean = False
    ''' <summary>
    ''' Guard that makes ZrusNovuNeulozenuNepritomnost run only once, even when both the Cancel
    ''' button and form closing reach it.
    ''' </summary>
    Private lNovyZaznamZruseny As Boolean = False


    Public Sub New()
        ' Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()
        ' Pridajte akukoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor; the designer check keeps InitProperties, which needs application data,
    ''' from running inside the Forms designer.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' Toto volanie je potrebne pre Windows Form Designer.
        MyBase.New(EDP)
        InitializeComponent()
        ' Pridajte akukoľvek inicializáciu po volaní InitializeComponent().
        If Systemove.IsDesignMode Then Exit Sub
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The period month is the month of the processing year, so this is day 1 of that month.
        lDatumOD = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
        ' The first day of the next month, minus one day, gives the period's last day; for month
        ' 12 the year rolls over, so month 12 becomes day 1 of month 1 of the next year, and
        ' taking one day off gives the 31st of month 12.
        lDatumDo = New Date(IIf(AplikaciaData.ROT.Obdobie = 12, CInt(AplikaciaData.ROT.AppRok.Rok) + 1, AplikaciaData.ROT.AppRok.Rok), IIf(AplikaciaData.ROT.Obdobie = 12, 1, AplikaciaData.ROT.Obdobie + 1), 1)
        lDatumDo = lDatumDo.AddDays(-1)

        ' With no edit object there is nothing to bind, so the form is flagged to stop.
        If EditObject Is Nothing Then
            Nepokracuj = True
            Exit Sub
        End If

        Dim lPracPomer As tPamPracovnyPomer = TryCast(Me.ParentObject, tPamPracovnyPomer)

        '2021 07 28 zakazat vkladanie pre fiktivny novy zaznam
        If EditObject.NovyZaznam AndAlso lPracPomer IsNot Nothing AndAlso lPracPomer.Koniec IsNot Nothing AndAlso lPracPomer.Koniec <> Nothing Then
            ' Example: a relationship that ended on the 20th of the month before the period start
            ' is earlier than lDatumOD, so the new record is refused and deleted at once.
            If lPracPomer.Koniec < lDatumOD Then
                Info.Vystraha("Pozor, zapisujete záznam pre pracovný pomer po skončení!")
                Nepokracuj = True
                ZrusNovuNeulozenuNepritomnost()
                Exit Sub
            End If
        End If

        BindXpoTextEdit(BTextEditPopis, NameOf(tPamNepritomnost.Popis))
        BindXpoDateEdit(BDateEditDatumOd, NameOf(tPamNepritomnost.ObdobieOd))
        BindXpoDateEdit(BDateEditDatumDo, NameOf(tPamNepritomnost.ObdobieDo))
        BindXpoDateEdit(BDateEditNarodenieDietata, NameOf(tPamNepritomnost.DatumNarodeniaDietata))
        BindXpoCheckEdit(BCheckEditHodinovaNepritomnost, NameOf(tPamNepritomnost.HodinovaNepritomnost))

        BindXpoTextEdit(BCalcEdit1, NameOf(tPamNepritomnost.PocetHodin))

        BindImageComboBoxEditEnum(BImageComboBoxEditDruhNepritomnosti, GetType(enumDruhNepritomnosti), NameOf(tPamNepritomnost.DruhNepritomnosti), False)

        BindImageComboBoxEditEnum(BImageComboBoxEditNarokMaterske, GetType(enumDlzkaMaterskej), NameOf(tPamNepritomnost.NarokMaterskej), False)

        ' Only relationships that start by the period's last day and either end on or after its
        ' first day or have no end are offered, which means relationships that overlap the period.
        Dim lPP As New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? And ({1}>=? Or Isnull({2}))", "Zaciatok", "Koniec", "Koniec"), lDatumDo, lDatumOD))
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnanec, "CelyNazovPP", lPP, NameOf(tPamNepritomnost.PracPomer) & "!", {"Cislo", "Zamestnanec.CeleMeno"}, 0)
        BSearchLookUpEditXnoZamestnanec.PamEnter = True

        BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True


        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        If EditObject Is Nothing Then Exit Sub

        ' For a new record the save state and both flags are reset, the relationship is taken from
        ' the parent when the form was opened from one, and the kind is left empty so the user has
        ' to choose it.
        If EditObject.NovyZaznam Then
            SaveStatus = eSaveStatus.Saved
            lNovyZaznamUlozeny = False
            lNovyZaznamZruseny = False
            If ParentObject IsNot Nothing Then
                CType(EditObject, tPamNepritomnost).PracPomer = CType(ParentObject, tPamPracovnyPomer)
            End If
            BImageComboBoxEditDruhNepritomnosti.EditValue = Nothing
            CType(EditObject, tPamNepritomnost).DruhZadany = False
        End If

    End Sub

    Private Sub EditNepritomnost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If EditObject.NovyZaznam Then
            ' New records default to the first day of the period; the end date gets the same day
            ' only for full-day absences, because hourly ones copy the start date at validation.
            CType(EditObject, tPamNepritomnost).ObdobieOd = New Date(CType(EditObject, XPObjectObneDor).oAplikaciaData.ROT.AppRok.Rok, CType(EditObject, XPObjectObneDor).oAplikaciaData.ROT.Obdobie, 1)
            If Not CType(EditObject, tPamNepritomnost).HodinovaNepritomnost Then
                CType(EditObject, tPamNepritomnost).ObdobieDo = New Date(CType(EditObject, XPObjectObneDor).oAplikaciaData.ROT.AppRok.Rok, CType(EditObject, XPObjectObneDor).oAplikaciaData.ROT.Obdobie, 1)
            End If
            BCheckEditHodinovaNepritomnost.Enabled = True

        End If
        ' The checkbox handler is called directly so the layout and the list of allowed kinds
        ' match the loaded value, since CheckedChanged fires only when the value changes.
        BCheckEdit1_CheckedChanged(BCheckEditHodinovaNepritomnost, New System.EventArgs)
    End Sub

    Private Sub EditNepritomnost_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus goes to the relationship lookup when no parent supplied the relationship,
        ' otherwise to the hourly checkbox for a new record.
        If ParentObject Is Nothing Then
            BSearchLookUpEditXnoZamestnanec.Focus()
        Else
            If EditObject.NovyZaznam Then
                BCheckEditHodinovaNepritomnost.Focus()
            Else

            End If
        End If

        NastavPolozkuMaterske()

        UpravitNepritomnostiPodlaObdobia()
    End Sub

    ''' <summary>
    ''' Removes from the kind combo any absence kinds that are no longer valid for the current
    ''' period, based on its year-month number.
    ''' </summary>
    Private Sub UpravitNepritomnostiPodlaObdobia()
        '169610
        Dim lObdobie As Integer = AplikaciaWin.AplikaciaData.ROT.ObdobieRokMesiac

        'NR od 01.02.2026 - NEODUHODA SA OCR NA CSSZ v PP
        If lObdobie >= 202602 Then
            BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.OCR_NEODUHODA_SA_OCR_NA_CSSZ)
        End If


    End Sub

    ''' <summary>
    ''' Hourly mode hides the end date, shows the hours field, disables the full-day kinds and
    ''' renames the start label to a single date; full-day mode reverses each of these.
    ''' </summary>
    Private Sub BCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditHodinovaNepritomnost.CheckedChanged
        If DirectCast(sender, bCheckEdit).Checked Then
            LayoutControlItemDatumDO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemPocetHodin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            NastavHodinoveNepritomnosti(True)
            LayoutControlItemDatumOd.Text = "Dátum"
        Else
            LayoutControlItemDatumDO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemPocetHodin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            NastavHodinoveNepritomnosti(False)
            LayoutControlItemDatumOd.Text = "Od"
        End If

    End Sub

    Private Sub BImageComboBoxEditDruhNepritomnosti_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BImageComboBoxEditDruhNepritomnosti.EditValueChanged
        NastavPolozkuMaterske()
    End Sub

    ''' <summary>
    ''' Shows the maternity entitlement and child birth date fields only for the birth and maternity
    ''' kinds, and enables a different set of entitlement options for each; with no kind chosen it
    ''' returns and leaves the layout as it was.
    ''' </summary>
    Private Sub NastavPolozkuMaterske()
        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditDruhNepritomnosti.EditValue) Then Exit Sub
        Dim NeprMaterskaNastavOdstran() As [Enum] = Nothing
        Dim NeprMaterskaNastavZapni() As [Enum] = Nothing
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_278)
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_203)
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_196)
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_210)
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_14)
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_196_)
        NeprMaterskaNastavOdstran.Add(enumDlzkaMaterskej.Materske_258)

        NeprMaterskaNastavZapni.Add(enumDlzkaMaterskej.MaterskeHosp_246)
        NeprMaterskaNastavZapni.Add(enumDlzkaMaterskej.MaterskeNaPrac_158)
        NeprMaterskaNastavZapni.Add(enumDlzkaMaterskej.OCR_8hod)

        ' For the birth kind the three options in the second list are enabled and the seven in the
        ' first are disabled; for both maternity kinds it is the other way round.
        Select Case CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti)
            Case enumDruhNepritomnosti.NARODENIE_DIETATA
                BImageComboBoxEditNarokMaterske.NastavEnabledItem(NeprMaterskaNastavZapni)
                BImageComboBoxEditNarokMaterske.NastavDisabledItem(NeprMaterskaNastavOdstran)
                LCNarokMaterske.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LCDatumNarodeniaDietata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                EmptySIDatumNarodeniaDietata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case enumDruhNepritomnosti.MATERSKA, enumDruhNepritomnosti.MATERSKA_DEFINITIVNE_od_11_2022
                LCNarokMaterske.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LCDatumNarodeniaDietata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                EmptySIDatumNarodeniaDietata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BImageComboBoxEditNarokMaterske.NastavEnabledItem(NeprMaterskaNastavOdstran)
                BImageComboBoxEditNarokMaterske.NastavDisabledItem(NeprMaterskaNastavZapni)
            Case Else
                LCNarokMaterske.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LCDatumNarodeniaDietata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                EmptySIDatumNarodeniaDietata.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
    End Sub

    ''' <summary>
    ''' Runs before save and only for the OCR_CSSZ kind: it adds the days already used, as returned
    ''' by DajMiPredosleOCR90, to the span of this record and only warns, without cancelling the
    ''' save, when the sum passes 90.
    ''' </summary>
    Private Sub OCR90Dni() Handles Me.BeforeEditObjectSave
        If CType(EditObject, tPamNepritomnost).DruhNepritomnosti = enumDruhNepritomnosti.OCR_CSSZ Then
            Dim dni As Decimal = DatoveFunkciePAM.DajMiPredosleOCR90(CType(EditObject.Session, UnitOfWorkSelneRix), CType(EditObject, tPamNepritomnost))
            ' An unset end date falls back to the last day of the processing period; this local
            ' value hides the field of the same name.
            Dim lDatumDo As DateTime = If(CType(EditObject, tPamNepritomnost).ObdobieDo <> Date.MinValue, CType(EditObject, tPamNepritomnost).ObdobieDo, New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1))
            ' DateDiff counts whole days between the dates, leaving out the start day; example:
            ' from the 1st to the 20th gives 19, and with 72 earlier days the total of 91 triggers
            ' the warning.
            If DateDiff(DateInterval.Day, CType(EditObject, tPamNepritomnost).ObdobieOd, lDatumDo) + dni > 90 Then
                Info.Vystraha("Pozor! Prekročenie 90 dni OČR.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the start date gets focus for a birth or maternity kind with a start date and an
    ''' entitlement set, the end date is computed from the entitlement.
    ''' </summary>
    Private Sub BDateEditDatumOd_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDateEditDatumOd.Enter
        If DataSpolFun.MaHodnotu(BImageComboBoxEditDruhNepritomnosti.EditValue) Then
            Dim DnovPrac As Integer = 0
            If (CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti) = enumDruhNepritomnosti.NARODENIE_DIETATA OrElse CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti) = enumDruhNepritomnosti.MATERSKA OrElse CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti) = enumDruhNepritomnosti.MATERSKA_DEFINITIVNE_od_11_2022) AndAlso CType(BDateEditDatumOd.EditValue, Date) <> Date.MinValue Then
                If DataSpolFun.MaHodnotu(BImageComboBoxEditNarokMaterske.EditValue) Then
                    ' The entitlement's integer value times 7 gives days; one is taken off so that
                    ' both ends count, e.g. value 2 gives 14 − 1 = 13 days, from the 1st to the
                    ' 14th.
                    DnovPrac = CType(BImageComboBoxEditNarokMaterske.EditValue, Integer) * 7       '=Nástup na materskú na 8. týždeň
                    If DnovPrac > 0 Then
                        DnovPrac = DnovPrac - 1
                        BDateEditDatumDo.EditValue = CType(BDateEditDatumOd.EditValue, Date).AddDays(DnovPrac)
                    End If
                End If
            End If
        End If
        ' Selects the first two characters of the date text so typing replaces the day part.
        BDateEditDatumOd.Select(0, 2)
    End Sub

    Private Sub BEnumGridLookUpEditNarokMaterskej_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DnovPrac As Integer = 0
        If (CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti) = enumDruhNepritomnosti.NARODENIE_DIETATA OrElse CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti) = enumDruhNepritomnosti.MATERSKA OrElse CType(BImageComboBoxEditDruhNepritomnosti.EditValue, enumDruhNepritomnosti) = enumDruhNepritomnosti.MATERSKA_DEFINITIVNE_od_11_2022) AndAlso CType(BDateEditDatumOd.EditValue, Date) <> Date.MinValue Then
            DnovPrac = CType(BImageComboBoxEditNarokMaterske.EditValue, Integer) * 7       '=Nástup na materskú na 8. týždeň
            If DnovPrac > 0 Then
                DnovPrac = DnovPrac - 1
                BDateEditDatumDo.EditValue = CType(BDateEditDatumOd.EditValue, Date).AddDays(DnovPrac)
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim str As String = CType(sender, bLayoutControl).LayoutVersion
        ' A saved layout whose version differs from the control's current layout version is
        ' dropped and the designed layout is restored.
        If e.PreviousVersion <> str Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    ''' <summary>
    ''' Disables (True) or enables (False) the 15 kinds listed here, which the code treats as
    ''' full-day absences and which are therefore blocked in hourly mode.
    ''' </summary>
    Private Sub NastavHodinoveNepritomnosti(ByVal in_Odstranit As Boolean)
        Dim ZakazatNeprIDs() As [Enum] = Nothing
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.NEMOC)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.DOVOLENKA)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.CELODENNE_SLUZOBNE_CESTY)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.OCR_CSSZ)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.sluzobna_cesta_v_EU)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.NEMOC_2)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.OCR)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.NARODENIE_DIETATA)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.DNI_STAROSTLIVOSTI_O_DIETA)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.OSOBNE_VOLNO)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.kratkodobe_poskytnutie_technickej_pomoci__cl_145_ods_2_zz)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.Odovzdanie_krvi__MS_)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.DARCOVSKE_VOLNO)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.OPATROVATEL_KU_ZAMESTNANCOVI)
        ZakazatNeprIDs.Add(enumDruhNepritomnosti.OCR_SPECIALIZAČNÝ_ODBOR)

        If in_Odstranit Then
            BImageComboBoxEditDruhNepritomnosti.NastavDisabledItem(ZakazatNeprIDs)
        Else
            BImageComboBoxEditDruhNepritomnosti.NastavEnabledItem(ZakazatNeprIDs)
        End If

        ' Enabling the list above also re-enables both sickness kinds, so the rule for the
        ' relationship's type is applied again whenever the relationship has one.
        If CType(EditObject, tPamNepritomnost).PracPomer?.Parametre?.DruhRLFO IsNot Nothing Then
            NastavNepritomnostNemocPreNepravidelny()
        End If
    End Sub

    ''' <summary>
    ''' Nastavenie disabled položky Nemoc pri nepravidelnom pracovnom pomere
    ''' </summary>
    ''' <remarks>
    ''' ak ma ZECN, tak nemoc 1 sa neda vybrat, nemoc 2 aj ked ma rlz tak sa neda. Zecnd2n – nemoc 1 aj nemoc 2 uz sa neda vybrat.
    ''' </remarks>
    Private Sub NastavNepritomnostNemocPreNepravidelny()
        Dim NeprOdstran() As [Enum] = Nothing
        NeprOdstran.Add(enumDruhNepritomnosti.NEMOC)
        NeprOdstran.Add(enumDruhNepritomnosti.NEMOC_2)

        ' The pipes around the code make only whole codes match, e.g. ZECD1N matches but a shorter
        ' code such as ZEC does not; a missing type gives "||", which is not in the list, so both
        ' sickness kinds stay enabled.
        If "|ZECN|ZECD1N|ZECD2N|ZECD3N|".Contains("|" & CType(EditObject, tPamNepritomnost).PracPomer?.Parametre?.DruhRLFO?.TypZamestnancaSP & "|") Then
            BImageComboBoxEditDruhNepritomnosti.NastavDisabledItem(NeprOdstran)
        Else
            BImageComboBoxEditDruhNepritomnosti.NastavEnabledItem(NeprOdstran)
        End If

        ' For periods whose year-month number is below 202211 both maternity kinds are taken out
        ' of the combo.
        If CType(CType(EditObject, tPamNepritomnost).Session, UnitOfWorkSelneRix).AplikaciaDataSelneRix.ROT.ObdobieRokMesiac < 202211 Then
            'NR od 01.11.2022
            BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.MATERSKA)
            BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.MATERSKA_DEFINITIVNE_od_11_2022)
        End If

    End Sub

    ''' <summary>
    ''' Before validation the record is told whether a kind was chosen, and an hourly absence is
    ''' made a single-day one by copying the start date into the end date.
    ''' </summary>
    Private Sub EditNepritomnost_BeforeValidate() Handles Me.BeforeValidate
        Dim lNepr As tPamNepritomnost = TryCast(EditObject, tPamNepritomnost)
        If lNepr IsNot Nothing Then
            lNepr.DruhZadany = DataSpolFun.MaHodnotu(BImageComboBoxEditDruhNepritomnosti.EditValue)
            If lNepr.HodinovaNepritomnost Then lNepr.ObdobieDo = lNepr.ObdobieOd
        End If
    End Sub

    ''' <summary>
    ''' Saving is cancelled and focus moved to the lookup when no employment relationship is set;
    ''' otherwise the base class decides.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved
        Dim lNepr As tPamNepritomnost = TryCast(EditObject, tPamNepritomnost)
        If lNepr IsNot Nothing AndAlso lNepr.PracPomer Is Nothing Then
            Info.Vystraha("Pozor! Nezadaný pracovný pomer")
            BSearchLookUpEditXnoZamestnanec.Focus()
            Return OdpovedPredSaved.Zrus
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function

    ''' <summary>
    ''' Marks a record created in new mode as saved so that cancelling later does not delete it.
    ''' </summary>
    Private Sub EditNepritomnost_AfterSave() Handles Me.AfterSave
        If EditMod = ObneDor.Fw.Win.EditMod.emNovy Then
            lNovyZaznamUlozeny = True
        End If
    End Sub

    ''' <summary>
    ''' Cancel on a new record that should be discarded deletes it and closes the form with no
    ''' changes, instead of the button's normal action.
    ''' </summary>
    Private Sub UcStyriEditTlacitka1_PredVykonanimClickTlacitka(coStlacil As ucStyriEditTlacitka.eTlacitko, ByRef VykonajTlacitko As Boolean) Handles UcStyriEditTlacitka1.PredVykonanimClickTlacitka
        If coStlacil = ucStyriEditTlacitka.eTlacitko.Zrus AndAlso JeNovyZaznamNaOdstraneniePriZruseni() Then
            ZrusNovuNeulozenuNepritomnost()
            SkonciBezZmien = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A new-mode record is to be discarded while it has not been saved, or when it still has no
    ''' employment relationship even after a save.
    ''' </summary>
    Private Function JeNovyZaznamNaOdstraneniePriZruseni() As Boolean
        Dim lNepr As tPamNepritomnost = TryCast(EditObject, tPamNepritomnost)

        Return lNepr IsNot Nothing AndAlso EditMod = ObneDor.Fw.Win.EditMod.emNovy AndAlso
            (Not lNovyZaznamUlozeny OrElse lNepr.PracPomer Is Nothing)
    End Function

    ''' <summary>
    ''' Closing the form by any route discards an abandoned new record the same way the Cancel
    ''' button does; the flag in ZrusNovuNeulozenuNepritomnost stops a second run.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        If JeNovyZaznamNaOdstraneniePriZruseni() Then
            ZrusNovuNeulozenuNepritomnost()
        End If
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>
    ''' Deletes the new record, marks the form as having nothing to save and detaches the record
    ''' from the relationship's absence list, the edit collection and the parent collection.
    ''' </summary>
    Private Sub ZrusNovuNeulozenuNepritomnost()
        If lNovyZaznamZruseny Then Exit Sub
        Dim lNepr As tPamNepritomnost = TryCast(EditObject, tPamNepritomnost)
        If lNepr Is Nothing Then Exit Sub
        ' The relationship is read before Delete, falling back to the parent object when the
        ' record has none, so the record can still be removed from that relationship's list.
        Dim lPP As tPamPracovnyPomer = lNepr.PracPomer
        If lPP Is Nothing Then
            lPP = TryCast(ParentObject, tPamPracovnyPomer)
        End If

        If Not lNepr.IsDeleted Then
            lNepr.Delete()
        End If
        lNovyZaznamZruseny = True
        lNovyZaznamUlozeny = False
        SaveStatus = eSaveStatus.Saved
        EditObjektCommited = False

        If lPP IsNot Nothing Then
            ' Each removal has its own Try and ignores errors, so a failure in one collection does
            ' not stop removal from the others.
            Try
                lPP.Nepritomnost.Remove(lNepr)
            Catch ex As Exception
            End Try
        End If
        If EditCollection IsNot Nothing Then
            Try
                EditCollection.Remove(lNepr)
            Catch ex As Exception
            End Try
        End If
        If ParentCollection IsNot Nothing Then
            Try
                ParentCollection.Remove(lNepr)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After the user picks another relationship, the sickness kinds and maternity kinds are set
    ''' again for that relationship's type and the current period.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoZamestnanec_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoZamestnanec.Validated
        NastavNepritomnostNemocPreNepravidelny()
    End Sub
End Class
End Namespace
