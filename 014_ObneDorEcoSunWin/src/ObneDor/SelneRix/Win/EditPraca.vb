' Edit form for a tPraca record, built on _frmEditDetail, that prefills a new record from its
' parent object and times work with a built-in stopwatch. On Load, a new record under a
' tPrehliadka that is not Dokoncene triggers a warning and the form closes. Otherwise
' FieldsFromParentObject copies links, work type, performer, dates and description from the parent
' into EditObject and its editors, locking the linked editors. The stopwatch uses the pustenyTimer
' state and Timer1, and adds each tick to TrvanieDT. Four history lookups each copy one link from
' a picked tPracaHistoria into the record and then clear themselves.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
    Partial Public Class EditPraca
        Inherits _frmEditDetail

        ''' <summary>
        ''' Acts only for the six parent types listed below, matched by exact GetType equality, so
        ''' other subclasses fall through. Each value goes both into EditObject as tPraca and into
        ''' its bound editor. The Organizacia, Prevadzka, Zariadenie, Pripad and Uloha editors are
        ''' disabled once filled. Members that are not on every parent type are read late-bound
        ''' through GetMemberValue.
        ''' </summary>
        Private Sub FieldsFromParentObject()
            If ParentObject IsNot Nothing AndAlso (ParentObject.GetType = GetType(tOrganizacia) Or ParentObject.GetType = GetType(tPripad) Or ParentObject.GetType = GetType(tZariadenie) Or ParentObject.GetType = GetType(tUloha) Or ParentObject.GetType = GetType(tPrehliadka) Or ParentObject.GetType = GetType(tPorucha)) Then
                ' Starts at the Date default, which compares equal to #12:00:00 AM#. It stays
                ' there unless a task-type parent has a Datum, and that equality acts as the "no
                ' date" test further down.
                Dim DatumZaciatku As Date
                If ParentObject.GetType = GetType(tOrganizacia) Then
                    CType(EditObject, tPraca).Organizacia = ParentObject
                    BSearchLookUpEditXnoOrga.EditValue = CType(EditObject, tPraca).Organizacia
                    BSearchLookUpEditXnoOrga.Enabled = False
                Else
                    ' For every non-organization parent, Organizacia and Prevadzka are read by
                    ' member name. A Nothing value leaves both the field and its editor untouched
                    ' and enabled.
                    If ParentObject.GetMemberValue("Organizacia") IsNot Nothing Then
                        CType(EditObject, tPraca).Organizacia = ParentObject.GetMemberValue("Organizacia")
                        BSearchLookUpEditXnoOrga.EditValue = CType(EditObject, tPraca).Organizacia
                        BSearchLookUpEditXnoOrga.Enabled = False
                    End If

                    If ParentObject.GetMemberValue("Prevadzka") IsNot Nothing Then
                        CType(EditObject, tPraca).Prevadzka = ParentObject.GetMemberValue("Prevadzka")
                        BSearchLookUpEditXnoPrev.EditValue = CType(EditObject, tPraca).Prevadzka
                        BSearchLookUpEditXnoPrev.Enabled = False
                    End If

                    ' A tZariadenie parent is itself the device, so Pripad is never taken from it.
                    ' All other non-organization parents may supply Pripad instead.
                    If ParentObject.GetType = GetType(tZariadenie) Then
                        CType(EditObject, tPraca).Zariadenie = ParentObject
                        BSearchLookUpEditXnoZariadenie.EditValue = CType(EditObject, tPraca).Zariadenie
                        BSearchLookUpEditXnoZariadenie.Enabled = False
                    Else
                        If ParentObject.GetMemberValue("Pripad") IsNot Nothing Then
                            CType(EditObject, tPraca).Pripad = ParentObject.GetMemberValue("Pripad")
                            BSearchLookUpEditXnoPripad.EditValue = CType(EditObject, tPraca).Pripad
                            BSearchLookUpEditXnoPripad.Enabled = False
                        End If
                    End If
                End If

                ' tPrehliadka and tPorucha are handled as tUloha here: the casts below convert
                ' them to tUloha, and the parent itself becomes the Uloha link.
                If ParentObject.GetType = GetType(tUloha) Or ParentObject.GetType = GetType(tPrehliadka) Or ParentObject.GetType = GetType(tPorucha) Then
                    CType(EditObject, tPraca).Uloha = ParentObject
                    BSearchLookUpEditXnoUloha.EditValue = CType(EditObject, tPraca).Uloha
                    BSearchLookUpEditXnoUloha.Enabled = False

                    If CType(ParentObject, tUloha).Aktivita IsNot Nothing Then
                        ' For tPrehliadka and tPorucha this work type is overwritten further down
                        ' by the fixed names "Prehliadka" and "Porucha".
                        CType(EditObject, tPraca).DruhPrace = NajdiDruhPracePodlaCinnosti(CType(ParentObject, tUloha).Aktivita.Nazov)
                        BLookUpEditXnoDP.EditValue = CType(EditObject, tPraca).DruhPrace
                    End If

                    ' Only a real Datum is carried forward, so a default Date leaves DatumZaciatku
                    ' unset.
                    If CType(ParentObject, tUloha).Datum <> #12:00:00 AM# Then
                        DatumZaciatku = CType(ParentObject, tUloha).Datum
                    End If

                    If ParentObject.GetMemberValue("Vykonal") IsNot Nothing Then
                        ' The person is resolved through
                        ' AplikaciaDataSelnerix.AktualnaOsobaFromUnit in EditUnitOfWork, so the
                        ' value assigned belongs to the form's unit of work.
                        CType(EditObject, tPraca).Vykonal = AplikaciaDataSelnerix.AktualnaOsobaFromUnit(ParentObject.GetMemberValue("Vykonal"), EditUnitOfWork, Nothing)
                        BLookUpEditXnoVykonal.EditValue = CType(EditObject, tPraca).Vykonal
                    End If
                Else
                    ' A tPripad parent supplies its Zodpovedny as the performer, because it has no
                    ' Vykonal branch of its own.
                    If ParentObject.GetType = GetType(tPripad) Then
                        If ParentObject.GetMemberValue("Zodpovedny") IsNot Nothing Then
                            CType(EditObject, tPraca).Vykonal = AplikaciaDataSelnerix.AktualnaOsobaFromUnit(ParentObject.GetMemberValue("Zodpovedny"), EditUnitOfWork, Nothing)
                            BLookUpEditXnoVykonal.EditValue = CType(EditObject, tPraca).Vykonal
                        End If
                    End If
                End If

                ' Only an exact tUloha copies PopisAktivity. tPrehliadka and tPorucha descriptions
                ' come from their own fields below.
                If ParentObject.GetType = GetType(tUloha) Then
                    CType(EditObject, tPraca).PopisPrace = CType(ParentObject, tUloha).PopisAktivity
                    BMemoEditPopisPrace.EditValue = CType(EditObject, tPraca).PopisPrace
                End If
                ' All three stay Nothing unless the parent is a tPrehliadka or tPorucha, and that
                ' controls the early exit below.
                Dim teh As tZariadenie = Nothing
                Dim prehliadka As tPrehliadka = Nothing
                Dim porucha As tPorucha = Nothing
                If ParentObject.GetType = GetType(tPrehliadka) Then
                    prehliadka = ParentObject
                    teh = CType(prehliadka, tUloha).Zariadenie

                    CType(EditObject, tPraca).DruhPrace = NajdiDruhPracePodlaCinnosti("Prehliadka")
                    BLookUpEditXnoDP.EditValue = CType(EditObject, tPraca).DruhPrace

                End If
                If ParentObject.GetType = GetType(tPorucha) Then
                    porucha = ParentObject
                    teh = CType(porucha, tUloha).Zariadenie

                    CType(EditObject, tPraca).DruhPrace = NajdiDruhPracePodlaCinnosti("Porucha")
                    BLookUpEditXnoDP.EditValue = CType(EditObject, tPraca).DruhPrace
                End If

                ' Dates and the inspection or fault description are applied only for a tPrehliadka
                ' or tPorucha parent that has a Zariadenie. A plain tUloha with a Datum therefore
                ' gets no start or end date.
                If teh Is Nothing Then Exit Sub
                If DatumZaciatku <> #12:00:00 AM# Then
                    CType(EditObject, tPraca).DatumZaciatok = DatumZaciatku
                    BDateEditZaciatok.EditValue = CType(EditObject, tPraca).DatumZaciatok
                    ' The end defaults to one hour after the start: a Datum of 8:30 gives 8:30 to
                    ' 9:30.
                    CType(EditObject, tPraca).DatumKoniec = DatumZaciatku.AddHours(1)
                    BDateEditKoniec.EditValue = CType(EditObject, tPraca).DatumKoniec
                End If
                Dim popPH As String
                If prehliadka IsNot Nothing Then
                    If prehliadka.DruhPrehliadky IsNot Nothing Then
                        ' Resource text followed by DruhPrehliadky.Nazov, plus the device name
                        ' when present. With no DruhPrehliadky, PopisPrace is left as it was.
                        popPH = My.Resources.Prehliadka & prehliadka.DruhPrehliadky.Nazov
                        If teh.Nazov IsNot Nothing Then
                            popPH += My.Resources._na_zariadení & teh.Nazov
                        End If
                        CType(EditObject, tPraca).PopisPrace = popPH
                        BMemoEditPopisPrace.EditValue = CType(EditObject, tPraca).PopisPrace
                    End If
                End If
                If porucha IsNot Nothing Then
                    If porucha.Popis IsNot Nothing Then
                        ' Popis is copied unchanged. A Nothing Popis keeps any earlier
                        ' description.
                        CType(EditObject, tPraca).PopisPrace = porucha.Popis
                        BMemoEditPopisPrace.EditValue = CType(EditObject, tPraca).PopisPrace
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Finds a tDruhPrace by exact Nazov in the form's unit of work. If none exists, it creates
        ''' one with Nazov and Popis both set to the given text and calls SaveAndCommit at once,
        ''' before the edited record is saved. A Nothing or empty name returns Nothing.
        ''' </summary>
        Private Function NajdiDruhPracePodlaCinnosti(ByVal Cinnost As String) As tDruhPrace
            Dim Uow As UnitOfWorkSelneRix = EditUnitOfWork

            ' An empty Aktivita.Nazov therefore leaves DruhPrace as Nothing instead of creating an
            ' unnamed type.
            If String.IsNullOrEmpty(Cinnost) Then Return Nothing

            ' The name is bound to the positional ? parameter, not spliced into the criteria text,
            ' so quotes in it do not change the filter.
            Dim dp As tDruhPrace = Uow.FindObject(Of tDruhPrace)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", Cinnost))
            If dp Is Nothing Then
                dp = New tDruhPrace(Uow)
                dp.Nazov = Cinnost
                dp.Popis = Cinnost
                dp.SaveAndCommit()
            End If
            Return dp
        End Function

        ''' <summary>
        ''' Returns False only when the parent is exactly a tPrehliadka whose Dokoncene flag is
        ''' False. A missing parent or any other parent type passes.
        ''' </summary>
        Private Function ValidaciaParentPrehliadka() As Boolean
            Dim JeOk As Boolean = True
            If ParentObject IsNot Nothing AndAlso (ParentObject.GetType = GetType(tPrehliadka)) Then
                Dim prehliadka As tPrehliadka = ParentObject
                If Not CType(prehliadka, tUloha).Dokoncene Then JeOk = False
            End If
            Return JeOk
        End Function

        ''' <summary>
        ''' Order matters: the parent check and prefill run first, travel minutes and layout
        ''' visibility next, and the time calculations last, once uznabehol is True.
        ''' </summary>
        Private Sub EditPraca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            ' Only one of the two layout items is hidden, depending on ObneDorDat.
            If AplikaciaWin.AplikaciaData.SpolocneAppData.ObneDorDat Then
                LayoutControlItem39.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                layBtnHodnotenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            'pri novom zázname dá príslušné polia z nadradeného objtktu
            If EditMod = EditMod.Novy Then
                ' Set only in new-record mode, before any parent validation.
                UcStyriEditTlacitka1.NovyKopia = True
                If Not ValidaciaParentPrehliadka() Then
                    Info.Vystraha(My.Resources.Výkaz_prác_je_možné_vytvoriť_l)
                    ' ZakazanySave is set on EditObject before Close, and Exit Sub skips all the
                    ' remaining setup for this form.
                    EditObject.ZakazanySave = True
                    Close()
                    Exit Sub
                Else
                    FieldsFromParentObject()
                End If
            End If
            ' Recomputes minutes from the loaded hours, so existing records show both values.
            Call NaplnCestaMin()
            ' Both layout items are passed the same editor, so their visibility follows
            ' BSearchLookUpEditXnoPrev together.
            Call SkryLayoutItem(BSearchLookUpEditXnoPrev, LayoutControlItemPrevadzka)
            Call SkryLayoutItem(BSearchLookUpEditXnoPrev, LayoutControlItem24)
            uznabehol = True
            Call PoratajCasZaDatum()
            Call DajSumuHodin()
            ' Set at run time, so this text replaces whatever the designer assigned.
            btnCasSkonceniaAkoTeraz.Text = "Uložiť s aktuálnym časom a otvoriť nový"
        End Sub


        ''' <summary>
        ''' An empty end date is prefilled with the start date on entry, leaving only the time to
        ''' adjust.
        ''' </summary>
        Private Sub BDateEditKoniec_Enter(sender As Object, e As EventArgs) Handles BDateEditKoniec.Enter
            If Not MaHodnotu(BDateEditKoniec.EditValue) Then
                BDateEditKoniec.EditValue = BDateEditZaciatok.EditValue
            End If
        End Sub

        ''' <summary>
        ''' Minutes are hours times 60, e.g. 1.5 h gives 90. Empty hours leave the minutes editor
        ''' unchanged.
        ''' </summary>
        Private Sub NaplnCestaMin()
            If MaHodnotu(BCalcEditCestaHod.EditValue) Then
                Dim cm As Decimal = CDec(BCalcEditCestaHod.EditValue) * 60
                BCalcEditCestaMin.EditValue = cm
            End If
        End Sub

        Private Sub BCalcEditCestaHod_Leave(sender As Object, e As EventArgs) Handles BCalcEditCestaHod.Leave
            Call NaplnCestaMin()
        End Sub

        ''' <summary>
        ''' Does nothing until uzNastartorval is True. It copies the radio choice into TypIntervalu.
        ''' False means explicit end date and time with the stopwatch disabled; True means duration
        ''' entry with Play and Clear enabled and Stop disabled until timing starts.
        ''' </summary>
        Private Sub PrepniSwisch()
            If uzNastartorval Then
                EditObjectPraca.TypIntervalu = CBool(BRadioGroup1.EditValue)
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseForeColor = False
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseFont = False

                If CType(EditObject, tPraca).TypIntervalu = False Then
                    BDateEditKoniec.Enabled = True
                    BTimeEditKoniec.Enabled = True
                    BSimpleButtonNowKon.Enabled = True
                    BSimpleButtonNowZac.Enabled = True
                    BTimeEdit1Trvanie.Enabled = False

                    BSimpleButtonPlay.Enabled = False
                    BSimpleButtonStop.Enabled = False
                    BSimpleButtonClear.Enabled = False
                Else
                    BDateEditKoniec.Enabled = False
                    BTimeEditKoniec.Enabled = False
                    BSimpleButtonNowKon.Enabled = False
                    ' BSimpleButtonNowZac keeps whatever state it already had in this branch,
                    ' unlike the False branch, which enables it.
                    BTimeEdit1Trvanie.Enabled = True

                    BSimpleButtonPlay.Enabled = True
                    BSimpleButtonStop.Enabled = False
                    BSimpleButtonClear.Enabled = True
                End If
            End If
        End Sub


        ''' <summary>
        ''' pustenyTimer holds the stopwatch state: 0 is stopped, 1 is running after a fresh start,
        ''' 2 is paused and 3 is running after a resume. Play starts from 0, pauses from 1 or 3, and
        ''' resumes from 2. Any other value is ignored.
        ''' </summary>
        Private Sub BSimpleButtonPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonPlay.Click
            If pustenyTimer = 0 Then
                Call SetEnableDisable(False)
                pustenyTimer = 1
                Timer1.Enabled = True
                Timer1.Start()
                ' The seconds mask is shown only while running. Pause and stop switch back to
                ' HH:mm.
                BTimeEdit1Trvanie.Properties.Mask.EditMask = "HH:mm:ss"
                BSimpleButtonPlay.Image = My.Resources.pause
                BSimpleButtonPlay.ToolTip = "PAUSE"
                BTimeEdit1Trvanie.Enabled = False
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseForeColor = False
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseFont = False
                ' While running, the duration editor is disabled, so the disabled appearance
                ' options are the ones that style it.
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseForeColor = True
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseFont = True
                BSimpleButtonStop.Enabled = True
                BSimpleButtonClear.Enabled = False
                BSimpleButtonNowZac.Enabled = False
            ElseIf pustenyTimer = 1 Or pustenyTimer = 3 Then
                ' A pause keeps the accumulated TrvanieDT and lets the user edit the duration by
                ' hand before resuming.
                pustenyTimer = 2
                Timer1.Enabled = False
                Timer1.Stop()
                Call SetEnableDisable(True)
                BTimeEdit1Trvanie.Properties.Mask.EditMask = "HH:mm"
                BTimeEdit1Trvanie.Enabled = True
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseForeColor = True
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseFont = True
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseForeColor = False
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseFont = False
                BSimpleButtonPlay.Image = My.Resources.pauseplay
                BSimpleButtonPlay.ToolTip = "PLAY"
                BSimpleButtonStop.Enabled = True
                BSimpleButtonClear.Enabled = True
                BSimpleButtonNowZac.Enabled = True

                Call SetEnableDisable(True)
            ElseIf pustenyTimer = 2 Then
                Call SetEnableDisable(False)
                ' State 3 is separate from 1 only by how it was reached. Both pause on the next
                ' Play click.
                pustenyTimer = 3
                BSimpleButtonNowZac.Enabled = False
                Timer1.Enabled = True
                Timer1.Start()
                BTimeEdit1Trvanie.Properties.Mask.EditMask = "HH:mm:ss"
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseForeColor = False
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseFont = False
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseForeColor = True
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseFont = True
                BTimeEdit1Trvanie.Enabled = False
                BSimpleButtonPlay.Image = My.Resources.pause
                BSimpleButtonPlay.ToolTip = "PAUSE"
                BSimpleButtonStop.Enabled = True
                BSimpleButtonClear.Enabled = False
            End If
        End Sub

        ''' <summary>
        ''' Stop works from any running or paused state and returns to 0. The accumulated TrvanieDT
        ''' is kept; only Clear resets it.
        ''' </summary>
        Private Sub BSimpleButtonStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonStop.Click
            If pustenyTimer = 1 Or pustenyTimer = 2 Or pustenyTimer = 3 Then
                Call SetEnableDisable(True)
                BSimpleButtonPlay.Image = My.Resources.pauseplay
                Timer1.Enabled = False
                Timer1.Stop()
                pustenyTimer = 0
                BSimpleButtonNowZac.Enabled = True
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseForeColor = False
                BTimeEdit1Trvanie.Properties.Appearance.Options.UseFont = False
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseForeColor = False
                BTimeEdit1Trvanie.Properties.AppearanceDisabled.Options.UseFont = False
                BTimeEdit1Trvanie.Enabled = True
                BSimpleButtonPlay.ToolTip = "PLAY"
                BSimpleButtonStop.Enabled = False
                BSimpleButtonClear.Enabled = True
                BTimeEdit1Trvanie.Properties.Mask.EditMask = "HH:mm"
            End If
        End Sub


        ''' <summary>
        ''' Switches the travel, description, material and start-date editors together. They are
        ''' disabled while the stopwatch runs and re-enabled on pause or stop.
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
        ''' Each tick adds Interval/1000 seconds to TrvanieDT, e.g. 1000 ms adds 1 s and 500 ms adds
        ''' 0.5 s, because / is floating division. Elapsed time is the tick count times Interval.
        ''' Disabling and re-enabling the timer around the update restarts its interval.
        ''' </summary>
        Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
            Timer1.Enabled = False
            Dim naz As Date = EditObjectPraca.TrvanieDT
            naz = naz.AddSeconds(Timer1.Interval / 1000)
            EditObjectPraca.TrvanieDT = naz
            BTimeEdit1Trvanie.EditValue = naz
            Timer1.Enabled = True
        End Sub

        Private Sub BSimpleButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonClear.Click
            ' Resets to the Date default, which is also the zero duration. Refresh redraws the
            ' editor from the bound value.
            EditObjectPraca.TrvanieDT = #12:00:00 AM#
            BTimeEdit1Trvanie.Refresh()
        End Sub

        ''' <summary>
        ''' A picked tPracaHistoria copies its Organizacia and sets MenilOrganizaciu. Clearing the
        ''' lookup raises this event again, but the TypeOf test is False for Nothing, so it stops
        ''' there.
        ''' </summary>
        Private Sub BGridLookUpEditXnoPouzOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzOrg.EditValueChanged
            If MaHodnotu(BGridLookUpEditXnoPouzOrg.EditValue) Then
                If TypeOf BGridLookUpEditXnoPouzOrg.EditValue Is tPracaHistoria Then
                    Dim org As tOrganizacia = CType(BGridLookUpEditXnoPouzOrg.EditValue, tPracaHistoria).Organizacia
                    If org IsNot Nothing Then
                        EditObjectPraca.Organizacia = org
                        EditObjectPraca.MenilOrganizaciu = True
                        BGridLookUpEditXnoPouzOrg.EditValue = Nothing
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Same pattern for Prevadzka: the record's MenilPrevadzku is set, and the lookup is
        ''' cleared only when a Prevadzka was copied.
        ''' </summary>
        Private Sub BGridLookUpEditXnoPouzPrev_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzPrev.EditValueChanged
            If MaHodnotu(BGridLookUpEditXnoPouzPrev.EditValue) Then
                If TypeOf BGridLookUpEditXnoPouzPrev.EditValue Is tPracaHistoria Then
                    Dim pre As tPrevadzka = CType(BGridLookUpEditXnoPouzPrev.EditValue, tPracaHistoria).Prevadzka
                    If pre IsNot Nothing Then
                        EditObjectPraca.Prevadzka = pre
                        EditObjectPraca.MenilPrevadzku = True
                        BGridLookUpEditXnoPouzPrev.EditValue = Nothing
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Same pattern for Pripad: it sets MenilPripad, and a history entry with no Pripad leaves
        ''' the lookup showing the selection.
        ''' </summary>
        Private Sub BGridLookUpEditXnoPouzPrip_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzPrip.EditValueChanged
            If MaHodnotu(BGridLookUpEditXnoPouzPrip.EditValue) Then
                If TypeOf BGridLookUpEditXnoPouzPrip.EditValue Is tPracaHistoria Then
                    Dim Pripad As tPripad = CType(BGridLookUpEditXnoPouzPrip.EditValue, tPracaHistoria).Pripad
                    If Pripad IsNot Nothing Then
                        EditObjectPraca.Pripad = Pripad
                        EditObjectPraca.MenilPripad = True
                        BGridLookUpEditXnoPouzPrip.EditValue = Nothing
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Same pattern for Uloha: it sets MenilUlohu. Unlike the prefill, this lookup stays
        ''' enabled and the work type is not changed.
        ''' </summary>
        Private Sub BGridLookUpEditXnoPouzUloh_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPouzUloh.EditValueChanged
            If MaHodnotu(BGridLookUpEditXnoPouzUloh.EditValue) Then
                If TypeOf BGridLookUpEditXnoPouzUloh.EditValue Is tPracaHistoria Then
                    Dim uloha As tUloha = CType(BGridLookUpEditXnoPouzUloh.EditValue, tPracaHistoria).Uloha
                    If uloha IsNot Nothing Then
                        EditObjectPraca.Uloha = uloha
                        EditObjectPraca.MenilUlohu = True
                        BGridLookUpEditXnoPouzUloh.EditValue = Nothing
                    End If
                End If
            End If
        End Sub

    End Class

End Namespace
