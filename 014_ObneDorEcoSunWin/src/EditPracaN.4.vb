' Edit form for a work record (EditObjectPraca) that keeps its start and end dates, duration and
' worked-hours total consistent as the user changes editors, and adds save-time checks. Editor
' change handlers write the new value into the record and then call AktualizujCasy,
' PoratajCasZaDatum and DajSumuHodin to recompute. The shared ZakazEditovatDatumy flag makes the
' date and duration handlers exit, so code can set dates without those handlers reacting. Several
' branches depend on the Basler and Welnedor application flags: with Basler, dates are kept at
' midnight and the end is kept on the start day.
Option Compare Text
Option Strict Off

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Win

Partial Public Class EditPracaN
    Inherits ObneDor.Fw.Win._frmEditDetail




    Private Sub BLookUpEditXnoVykonal_EditValueChanged(sender As Object,
         e As EventArgs) Handles BLookUpEditXnoVykonal.EditValueChanged
        ' An empty performer value changes nothing on the record, but the work-position lookup is
        ' still rebound below.
        If Not MaHodnotu(BLookUpEditXnoVykonal.EditValue) Then

        ElseIf TypeOf BLookUpEditXnoVykonal.EditValue Is tOsoba Then
            EditObjectPraca.Vykonal = BLookUpEditXnoVykonal.EditValue
            PoratajCasZaDatum(True)
            DajSumuHodin()
        End If
        BindPracZaradenie()
    End Sub

    Private Sub BDateEditZaciatok_EditValueChanged(sender As Object,
                                                   e As EventArgs) Handles BDateEditZaciatok.EditValueChanged
        ' Each guard exits without touching the record: dates are locked, the editor is empty, or
        ' it holds something other than a Date.
        If ZakazEditovatDatumy Then Exit Sub
        If MaHodnotu(BDateEditZaciatok.EditValue) = False Then Exit Sub
        If Not TypeOf (BDateEditZaciatok.EditValue) Is Date Then Exit Sub
        EditObjectPraca.DatumZaciatok = BDateEditZaciatok.EditValue

        ' With Basler, the time of day is dropped and TrvanieDT is reset to midnight of the start
        ' day, so the duration starts at zero.
        If AplikaciaData.SpolocneAppData.Basler Then
            EditObjectPraca.DatumZaciatok = EditObjectPraca.DatumZaciatok.Date
            EditObjectPraca.TrvanieDT = New Date(EditObjectPraca.DatumZaciatok.Year, EditObjectPraca.DatumZaciatok.Month, EditObjectPraca.DatumZaciatok.Day, 0, 0, 0)
        End If

        AktualizujCasy()
    End Sub

    Private Sub BDateEditKoniec_EditValueChanged(sender As Object,
         e As EventArgs) Handles BDateEditKoniec.EditValueChanged
        If ZakazEditovatDatumy Then Exit Sub
        If MaHodnotu(BDateEditKoniec.EditValue) = False Then Exit Sub
        If Not TypeOf (BDateEditKoniec.EditValue) Is Date Then Exit Sub

        EditObjectPraca.DatumKoniec = BDateEditKoniec.EditValue

        AktualizujCasy()
    End Sub

    ''' <summary>
    ''' Keeps the end on or after the start within the same year, then recomputes the derived times.
    ''' For example, start on day 40 and end on day 35 of the same year moves the end to the start.
    ''' Any difference in year also moves it, whichever year is later.
    ''' </summary>
    Private Sub AktualizujCasy()
        'Nie je povolene nastavit DatumKoniec mensi ako DatumZaciatok
        If (EditObjectPraca.DatumZaciatok.DayOfYear) > EditObjectPraca.DatumKoniec.DayOfYear Or
            EditObjectPraca.DatumZaciatok.Year <> EditObjectPraca.DatumKoniec.Year Then
            EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok

        End If

        ' With Basler, the end always equals the start, whatever the check above decided.
        If AplikaciaData.SpolocneAppData.Basler Then
            EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok
        End If

        PoratajCasZaDatum(True)
        DajSumuHodin()
        'Počíta OdpracovanyCas
        VypocitajOdpracovanyCas()
    End Sub

    ''' <summary>
    ''' Recalculates the sum only when the editor value already matches the record's TrvanieDT. With
    ''' Basler, only the date parts are compared; otherwise the full value must match.
    ''' </summary>
    Private Sub BTimeEdit1Trvanie_EditValueChanged(sender As Object,
         e As EventArgs) Handles BTimeEdit1Trvanie.EditValueChanged
        If ZakazEditovatDatumy Then Exit Sub
        If BTimeEdit1Trvanie.EditValue Is Nothing Then Exit Sub
        If Not TypeOf (BTimeEdit1Trvanie.EditValue) Is Date Then Exit Sub
        If Not EditObjectPraca Is Nothing Then
            If AplikaciaData.SpolocneAppData.Basler Then
                If EditObjectPraca.TrvanieDT.Date = DirectCast(BTimeEdit1Trvanie.EditValue, Date).Date Then
                    DajSumuHodin()
                End If
            Else
                If EditObjectPraca.TrvanieDT = DirectCast(BTimeEdit1Trvanie.EditValue, Date) Then
                    DajSumuHodin()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A stored layout whose version differs from the control's current LayoutVersion is thrown
    ''' away in favour of the default layout.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim ver As String = CType(sender, bLayoutControl).LayoutVersion

        ' Check if newer version than previous layout is found
        If e.PreviousVersion <> ver Then
            ' Restore original BLayoutControl1.Layout
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    ''' <summary>
    ''' The first change after opening is skipped through prvyKrat. While dates are locked, the
    ''' lookup is put back to the task kept in lUloha. Otherwise, the task's date becomes the start
    ''' and the end is one hour later.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoUloha_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditUloha.EditValueChanged
        If prvyKrat = False Then
            If ZakazEditovatDatumy = False Then
                If MaHodnotu(BSearchLookUpEditUloha.EditValue) Then
                    lUloha = CType(BSearchLookUpEditUloha.EditValueObject, tUloha)
                    datZaciatok = lUloha.Datum
                    ' datZaciatok and datKoniec are fields, so when the lookup is empty or the
                    ' task has no date, values kept from an earlier selection are used below.
                    If datZaciatok <> Nothing Then
                        datKoniec = datZaciatok.AddHours(1)
                    End If
                End If
                If datZaciatok <> Nothing Then
                    ' Any date-editor handler fired while these two values are assigned sees the
                    ' flag and exits, so AktualizujCasy does not run on them.
                    ZakazEditovatDatumy = True
                    EditObjectPraca.DatumZaciatok = datZaciatok
                    EditObjectPraca.DatumKoniec = datKoniec
                    ZakazEditovatDatumy = False
                End If
            Else
                BSearchLookUpEditUloha.EditValueObject = lUloha
            End If
        Else
            prvyKrat = False
        End If
    End Sub

    Private Sub EditPraca_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The work-position lookup value is saved only when zenrilio is set.
        If zenrilio Then BLookUpEditXnoPracZarad.HodnotaUloz()
    End Sub

    Private Sub BCheckEditHistoria_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditHistoria.CheckedChanged
        NastavWhereVyberu()
    End Sub

    Private Sub NastavWhereVyberu()
        ' A Nothing criterion is passed when history is unchecked, so all five lookups get the
        ' same filter in either state.
        Dim crWhere As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If BCheckEditHistoria.Checked = True Then
            crWhere = DevExpress.Data.Filtering.CriteriaOperator.Parse("Prace[DatumZaciatok>=AddYears(DatumZaciatok,-1) and Vykonal.LoginUzivatel.Oid=?].Exists", AplikaciaData.AktualnyUzivatel.Oid)
        End If
        Me.BSearchLookUpEditOrganizacia.UpdateWhere(crWhere)
        Me.BSearchLookUpEditPrevadzka.UpdateWhere(crWhere)
        Me.BSearchLookUpEditPripad.UpdateWhere(crWhere)
        Me.BSearchLookUpEditUloha.UpdateWhere(crWhere)
        Me.BSearchLookUpEditZariadenie.UpdateWhere(crWhere)
    End Sub

    Private Sub BTimeEdit1Trvanie_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTimeEdit1Trvanie.ButtonPressed
        NastavTrvanieNaCalcEdit()
    End Sub

    ''' <summary>
    ''' Only without Basler: the control in LayoutControlItem28 is swapped for a calculator editor
    ''' bound to OdpracovanyCas. The record is then flagged so the worked time counts as entered by
    ''' hand. The new control is kept in newControl and disposed with the form.
    ''' </summary>
    Private Sub NastavTrvanieNaCalcEdit()
        If AplikaciaData.SpolocneAppData.Basler = False Then
            newControl = New bCalcEdit
            'Tak tam budem vypocitavat odpracovany cas
            VypocitajOdpracovanyCas()
            Me.BindXpoTextEdit(newControl, "OdpracovanyCas")
            BLayoutControl1.ReplaceLayoutControl(LayoutControlItem28, newControl)

            ' Nastavenie príznaku, že sa odpracovaný čas zadáva natvrdo
            EditObjectPraca.OdpracovanyCasNatvrdo = True
        End If
    End Sub

    Private Sub EditPracaN_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        newControl?.Dispose()
    End Sub

    Public Overrides Sub NastavOpravneniaOpravaNovy()
        ' When a lock day is set and the user lacks the VykazPracEditovatZamknute right, the base
        ' permission setup is not called. After the lock day, records that started in an earlier
        ' month become view-only. For example, with lock day 5 and today the 10th, a record from
        ' last month or an earlier year opens for viewing only, while one from this month stays
        ' editable.
        Dim glo As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

        If glo.CrmDenZamknutiaVykazuPrac > 0 _
            AndAlso AplikaciaData.AktualnyUzivatel.Pristup("VykazPracEditovatZamknute") = ePristup.Nie Then
            'Ak je vlastne den zamknutie vyplneny
            If Now.Day > glo.CrmDenZamknutiaVykazuPrac Then
                'Tak sprav editovat zamknute len pre aktualny rok a mesiac
                If (EditObjectPraca.DatumZaciatok.Year = Now.Year And EditObjectPraca.DatumZaciatok.Month < Now.Month) _
            Or (EditObjectPraca.DatumZaciatok.Year < Now.Year) Then
                    EditMod = EditMod.Prezeranie
                End If
            End If
        Else
            MyBase.NastavOpravneniaOpravaNovy()
        End If

        If AplikaciaData.SpolocneAppData.Basler Then
            If Not Me.ParentPanel Is Nothing Then
                Me.ParentPanel.RefreshGrid()
            End If
        End If


    End Sub
    Private Sub EditPracaN_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If EditMod = EditMod.Novy Then

            ' For a new record on a Cmms task, the end is the start plus SkutocnyCasUdrzby hours
            ' from the parent task. The duration is stored as that span added to a fixed base day.
            ' For example, start 08:00 plus 2.5 hours gives an end of 10:30 and a TrvanieDT time
            ' of 02:30.
            If EditObjectPraca?.Uloha?.Cmms Then
                EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok.AddHours(CType(ParentObject, tUloha).SkutocnyCasUdrzby)
                BDateEditKoniec.EditValue = EditObjectPraca.DatumKoniec
                EditObjectPraca.TrvanieDT = New Date(2000, 1, 1) + (EditObjectPraca.DatumKoniec - EditObjectPraca.DatumZaciatok)
            End If

        End If

        ' With Basler, a new record not dated today gets all four date and time editors set to
        ' today's midnight. The sum is recomputed so it matches.
        If AplikaciaData.SpolocneAppData.Basler AndAlso EditMod = EditMod.Novy Then
            If CType(BDateEditZaciatok.EditValue, Date).Date <> Now.Date Then

                'Nastavim datum na teraz
                BDateEditZaciatok.EditValue = Now.Date
                BDateEditKoniec.EditValue = Now.Date
                BTimeEditZaciatok.EditValue = Now.Date
                BTimeEditKoniec.EditValue = Now.Date


                'Tak  nastav aj autocalcedit(sumu hodin aby to bolo synchro)
                DajSumuHodin()
            End If
        End If

        ' TrvanieDT is set to midnight of today, so a new Basler record starts with a zero
        ' duration.
        If AplikaciaData.SpolocneAppData.Basler AndAlso EditMod = EditMod.Novy Then

            'Nastav trvanie = teraz
            BTimeEdit1Trvanie.EditValue = Now.Date
            EditObjectPraca.TrvanieDT = Now.Date

            DajSumuHodin()
        End If
    End Sub

    ''' <summary>
    ''' The extra checks run only when the base validation passed. With Welnedor, an overlap is
    ''' reported and the save goes ahead only if Info.Yn returns True. With Basler, more than 24
    ''' hours in a day blocks the save after a warning.
    ''' </summary>
    Protected Overrides Function ValidaciaDat(Optional Tabulky As Type() = Nothing) As Boolean
        Dim validacia As Boolean = MyBase.ValidaciaDat(Tabulky)

        If validacia AndAlso AplikaciaData.SpolocneAppData.Welnedor Then
            If ValidatorJePrekrytieCasu() Then
                'Zobrazi warning hlasku ci ulozit ci opravit
                If Not Info.Yn("Zadaný časový interval je už zapísaný!", "Uložiť záznam?") Then Return False
            End If
        End If

        'V záložke vykonal nesmie byt viac ako 24 hodin
        If validacia AndAlso AplikaciaData.SpolocneAppData.Basler Then
            If Not EditObjectPraca.Vykonal Is Nothing Then
                If ValidaciaOdpracHodinZaDen() Then
                    Info.Vystraha("Počet odpracovaných hodín za deň prekročil 24!")

                    Return False
                End If
            End If
        End If

        Return validacia
    End Function

    ''' <summary>
    ''' Adds up OdpracovanyCas of this performer's other saved records that start on the same day.
    ''' It then adds this record's duration in hours, rounded to four places, and reports whether
    ''' the total exceeds 24. For example, 20 hours on other records plus a 05:30 duration (330
    ''' minutes, 5.5 hours) gives 25.5, so the result is True.
    ''' </summary>
    Private Function ValidaciaOdpracHodinZaDen() As Boolean
        Dim formular As EditPracaN = Me
        Dim oidVykonal As Guid
        Dim datumDen As Date
        Dim result As Boolean = False
        Dim unt As New UnitOfWorkEcoSun(AplikaciaData)
        datumDen = New Date(BDateEditZaciatok.DateTime.Year, BDateEditZaciatok.DateTime.Month, BDateEditZaciatok.DateTime.Day, 0, 0, 0)
        oidVykonal = EditObjectPraca.Vykonal.Oid

        ' Získaj záznamy ako v LINQ
        Dim ListPraca As Generic.List(Of tPraca) = (From pr As tPraca In New DevExpress.Xpo.XPQuery(Of tPraca)(unt)
                                                   Where pr.Oid <> formular.EditObjectPraca.Oid _
                                               AndAlso pr.Vykonal.Oid = oidVykonal AndAlso pr.DatumZaciatok.Date = datumDen.Date
                                               Select pr).ToList

        ' Zisti odpracovaný čas
        Dim odpracovany_cas As Decimal = ListPraca.Sum(Function(x)
                                                           Return x.OdpracovanyCas
                                                       End Function)

        ' *** Trvanie
        Dim von = EditObjectPraca.TrvanieDT.TimeOfDay.TotalMinutes

        If von > 0 Then
            odpracovany_cas += CDec(Math.Round(von / 60, 4, MidpointRounding.AwayFromZero))
        End If

        ' Skontroluj, či je počet hodín väčší ako 24
        If odpracovany_cas > 24 Then
            result = True
        End If

        If AplikaciaData.SpolocneAppData.Basler = True Then
            PoratajCasZaDatum(False)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Checks whether any other record of the current user overlaps the interval built from the
    ''' date editors plus the time editors. The comparisons are strict, so touching intervals do not
    ''' overlap. For example, 08:00–10:00 against an existing 10:00–12:00 fails 10:00 &gt; 10:00, so
    ''' the result is False.
    ''' </summary>
    Private Function ValidatorJePrekrytieCasu() As Boolean
        Dim df As EditPracaN = Me
        Dim datZaciatok As Date
        Dim datKoniec As Date
        Dim unt As New UnitOfWorkEcoSun(AplikaciaData)

        datZaciatok = BDateEditZaciatok.DateTime.Date.Add(BTimeEditZaciatok.Time.TimeOfDay)
        datKoniec = BDateEditKoniec.DateTime.Date.Add(BTimeEditKoniec.Time.TimeOfDay)

        Return (From pr As tPraca In New DevExpress.Xpo.XPQuery(Of tPraca)(unt)
                Where (pr.Oid <> df.EditObjectPraca.Oid _
                AndAlso
                pr.VykonalUzivatel.Oid = df.AplikaciaData.AktualnyUzivatel.Oid _
                AndAlso
                (datZaciatok < pr.DatumKoniec AndAlso datKoniec > pr.DatumZaciatok))).Any
    End Function

    ''' <summary>
    ''' Handles both the performer lookup and the start date editor.
    ''' </summary>
    Private Sub BLookUpEditXnoVykonal_Validated(sender As Object, e As EventArgs) Handles BLookUpEditXnoVykonal.Validated, BDateEditZaciatok.Validated
        DajSumuHodin()
    End Sub

    Private Sub BSearchLookUpEditPripad_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditPripad.EditValueChanged
        'Nastav organizaciu
        If MaHodnotu(BSearchLookUpEditPripad.EditValue) Then
            ' The organisation is taken from the case only when the record has none, so an
            ' organisation the user chose is never overwritten.
            If EditObjectPraca.Organizacia Is Nothing Then
                EditObjectPraca.Organizacia = EditObjectPraca.Pripad?.Organizacia
                BSearchLookUpEditOrganizacia.EditValue = EditObjectPraca.Organizacia?.Oid
            End If
        End If
    End Sub

End Class
