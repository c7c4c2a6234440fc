' Supports a form that edits one work record (EditObjectPraca) inside the form's unit of work: it
' pre-fills fields from a parent object, filters lookups and keeps the worked time, duration and
' summed-hours editors consistent. The Load handler drives the sequence. For new records it first
' checks the parent inspection, then copies parent fields, optionally narrows the performer
' lookup, fills travel minutes, recalculates times and finally calls DajSumuHodin. Many branches
' depend on the Basler flag, which changes how dates and hours are stored. The Timer1 ticks and
' the start/end buttons write straight to EditObjectPraca.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPracaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Shows the running total of hours (lsumaHodin) plus this record's duration in
    ''' BTimeEditPocSum. It does nothing while TrvanieDT is still the default date.
    ''' </summary>
    Private Sub DajSumuHodin()
        If EditObjectPraca.TrvanieDT <> New Date Then
            ' Outside Basler, the ticks are simply added: a 2:00 total plus a duration of 01:30 on
            ' the base date gives 03:30. In Basler, the total is shown only when the start date
            ' equals the duration's date, and the hour and minute of the duration editor are
            ' added.
            If lsumaHodin.Ticks > 0 And lsumaHodin <> TimeSpan.MinValue Then

                If AplikaciaData.SpolocneAppData.Basler Then
                    If MaHodnotu(BDateEditZaciatok.EditValue) AndAlso CDate(BDateEditZaciatok.EditValue).Date = EditObjectPraca.TrvanieDT.Date Then
                        BTimeEditPocSum.EditValue = New Date(lsumaHodin.Ticks)
                        BTimeEditPocSum.EditValue = CDate(BTimeEditPocSum.EditValue).AddHours(CDate(BTimeEdit1Trvanie.EditValue).Hour).AddMinutes(CDate(BTimeEdit1Trvanie.EditValue).Minute)
                    End If
                Else
                    BTimeEditPocSum.EditValue = New Date(lsumaHodin.Ticks + EditObjectPraca.TrvanieDT.Ticks)
                End If
                BTimeEditPocSum.Refresh()
            Else

                If AplikaciaData.SpolocneAppData.Basler AndAlso MaHodnotu(BDateEditZaciatok.EditValue) Then
                    BTimeEditPocSum.EditValue = CDate(BDateEditZaciatok.EditValue).Date
                    BTimeEditPocSum.Refresh()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When worked time is entered by hand, the code only clamps negative values to zero.
    ''' Otherwise, outside Basler, it takes the minutes between start and end and converts them to
    ''' hours to 4 decimals: 08:00 to 09:45 gives 105 minutes, which becomes 1.75. A zero or
    ''' negative difference stores 0. In Basler the stored value is left unchanged.
    ''' </summary>
    Private Sub VypocitajOdpracovanyCas()
        If EditObjectPraca.OdpracovanyCasNatvrdo Then
            If EditObjectPraca.OdpracovanyCas < 0 Then
                EditObjectPraca.OdpracovanyCas = 0
            End If
        Else
            If AplikaciaData.SpolocneAppData.Basler Then
            Else
                EditObjectPraca.OdpracovanyCas = DateDiff(DateInterval.Minute, EditObjectPraca.DatumZaciatok, EditObjectPraca.DatumKoniec)
            End If

            If AplikaciaData.SpolocneAppData.Basler = False Then
                If EditObjectPraca.OdpracovanyCas > 0 Then
                    If AplikaciaData.SpolocneAppData.Basler AndAlso EditMod <> 0 Then
                    Else
                        EditObjectPraca.OdpracovanyCas = Math.Round(EditObjectPraca.OdpracovanyCas / 60, 4, System.MidpointRounding.AwayFromZero)
                    End If
                Else
                    EditObjectPraca.OdpracovanyCas = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills empty date editors. The end date takes the date of one hour from now, so at 23:30 it
    ''' becomes tomorrow's date.
    ''' </summary>
    Public Sub LoadInitControls()
        If CDate(BDateEditZaciatok.EditValue) = New Date Then BDateEditZaciatok.EditValue = Now.Date
        If CDate(BDateEditKoniec.EditValue) = New Date Then
            BDateEditKoniec.EditValue = Now.AddHours(1).Date
        End If
    End Sub

    ''' <summary>
    ''' When the organisation changes, the premises, case and task lookups are filtered to it.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BSearchLookUpEditPrevadzka, Me.BSearchLookUpEditOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BSearchLookUpEditPripad, Me.BSearchLookUpEditOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BSearchLookUpEditUloha, Me.BSearchLookUpEditOrganizacia)
    End Sub

    ''' <summary>
    ''' Copies organisation, premises, device, case, task, performer, work type, dates and
    ''' description from ParentObject into the record and its editors, and locks each editor it
    ''' fills. Exact type checks are used, except for tZariadenie, where TypeOf also accepts derived
    ''' types.
    ''' </summary>
    Private Sub FieldsFromParentObject()
        Dim s As String
        Dim z1 As tZariadenie = Nothing
        Dim pre As tPrehliadka = Nothing
        Dim por As tPorucha = Nothing

        Dim datzac As Date

        If ParentObject IsNot Nothing AndAlso
           (ParentObject.GetType = GetType(tOrganizacia) Or
           ParentObject.GetType = GetType(tPripad) Or
           TypeOf ParentObject Is tZariadenie Or
           ParentObject.GetType = GetType(tUloha) Or
           ParentObject.GetType = GetType(tPrehliadka) Or
           ParentObject.GetType = GetType(tPorucha)
           ) Then
            If ParentObject.GetType = GetType(tOrganizacia) Then
                EditObjectPraca.Organizacia = ParentObject
                BSearchLookUpEditOrganizacia.EditValue = EditObjectPraca.Organizacia?.Oid
                BSearchLookUpEditOrganizacia.Enabled = False
            Else
                ' Other parent types are read by member name, so a parent without a value leaves
                ' that editor editable.
                If ParentObject.GetMemberValue("Organizacia") IsNot Nothing Then
                    EditObjectPraca.Organizacia = CType(ParentObject.GetMemberValue("Organizacia"), tOrganizacia)
                    BSearchLookUpEditOrganizacia.EditValue = EditObjectPraca.Organizacia?.Oid
                    BSearchLookUpEditOrganizacia.Enabled = False
                End If
                If ParentObject.GetMemberValue("Prevadzka") IsNot Nothing Then
                    EditObjectPraca.Prevadzka = CType(ParentObject.GetMemberValue("Prevadzka"), tPrevadzka)
                    BSearchLookUpEditPrevadzka.EditValue = EditObjectPraca.Prevadzka?.Oid
                    BSearchLookUpEditPrevadzka.Enabled = False
                End If
                If TypeOf ParentObject Is tZariadenie Then
                    EditObjectPraca.Zariadenie = ParentObject
                    BSearchLookUpEditZariadenie.EditValue = EditObjectPraca.Zariadenie?.Oid
                    BSearchLookUpEditZariadenie.Enabled = False
                Else
                    If ParentObject.GetMemberValue("Pripad") IsNot Nothing Then
                        EditObjectPraca.Pripad = CType(ParentObject.GetMemberValue("Pripad"), tPripad)
                        BSearchLookUpEditPripad.EditValue = EditObjectPraca.Pripad?.Oid
                        BSearchLookUpEditPripad.Enabled = False
                    End If
                End If
            End If

            If ParentObject.GetType = GetType(tUloha) Or
               ParentObject.GetType = GetType(tPrehliadka) Or
               ParentObject.GetType = GetType(tPorucha) Then
                ' This is switched off before the start date may later be taken from the parent's
                ' Datum.
                Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
                EditObjectPraca.Uloha = ParentObject
                BSearchLookUpEditUloha.EditValue = EditObjectPraca.Uloha?.Oid
                BSearchLookUpEditUloha.Enabled = False
                If CType(ParentObject, tUloha).Aktivita IsNot Nothing Then EditObjectPraca.DruhPrace = NajdiDruhPracePodlaCinnosti(CType(ParentObject, tUloha).Aktivita.Nazov) : BLookUpEditXnoDP.EditValue = EditObjectPraca.DruhPrace?.Oid

                If CType(ParentObject, tUloha).Datum <> Nothing Then
                    datzac = CType(ParentObject, tUloha).Datum

                End If

                ' The performer is resolved through AktualnaOsobaFromUnit from the parent's user,
                ' within EditUnitOfWork.
                If ParentObject.GetMemberValue("Vykonal") IsNot Nothing Then
                    EditObjectPraca.Vykonal = AplikaciaDataEcosun.AktualnaOsobaFromUnit(CType(ParentObject.GetMemberValue("Vykonal"), tUzivatel), EditUnitOfWork, Nothing)
                    BLookUpEditXnoVykonal.EditValue = EditObjectPraca.Vykonal?.Oid
                End If

                'Viem nastavit len ak nemam default nastaveny zariadenie
                If BSearchLookUpEditZariadenie.EditValueObject Is Nothing Then
                    BSearchLookUpEditZariadenie.EditValueObject = CType(ParentObject, tUloha).Zariadenie
                    If CType(ParentObject, tUloha).Zariadenie IsNot Nothing Then
                        BSearchLookUpEditZariadenie.Enabled = False
                        z1 = CType(ParentObject, tUloha).Zariadenie
                    End If
                End If

            ElseIf ParentObject.GetType = GetType(tPripad) Then

                ' For a case parent, the performer comes from its Zodpovedny user, and the case's
                ' device is used only if no device is set yet.
                If ParentObject.GetMemberValue("Zodpovedny") IsNot Nothing Then
                    EditObjectPraca.Vykonal = AplikaciaDataEcosun.AktualnaOsobaFromUnit(CType(ParentObject.GetMemberValue("Zodpovedny"), tUzivatel), EditUnitOfWork, Nothing)
                    BLookUpEditXnoVykonal.EditValue = EditObjectPraca.Vykonal?.Oid
                End If

                BSearchLookUpEditPripad.Enabled = False
                BSearchLookUpEditPripad.EditValueObject = CType(ParentObject, tPripad)
                If BSearchLookUpEditZariadenie.EditValueObject Is Nothing Then
                    BSearchLookUpEditZariadenie.EditValueObject = CType(ParentObject, tPripad).Zariadenie
                End If
            End If
            If ParentObject.GetType = GetType(tUloha) Then
                EditObjectPraca.PopisPrace = CType(ParentObject, tUloha).PopisAktivity

                BMemoEditPopisPrace.EditValue = EditObjectPraca.PopisPrace
            End If
            ' Inspection and fault parents supply the device in z1 and get a work type found or
            ' created under a fixed name.
            If ParentObject.GetType() = GetType(tPrehliadka) Then
                pre = CType(ParentObject, tPrehliadka)
                z1 = pre.Zariadenie
                EditObjectPraca.DruhPrace = NajdiDruhPracePodlaCinnosti("Prehliadka")
                Me.BLookUpEditXnoDP.EditValue = EditObjectPraca.DruhPrace?.Oid
            End If
            If ParentObject.GetType() = GetType(tPorucha) Then
                por = CType(ParentObject, tPorucha)
                z1 = por.Zariadenie
                EditObjectPraca.DruhPrace = NajdiDruhPracePodlaCinnosti("Porucha")
                Me.BLookUpEditXnoDP.EditValue = EditObjectPraca.DruhPrace?.Oid
            End If

            ' Without a device in z1, the start date and description below are not set.
            If z1 Is Nothing Then Exit Sub

            ' The end is filled only if it is empty: a start of 10:00 gives an end of 11:00.
            If datzac <> Nothing Then
                EditObjectPraca.DatumZaciatok = datzac
                Me.BDateEditZaciatok.EditValue = EditObjectPraca.DatumZaciatok
                If EditObjectPraca.DatumKoniec = Nothing Then
                    EditObjectPraca.DatumKoniec = datzac.AddHours(1)
                    Me.BDateEditKoniec.EditValue = EditObjectPraca.DatumKoniec
                End If
            End If

            If pre IsNot Nothing AndAlso pre.DruhPrehliadky IsNot Nothing Then

                ' This builds, for example, "Prehliadka: <inspection type> na zariadení:
                ' <device>". The device part is left out when the device has no name.
                s = "Prehliadka: " & pre.DruhPrehliadky.Nazov
                If z1.Nazov IsNot Nothing Then s &= " na zariadení: " & z1.Nazov

                EditObjectPraca.PopisPrace = s
                Me.BMemoEditPopisPrace.EditValue = EditObjectPraca.PopisPrace
            End If

            If por IsNot Nothing AndAlso por.Popis IsNot Nothing Then
                EditObjectPraca.PopisPrace = por.Popis
                Me.BMemoEditPopisPrace.EditValue = EditObjectPraca.PopisPrace
            End If

        End If
    End Sub

    ''' <summary>
    ''' Looks up a work type by exact Nazov in the edit unit of work. If none exists, it creates one
    ''' with that name as both name and description and commits it immediately, so the new work type
    ''' is saved even if the form is cancelled. A null or empty name returns Nothing.
    ''' </summary>
    Private Function NajdiDruhPracePodlaCinnosti(ByVal Cinnost As String) As tDruhPrace
        Dim DruhPrace As tDruhPrace
        Dim UnitOfWork As UnitOfWorkEcoSun = CType(EditUnitOfWork, UnitOfWorkEcoSun)
        If String.IsNullOrEmpty(Cinnost) Then
            DruhPrace = Nothing
        Else
            DruhPrace = UnitOfWork.FindObject(Of tDruhPrace)(CriteriaOperator.Parse("Nazov=?", Cinnost))

            If DruhPrace Is Nothing Then
                DruhPrace = New tDruhPrace(UnitOfWork)
                DruhPrace.Nazov = Cinnost
                DruhPrace.Popis = Cinnost
                DruhPrace.SaveAndCommit()
            End If
        End If

        Return DruhPrace
    End Function

    ''' <summary>
    ''' Returns False only for an inspection parent that is not finished; any other parent, or none,
    ''' passes.
    ''' </summary>
    Private Function ValidaciaParentPrehliadka() As Boolean
        Dim OK As Boolean = True
        Dim Prehliadka As tPrehliadka
        'Výkaz prác je možné vytvoriť len k vykonanej prehliadke:
        If ParentObject IsNot Nothing AndAlso ParentObject.GetType = GetType(tPrehliadka) Then
            Prehliadka = CType(ParentObject, tPrehliadka)
            If Prehliadka.Dokoncene = False Then
                OK = False
            End If
        End If
        Return OK
    End Function

    ''' <summary>
    ''' The order matters here: parent fields are copied before the CMMS filter and the time
    ''' calculations, and DajSumuHodin runs last, once TrvanieDT has been rebuilt.
    ''' </summary>
    Private Sub EditPraca_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        If AplikaciaData.SpolocneAppData.Basler Then
            Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
            Me.BDateEditKoniec.HodnotaAutomatickyPamatat = False
        End If

        ' When a parent is given, the history option is unchecked and hidden.
        If ParentObject IsNot Nothing Then
            Me.BCheckEditHistoria.Checked = False
            Me.layHistoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If AplikaciaWin.AplikaciaData.SpolocneAppData.ObneDorDat Then
            Me.LayoutControlItem39.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If EditMod = 0 Then
            UcStyriEditTlacitka1.NovyKopia = True

            ' A new record under an unfinished inspection is refused: saving is forbidden and the
            ' form closes before any fields are filled.
            If Not ValidaciaParentPrehliadka() Then
                Info.Vystraha("Výkaz prác je možné vytvoriť len k vykonanej prehliadke !")
                EditObject.ZakazanySave = True
                Me.Close()
                Exit Sub
            End If

            FieldsFromParentObject()
        End If

        'Zobrazenie len zodpovednych zo zoznamu CMMS:
        If EditObjectPraca?.Uloha?.Cmms OrElse AplikaciaData.SpolocneAppBase.Typ = 21 Then
            With CType(BLookUpEditXnoVykonal.Properties.DataSource, XPView)
                .Criteria = CriteriaOperator.And(
                    .Criteria,
                    CriteriaOperator.Parse($"LoginUzivatel.Oid IN({DataSpolFun.DajGuidyPreCriteriaInZoZoznamu(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CmmsZodpovedni)})")
                    )
                .Reload()
            End With
        End If

        AktualizujNazvy()
        NaplnCestaMin()

        Me.SkryLayoutItem(BSearchLookUpEditPrevadzka, layPrevadzka)

        If BTimeEdit1Trvanie.Properties.Buttons(0).Kind = CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines) Then
            BTimeEdit1Trvanie.Properties.Buttons(0).Visible = False
        End If

        ' The flag is set just before PoratajCasZaDatum(True) runs.
        uznabehol = True
        PoratajCasZaDatum(True)

        If EditMod = ObneDor.Fw.Win.EditMod.NovyZaznam Then
            ' A new CMMS record gets an end equal to its start in Basler. Otherwise the end is the
            ' start plus the task's SkutocnyCasUdrzby in hours.
            If EditObjectPraca?.Uloha?.Cmms Then
                If AplikaciaData.SpolocneAppData.Basler Then
                    EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok
                Else
                    EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok.AddHours(CDbl(CType(ParentObject, tUloha).SkutocnyCasUdrzby))
                End If
                Me.BDateEditKoniec.EditValue = EditObjectPraca.DatumKoniec
            End If
        End If

        ' When editing in Basler, TrvanieDT is rebuilt from the stored hours: 2.5 gives 2 hours
        ' plus 0.5 × 60 = 30 minutes, so 02:30 on TrvanieDT's date.
        If AplikaciaData.SpolocneAppData.Basler AndAlso EditMod <> 0 Then
            EditObjectPraca.TrvanieDT = EditObjectPraca.TrvanieDT.Date.AddHours(Int(EditObjectPraca.OdpracovanyCas)).AddMinutes((EditObjectPraca.OdpracovanyCas - Int(EditObjectPraca.OdpracovanyCas)) * 60)
        End If

        DajSumuHodin()
    End Sub

    Public Sub AktualizujNazvy()
        ' For RALRAREX, the form's title, icon and header caption are replaced with the Výjazd
        ' resource.
        If AplikaciaData.SpolocneAppData.RALRAREX Then
            Me.Text = My.Resources.Výjazd
            Me.Icon = SpolFun.GetIconFromBitmap(My.Resources.groupbydate_16x16)
            BarStaticItemNadpis.Caption = My.Resources.Výjazd
        End If
    End Sub

    ''' <summary>
    ''' Entering an empty end editor copies the start value into it.
    ''' </summary>
    Private Sub BDateEditKoniec_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BDateEditKoniec.Enter
        If Not MaHodnotu(BDateEditKoniec.EditValue) Then
            BDateEditKoniec.EditValue = BDateEditZaciatok.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Converts travel hours to minutes: 1.5 becomes 90. If the hours editor is empty, the minutes
    ''' are left as they are.
    ''' </summary>
    Private Sub NaplnCestaMin()
        If MaHodnotu(BCalcEditCestaHod.EditValue) Then
            Dim hodiny As Decimal = CDec(BCalcEditCestaHod.EditValue) * 60
            BCalcEditCestaMin.EditValue = hodiny
        End If
    End Sub

    Private Sub BCalcEditCestaHod_Leave(sender As Object, e As EventArgs) Handles BCalcEditCestaHod.Leave
        NaplnCestaMin()
    End Sub

    ''' <summary>
    ''' Enables or disables the travel, description, material and start-date editors together.
    ''' </summary>
    Private Sub SetEnableDisable(ByVal ako As Boolean)
        BCalcEditCestaHod.Enabled = ako
        BCalcEditCestaMin.Enabled = ako
        BCalcEditCestaKm.Enabled = ako
        BMemoEditPopisPrace.Enabled = ako
        BMemoEditMaterial.Enabled = ako
        BDateEditZaciatok.Enabled = ako
        BTimeEditZaciatok.Enabled = ako
    End Sub

    ''' <summary>
    ''' Adds one timer interval (in seconds) to the duration on each tick, so a 1000 ms interval
    ''' adds 1 second. Turning the timer off and back on around the update restarts the interval
    ''' from the end of each update.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim trvanie As Date
        Me.Timer1.Enabled = False
        trvanie = EditObjectPraca.TrvanieDT.AddSeconds(Me.Timer1.Interval / 1000)
        EditObjectPraca.TrvanieDT = trvanie
        BTimeEdit1Trvanie.EditValue = trvanie
        Me.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets the duration to the default date and repaints its editor.
    ''' </summary>
    Private Sub BSimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs)
        EditObjectPraca.TrvanieDT = Nothing
        BTimeEdit1Trvanie.Refresh()
    End Sub
    ''' <summary>
    ''' Sets the start to today (Basler) or to now. If the start then falls on a different calendar
    ''' day from the end, comparing both day of year and year, the end is moved to now.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs)
        If AplikaciaData.SpolocneAppData.Basler Then
            EditObjectPraca.DatumZaciatok = Now.Date
        Else
            EditObjectPraca.DatumZaciatok = Now
        End If
        If EditObjectPraca.DatumZaciatok.DayOfYear <> EditObjectPraca.DatumKoniec.DayOfYear Or EditObjectPraca.DatumZaciatok.Year <> EditObjectPraca.DatumKoniec.Year Then
            EditObjectPraca.DatumKoniec = Now
        End If
    End Sub
    ''' <summary>
    ''' Sets the end to now. If that is earlier than the start, the start is moved to now as well.
    ''' </summary>
    Private Sub BSimpleButton3_Click(ByVal sender As Object, ByVal e As EventArgs)
        EditObjectPraca.DatumKoniec = Now
        If EditObjectPraca.DatumKoniec < EditObjectPraca.DatumZaciatok Then
            EditObjectPraca.DatumZaciatok = Now
        End If
    End Sub

End Class
