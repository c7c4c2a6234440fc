' Event handlers of the work-record edit form that keep EditObjectPraca in step with its editors.
' Date and time editors copy values into the record, keep start and end on the same calendar day,
' and then recompute times and hour sums. History lookups for organization, establishment, case
' and task are filled lazily on first focus and are cleared from their buttons. Before saving, a
' linked task can be marked finished, and a separate rating form can be opened. Option Compare
' Text makes string comparisons here, such as the layout version check, case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPraca
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' A history row picked here only supplies its device to the record and sets MenilZariadenie.
    ''' The lookup is then emptied so it works as a picker, and the re-raised event stops at the
    ''' TypeOf check because Nothing is not a tPracaHistoria.
    ''' </summary>
    Private Sub BGridLookUpEditXnoPouzZar_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoPouzZariad.EditValueChanged
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPouzZariad.EditValue) Then
            If TypeOf BGridLookUpEditXnoPouzZariad.EditValue Is tPracaHistoria Then
                Dim zar As tZariadenie = CType(BGridLookUpEditXnoPouzZariad.EditValue, tPracaHistoria).Zariadenie
                If zar IsNot Nothing Then
                    EditObjectPraca.Zariadenie = zar
                    EditObjectPraca.MenilZariadenie = True
                    BGridLookUpEditXnoPouzZariad.EditValue = Nothing
                End If

            End If


        End If

    End Sub

    Private Sub BSimpleButton2_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonNowZac.Click
        EditObjectPraca.DatumZaciatok = Now
        ' If the end lies on another calendar day, it is moved to now as well. For example, an end
        ' on day 40 and a new start on day 41 gives start = end = now.
        If EditObjectPraca.DatumZaciatok.DayOfYear <> EditObjectPraca.DatumKoniec.DayOfYear Or EditObjectPraca.DatumZaciatok.Year <> EditObjectPraca.DatumKoniec.Year Then
            EditObjectPraca.DatumKoniec = Now
        End If
    End Sub
    Private Sub BSimpleButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonNowKon.Click
        EditObjectPraca.DatumKoniec = Now
        ' The start is pulled forward only when it is later than the new end, so the interval
        ' never becomes negative.
        If EditObjectPraca.DatumKoniec < EditObjectPraca.DatumZaciatok Then
            Me.EditObjectPraca.DatumZaciatok = Now
        End If
    End Sub


    Private Sub BGridLookUpEditXnoPouzOrg_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoPouzOrg.GotFocus
        ' DataSource is Nothing only until the first focus, so the server query is built once per
        ' form instance.
        If BGridLookUpEditXnoPouzOrg.Properties.DataSource Is Nothing Then
            ' The query lists only the current user's history rows that reference an organization.
            Dim pom As New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel.Oid = ? and not isnull(Organizacia)", AktualnyUzivatelFromUnit.Oid), False)
            BindXpoGridLookup(Me.BGridLookUpEditXnoPouzOrg, "Organizacia.Nazov", pom, Nothing, {"Organizacia.Nazov", "Datum", "PocetZ", "Organizacia.PostovaAdresa"}, 0)
            ' Any data binding is dropped so that choosing a row does not write into the edited
            ' record.
            BGridLookUpEditXnoPouzOrg.DataBindings.Clear()
        End If
    End Sub

    Private Sub BGridLookUpEditXnoPouzPrev_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoPouzPrev.GotFocus
        If BGridLookUpEditXnoPouzPrev.Properties.DataSource Is Nothing Then
            ' This follows the organization lookup but filters on and displays the establishment.
            Dim pom As New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel.Oid = ? and not isnull(Prevadzka)", AktualnyUzivatelFromUnit.Oid), False)
            BindXpoGridLookup(Me.BGridLookUpEditXnoPouzPrev, "Prevadzka.Nazov", pom, Nothing, {"Prevadzka.Nazov", "Datum", "PocetZ", "Prevadzka.PostovaAdresa"}, 0)
            BGridLookUpEditXnoPouzPrev.DataBindings.Clear()
        End If
    End Sub

    Private Sub BGridLookUpEditXnoPouzPrip_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoPouzPrip.GotFocus
        If BGridLookUpEditXnoPouzPrip.Properties.DataSource Is Nothing Then
            ' The case's LogString is shown in the editor, while the dropdown columns show Popis
            ' and the dates.
            Dim pom As New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel.Oid = ? and not isnull(Pripad)", AktualnyUzivatelFromUnit.Oid), False)
            BindXpoGridLookup(Me.BGridLookUpEditXnoPouzPrip, "Pripad.LogString", pom, Nothing, {"Pripad.Popis", "Datum", "PocetZ", "Pripad.Datum"}, 0)
            BGridLookUpEditXnoPouzPrip.DataBindings.Clear()
        End If
    End Sub

    Private Sub BGridLookUpEditXnoPouzUloh_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoPouzUloh.GotFocus
        If BGridLookUpEditXnoPouzUloh.Properties.DataSource Is Nothing Then
            ' The task's PopisUlohy is displayed, while the dropdown lists Zadanie and the dates.
            Dim pom As New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel.Oid = ? and not isnull(Uloha)", AktualnyUzivatelFromUnit.Oid), False)
            BindXpoGridLookup(Me.BGridLookUpEditXnoPouzUloh, "Uloha.PopisUlohy", pom, Nothing, {"Uloha.Zadanie", "Datum", "PocetZ", "Uloha.Datum"}, 0)

            BGridLookUpEditXnoPouzUloh.DataBindings.Clear()
        End If
    End Sub
    Private Sub BLookUpEditXnoVykonal_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditXnoVykonal.EditValueChanged
        ' Per-date time and the hour sum are recomputed only for a real tOsoba.
        ' UrobKolekciuZaradenia runs in every case, including when the value is cleared.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoVykonal.EditValue) Then
            If TypeOf BLookUpEditXnoVykonal.EditValue Is tOsoba Then
                EditObjectPraca.Vykonal = CType(BLookUpEditXnoVykonal.EditValue, tOsoba)
                PoratajCasZaDatum()
                DajSumuHodin()

            End If
        End If

        UrobKolekciuZaradenia()

    End Sub
    Private Sub BGridLookUpEditXnoPouzOrg_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BGridLookUpEditXnoPouzOrg.ButtonClick
        ' Pressing any editor button clears the selection. The ButtonPressedEventArgs is not
        ' checked, so this applies whatever button was pressed.
        BGridLookUpEditXnoPouzOrg.EditValue = Nothing

    End Sub
    Private Sub BGridLookUpEditXnoPouzPrev_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BGridLookUpEditXnoPouzPrev.ButtonClick
        BGridLookUpEditXnoPouzPrev.EditValue = Nothing

    End Sub
    Private Sub BGridLookUpEditXnoPouzPrip_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BGridLookUpEditXnoPouzPrip.ButtonClick
        BGridLookUpEditXnoPouzPrip.EditValue = Nothing

    End Sub
    Private Sub BGridLookUpEditXnoPouzUloh_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BGridLookUpEditXnoPouzUloh.ButtonClick
        BGridLookUpEditXnoPouzUloh.EditValue = Nothing

    End Sub

    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.EditValueChanged
        PrepniSwisch()
    End Sub

    Private Sub BDateEditZaciatok_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditZaciatok.EditValueChanged
        ' While ZakazEditovatDatumy is True, editor changes are not copied into the record and
        ' nothing is recomputed.
        If Not ZakazEditovatDatumy Then
            If DataSpolFun.MaHodnotu(BDateEditZaciatok.EditValue) Then
                If TypeOf BDateEditZaciatok.EditValue Is Date Then
                    EditObjectPraca.DatumZaciatok = CType(BDateEditZaciatok.EditValue, Date)
                    ' The comparison works on day-of-year and year only. A start on day 100 with
                    ' an end on day 98 of the same year moves the end to the start. A later start
                    ' time on the same day is left unchanged.
                    If EditObjectPraca.DatumZaciatok.DayOfYear > EditObjectPraca.DatumKoniec.DayOfYear Or EditObjectPraca.DatumZaciatok.Year <> EditObjectPraca.DatumKoniec.Year Then
                        EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok
                    End If
                    ' Per-date time is computed first, then the hour sum, then the worked time.
                    PoratajCasZaDatum()
                    DajSumuHodin()
                    VypocitajOdpracovanyCas()
                End If
            End If
        End If
    End Sub

    Private Sub BDateEditKoniec_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditKoniec.EditValueChanged
        If Not ZakazEditovatDatumy Then
            ' This tests only for Nothing, unlike the start editor, which uses MaHodnotu.
            If BDateEditKoniec.EditValue IsNot Nothing Then
                If TypeOf BDateEditKoniec.EditValue Is Date Then
                    EditObjectPraca.DatumKoniec = CType(BDateEditKoniec.EditValue, Date)
                    ' This mirrors the start handler: an end on an earlier day, or in another
                    ' year, pulls the start back to the end.
                    If EditObjectPraca.DatumZaciatok.DayOfYear > EditObjectPraca.DatumKoniec.DayOfYear Or EditObjectPraca.DatumZaciatok.Year <> EditObjectPraca.DatumKoniec.Year Then
                        EditObjectPraca.DatumZaciatok = EditObjectPraca.DatumKoniec
                    End If


                    PoratajCasZaDatum()
                    DajSumuHodin()
                    VypocitajOdpracovanyCas()
                End If
            End If
        End If
    End Sub

    Private Sub BTimeEdit1Trvanie_EditValueChanged(sender As Object, e As EventArgs) Handles BTimeEdit1Trvanie.EditValueChanged
        If Not ZakazEditovatDatumy Then
            If BTimeEdit1Trvanie.EditValue IsNot Nothing Then
                If TypeOf BTimeEdit1Trvanie.EditValue Is Date Then
                    If EditObjectPraca IsNot Nothing Then
                        ' The sum is recomputed only when the record's TrvanieDT already equals
                        ' the editor value, that is, once the new duration has reached the record.
                        If EditObjectPraca.TrvanieDT = CType(BTimeEdit1Trvanie.EditValue, Date) Then
                            DajSumuHodin()
                        End If
                    End If

                End If
            End If
        End If
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim verzia As String = CType(sender, bLayoutControl).LayoutVersion
        ' A saved layout whose version differs from the control's LayoutVersion is replaced by the
        ' default layout.
        If e.PreviousVersion <> verzia Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    Private Sub BSearchLookUpEditXnoUloha_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSearchLookUpEditXnoUloha.EditValueChanged

        Dim uh, up, uaa, uab, uac As Boolean
    End Sub

    Private Sub EditPraca_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' The PracZarad choice is stored only when zenrilio is True.
        If zenrilio Then
            BLookUpEditXnoPracZarad.HodnotaUloz()

        End If

    End Sub

    Private Sub BCheckEditLenMoje_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditLenMoje.CheckedChanged
        ' Toggling the "only mine" check rebuilds the lookups through
        ' NastavLookupyPodlaOrganizacie.
        NastavLookupyPodlaOrganizacie()

    End Sub

    Private Sub EditPraca_BeforeEditObjectSave() Handles MyBase.BeforeEditObjectSave
        ' Only a linked task that is not yet finished is closed. Its activity becomes the planned
        ' activity, and its description and date are taken from this work record.
        If BCheckEditUkoncitUlohu.Checked Then
            If EditObjectPraca.Uloha IsNot Nothing Then
                If EditObjectPraca.Uloha.Dokoncene = False Then

                    EditObjectPraca.Uloha.Dokoncene = True
                    EditObjectPraca.Uloha.Aktivita = EditObjectPraca.Uloha.PlanAktivita
                    EditObjectPraca.Uloha.PopisAktivity = EditObjectPraca.PopisPrace
                    EditObjectPraca.Uloha.Datum = EditObjectPraca.DatumKoniec
                    ' The two-argument If uses the performer's login user, or the current user of
                    ' the unit of work when that is Nothing. EditObjectPraca.Vykonal itself must
                    ' be set here.
                    EditObjectPraca.Uloha.Vykonal = If(EditObjectPraca.Vykonal.LoginUzivatel, AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork))
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButtonHodnotenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHodnotenie.Click
        Dim par As EditDetailParametre = New EditDetailParametre()
        par.EditObjectType = GetType(tHodnotenie)
        par.Commit = True
        par.AplikaciaWin = Me.AplikaciaWin
        ' The rating form gets its own unit of work with Commit set, so it saves separately from
        ' this form's unsaved edits.
        par.Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        par.PanelGrid = Nothing
        par.PomocnyObjekt = Nothing
        Dim form As EditHodnotenie = New EditHodnotenie(par)
        ' The organization is fetched into the rating form's unit of work, because XPO objects
        ' belong to the session that loaded them.
        form.EditObjectHodnotenie.Organizacia = form.EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(EditObjectPraca.Organizacia)
        form.EditObjectHodnotenie.Popis = EditObjectPraca.PopisPrace
        form.ShowDialogSun(Me)

    End Sub

    Private Sub btnCasSkonceniaAkoTeraz_Click(sender As Object, e As EventArgs) Handles btnCasSkonceniaAkoTeraz.Click
        ' The end is set to now through the same handler as the button, and only then is the
        ' four-button control's "next" action triggered.
        BSimpleButtonNowKon.PerformClick()
        UcStyriEditTlacitka1.cmdDalsi.PerformClick()
    End Sub
End Class
