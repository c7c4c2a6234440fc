' Edits one work record (tPraca) on a detail form. InitProperties binds the lookup, date, time,
' number, memo and check editors to the edited object through EditUnitOfWork, applies date and
' time masks from user settings, then raises uzNastartorval and loads the radio group.
' UrobKolekciuZaradenia feeds the classification lookup from the chosen performer.
' PoratajCasZaDatum totals the performer's other records for the same day into lsumaHodin, which
' DajSumuHodin adds to the current duration. Organization changes re-filter the dependent lookups.
' Text comparison mode makes this class's string comparisons case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Partial Public Class EditPraca
    Inherits _frmEditDetail

    Private Sub InitProperties()
        AktualnyUzivatelFromUnit = AplikaciaData.AktualnyUzivatel

        BGridLookUpEditXnoPouzOrg.VypniEditTlacitka = True
        BGridLookUpEditXnoPouzPrev.VypniEditTlacitka = True
        BGridLookUpEditXnoPouzPrip.VypniEditTlacitka = True
        BGridLookUpEditXnoPouzUloh.VypniEditTlacitka = True

        ' The trailing "!" in the binding path is XPO's syntax for binding the referenced
        ' persistent object itself, so EditValue holds an entity instance;
        ' NastavLookupyPodlaOrganizacie relies on this when it casts EditValue to tPripad or
        ' tUloha.
        BindSearchLookUpEdit(BSearchLookUpEditXnoOrga, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                             tPraca.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        ' Index 2 is the third field in the array above (PostovaAdresa.Mesto), so reordering that
        ' array would relabel the wrong column.
        BSearchLookUpEditXnoOrga.Properties.View.Columns(2).Caption = "Mesto"

        ' The setting only controls visibility; the branch lookup is bound either way.
        BSearchLookUpEditXnoPrev.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindSearchLookUpEdit(BSearchLookUpEditXnoPrev, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                             tPraca.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        BindSearchLookUpEdit(BSearchLookUpEditXnoUloha, "Zadanie", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUloha)),
                             "Uloha!", {"Zadanie", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Pripad.Popis", "Termin"}, 0)

        BindSearchLookUpEdit(BSearchLookUpEditXnoPripad, "Popis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPripad)),
                             "Pripad!", {"Popis", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum"}, 0)

        BindSearchLookUpEdit(BSearchLookUpEditXnoZariadenie, "CelyNazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie)),
                             "Zariadenie!", {"CelyNazov", "Organizacia.Nazov"}, 0)

        BindXpoLookup(BLookUpEditXnoDP, tDruhPrace.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhPrace)),
                      tPraca.Fields.DruhPrace.PropertyName & "!", {tDruhPrace.Fields.Nazov.PropertyName, tDruhPrace.Fields.Popis.PropertyName})

        ' With no performer yet, the classification lookup gets an empty collection and stays
        ' disabled.
        UrobKolekciuZaradenia()

        BLookUpEditXnoPracZarad.VypniGridTlacitko = True


        BindXpoLookup(BLookUpEditXnoVozidlo, tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)),
                      tPraca.Fields.CestaVozidlo.PropertyName & "!", {tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName})

        ' Only people whose organization is the application's own organization from the global
        ' settings are offered; the DirectCast throws if AplikaciaData is not an
        ' AplikaciaDataEcosun.
        BindXpoLookup(BLookUpEditXnoVykonal, tOsoba.Fields.Priezvisko.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tOsoba),
                                CriteriaOperator.Parse("Organizacia.Oid = ?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)),
                      tPraca.Fields.Vykonal.PropertyName & "!", {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.CeleMeno.PropertyName, tOsoba.Fields.Organizacia.Nazov.PropertyName})

        ' The date and time editors bind the same DatumZaciatok property, and their masks split
        ' one DateTime into a date half and a time half.
        BindXpoDateEdit(BDateEditZaciatok, "DatumZaciatok")
        BindXpoTextEdit(BTimeEditZaciatok, "DatumZaciatok")

        BindXpoDateEdit(BDateEditKoniec, "DatumKoniec")
        BindXpoTextEdit(BTimeEditKoniec, "DatumKoniec")

        ' OnValidation writes TrvanieDT only when the editor validates, not on each keystroke; the
        ' duration lives in the time of day of that DateTime.
        BTimeEdit1Trvanie.DataBindings.Add(New Binding("EditValue", EditCollection, "TrvanieDT", True, DataSourceUpdateMode.OnValidation))

        Dim lformatDatumu = "dd.MM.yyyy"
        Dim lformatCasu = "HH:mm"
        ' With seconds enabled, one and a half hours shows as 01:30:00 instead of 01:30.
        If ADE.Nastavenia.Uzivatel.CrmVykazPracZobrazovatSekundy Then
            lformatCasu = "HH:mm:ss"
        End If
        DirectCast(BTimeEdit1Trvanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = lformatCasu
        DirectCast(BDateEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = lformatDatumu
        BDateEditZaciatok.Properties.DisplayFormat.FormatString = lformatDatumu
        DirectCast(BDateEditKoniec.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = lformatDatumu
        BDateEditKoniec.Properties.DisplayFormat.FormatString = lformatDatumu

        DirectCast(BTimeEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = lformatCasu
        DirectCast(BTimeEditKoniec.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = lformatCasu

        BindXpoTextEdit(BCalcEditCestaKm, "CestaKm")
        BindXpoTextEdit(BCalcEditCestaHod, "CestaHod")

        BindXpoTextEdit(BMemoEditPopisPrace, "PopisPrace")
        BindXpoTextEdit(BMemoEditMaterial, "Material")

        BindXpoCheckEdit(BCheckEditFakturovatPracu, "FakturovatPracu")
        BindXpoCheckEdit(BCheckEditFakturovatMaterial, "FakturovatMaterial")


        If ADE.Nastavenia.Uzivatel.CrmVykazPracPrednastavZaCasKoncuNow = True Then
            btnCasSkonceniaAkoTeraz.Visible = True
        Else
            btnCasSkonceniaAkoTeraz.Visible = False
        End If

        ' Raised only after every binding and mask above is in place.
        uzNastartorval = True

        ' Assigned once rather than bound, so the radio group shows TypIntervalu as it was at load
        ' time.
        BRadioGroup1.EditValue = EditObjectPraca.TypIntervalu

    End Sub


    ''' <summary>
    ''' A chosen performer supplies their own PracaZaradenie collection and the lookup is enabled;
    ''' otherwise the lookup is disabled and gets a fresh empty collection.
    ''' </summary>
    Private Sub UrobKolekciuZaradenia()
        If EditObjectPraca.Vykonal IsNot Nothing Then
            kolekcieZaradenia = EditObjectPraca.Vykonal.PracaZaradenie
            BLookUpEditXnoPracZarad.Enabled = True
        Else
            kolekcieZaradenia = New XPCollectionSun(EditUnitOfWork, GetType(tPracaZaradenie), False)
            BLookUpEditXnoPracZarad.Enabled = False
        End If

        ' Old bindings and columns are removed first so a repeated call rebinds the control to the
        ' new collection.
        BLookUpEditXnoPracZarad.DataBindings.Clear()
        BLookUpEditXnoPracZarad.Properties.Columns.Clear()
        BindXpoLookup(BLookUpEditXnoPracZarad, "DruhPrace.Nazov", kolekcieZaradenia,
                      "PracaZaradenie!",
                      {"DruhPrace.Nazov", "DruhPrace.Popis", "Trieda.IDTriedy", "Trieda.Sadzba"})
        ' Only when zenrilio is set, in Modify mode and with an empty value, is the stored value
        ' reloaded into the lookup.
        If zenrilio Then
            If EditMod = EditMod.Modify Then
                If Not DataSpolFun.MaHodnotu(BLookUpEditXnoPracZarad.EditValue) Then
                    BLookUpEditXnoPracZarad.HodnotaNacitaj()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works only once uznabehol is set. It recomputes only when the day or performer differs from
    ''' the cached KedyVykonal and KtoVykonal. Example: other records 08:00–10:00 and 10:30–12:00
    ''' give lsumaHodin 3:30 and a latest end of 12:00. A new record then starts and ends at 12:00
    ''' with the 12:00 record's classification.
    ''' </summary>
    Private Sub PoratajCasZaDatum()
        Dim lzaciatok As DateTime
        Dim lkoniec As DateTime
        Dim lkoniecAktu As DateTime
        Dim lpracaZaradenieSameAsLast As tPracaZaradenie
        Dim colPracaSameOsoba As XPCollectionSun
        Dim lcassp As tPraca
        Dim lcas As TimeSpan
        If uznabehol Then
            lzaciatok = New DateTime(EditObjectPraca.DatumZaciatok.Year, EditObjectPraca.DatumZaciatok.Month, EditObjectPraca.DatumZaciatok.Day)
            ' With no performer, the second test is False, so only a date change triggers a
            ' recount; on the first pass a Nothing KtoVykonal makes Equals return False.
            If KedyVykonal <> lzaciatok Or (EditObjectPraca.Vykonal IsNot Nothing AndAlso Not EditObjectPraca.Vykonal.Equals(KtoVykonal)) Then
                KedyVykonal = lzaciatok
                KtoVykonal = EditObjectPraca.Vykonal
                ' The query window runs from midnight of the start day to the following midnight.
                lkoniec = lzaciatok.AddDays(1)
                ' Starting at midnight lets any record that ends later on that day replace it.
                lkoniecAktu = lzaciatok
                lpracaZaradenieSameAsLast = Nothing
                colPracaSameOsoba = New XPCollectionSun(EditUnitOfWork, GetType(tPraca), CriteriaOperator.Parse("Vykonal = ? And DatumZaciatok >= ? And DatumZaciatok <= ? ",
                                                EditObjectPraca.Vykonal, lzaciatok, lkoniec))
                ' Reset before the scan so a total from the previous day or performer does not
                ' carry over.
                lsumaHodin = New TimeSpan(0)
                If colPracaSameOsoba IsNot Nothing Then
                    If colPracaSameOsoba.Count > 0 Then
                        For Each lcassp In colPracaSameOsoba
                            ' The record being edited is skipped so its own duration is not
                            ' counted twice.
                            If lcassp.Oid <> EditObject.Oid Then
                                ' Only a strictly later end replaces the current one, so on equal
                                ' ends the record met first keeps its classification.
                                If lkoniecAktu < lcassp.DatumKoniec Then
                                    lkoniecAktu = lcassp.DatumKoniec
                                    lpracaZaradenieSameAsLast = lcassp.PracaZaradenie
                                End If
                                lcas = lcassp.DatumKoniec - lcassp.DatumZaciatok
                                lsumaHodin = lsumaHodin + lcas
                            End If
                        Next
                        If EditMod = EditMod.AddNew Then
                            Dim lvolaNew As Boolean = True
                            ' A new record starts where the latest one ended, with end equal to
                            ' start and TrvanieDT at midnight, which means zero duration.
                            EditObjectPraca.DatumZaciatok = lkoniecAktu
                            EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok
                            EditObjectPraca.TrvanieDT = New DateTime(EditObjectPraca.DatumZaciatok.Year, EditObjectPraca.DatumZaciatok.Month, EditObjectPraca.DatumZaciatok.Day)
                            If lpracaZaradenieSameAsLast IsNot Nothing Then
                                EditObjectPraca.PracaZaradenie =
                                    DirectCast(EditUnitOfWork.FindObject(GetType(tPracaZaradenie), CriteriaOperator.Parse("Oid = ?", lpracaZaradenieSameAsLast.Oid)), tPracaZaradenie)
                            End If

                            ' The editors also receive the new values directly, so the form shows
                            ' them at once.
                            BTimeEdit1Trvanie.EditValue = EditObjectPraca.TrvanieDT

                            BDateEditZaciatok.EditValue = EditObjectPraca.DatumZaciatok
                            BTimeEditZaciatok.EditValue = EditObjectPraca.DatumZaciatok

                            BDateEditKoniec.EditValue = EditObjectPraca.DatumKoniec
                            BTimeEditKoniec.EditValue = EditObjectPraca.DatumKoniec

                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The result is built from the ticks of lsumaHodin plus TrvanieDT, so the date part of
    ''' TrvanieDT carries into the result. The editor's time display shows only the total time: 3:30
    ''' of other work plus a 1:15 duration appears as 04:45.
    ''' </summary>
    Private Sub DajSumuHodin()
        ' For a DateTime, comparing with Nothing means comparing with DateTime.MinValue.
        If EditObjectPraca.TrvanieDT <> Nothing Then
            ' With no other records that day the total is zero, and the editor keeps whatever it
            ' showed before.
            If lsumaHodin.Ticks > 0 And lsumaHodin <> TimeSpan.MinValue Then
                BTimeEditPocSum.EditValue = New DateTime(lsumaHodin.Ticks + EditObjectPraca.TrvanieDT.Ticks)
                BTimeEditPocSum.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DateDiff counts minute boundaries crossed, which becomes hours rounded to four decimals:
    ''' 08:00 to 09:50 is 110 minutes, giving 1.8333. An end at or before the start gives 0.
    ''' </summary>
    Private Sub VypocitajOdpracovanyCas()
        EditObjectPraca.OdpracovanyCas = DateDiff(DateInterval.Minute, EditObjectPraca.DatumZaciatok, EditObjectPraca.DatumKoniec)
        If EditObjectPraca.OdpracovanyCas > 0 Then
            EditObjectPraca.OdpracovanyCas = Math.Round(EditObjectPraca.OdpracovanyCas / 60, 4, MidpointRounding.AwayFromZero)
        Else
            EditObjectPraca.OdpracovanyCas = 0
        End If
    End Sub

    ''' <summary>
    ''' Only empty date editors are filled: start becomes today, and end becomes the date one hour
    ''' from now, so after 23:00 it becomes tomorrow.
    ''' </summary>
    Public Sub LoadInitControls()

        Dim ldatum As DateTime
        If BDateEditZaciatok.EditValue = Date.MinValue Then
            BDateEditZaciatok.EditValue = Now.Date
        End If
        If BDateEditKoniec.EditValue = Date.MinValue Then
            ldatum = Now.AddHours(1.0)
            BDateEditKoniec.EditValue = ldatum.Date
        End If


    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOrga.EditValueChanged
        NastavLookupyPodlaOrganizacie()
    End Sub

    ''' <summary>
    ''' The branch, case and task lookups are first narrowed to the chosen organization. With the
    ''' own-items check box on, cases and tasks are further limited to unfinished ones where the
    ''' current user is responsible or whose DalsiZodpovedni text contains the user's Oid.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BSearchLookUpEditXnoPrev, BSearchLookUpEditXnoOrga)
        SpolFunES.NastavFilterPodlaOrganizacie(BSearchLookUpEditXnoPripad, BSearchLookUpEditXnoOrga)
        SpolFunES.NastavFilterPodlaOrganizacie(BSearchLookUpEditXnoUloha, BSearchLookUpEditXnoOrga)
        If BCheckEditLenMoje.Checked = True Then

            Dim lds As XPServerCollectionSourceSun
            lds = DirectCast(BSearchLookUpEditXnoPripad.Properties.DataSource, XPServerCollectionSourceSun)
            ' And keeps the organization filter already set by SpolFunES and adds the ownership
            ' condition on top of it.
            lds.FixedFilterCriteria = CriteriaOperator.And(lds.FixedFilterCriteria, CriteriaOperator.Parse("Dokoncene=false and (Zodpovedny.Oid=? or Contains(DalsiZodpovedni,?))", AplikaciaData.AktualnyUzivatel.Oid, AplikaciaData.AktualnyUzivatel.Oid.ToString()))
            If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoPripad.EditValue) Then
                ' The currently selected case is ORed back in, so a finished or foreign case
                ' already on the record still appears in the list.
                lds.FixedFilterCriteria = CriteriaOperator.Or(lds.FixedFilterCriteria, CriteriaOperator.Parse("Oid=?", DirectCast(BSearchLookUpEditXnoPripad.EditValue, tPripad).Oid))
            End If

            lds = DirectCast(BSearchLookUpEditXnoUloha.Properties.DataSource, XPServerCollectionSourceSun)
            lds.FixedFilterCriteria = CriteriaOperator.And(lds.FixedFilterCriteria, CriteriaOperator.Parse("Dokoncene=false and (Zodpovedny.Oid=? or Contains(DalsiZodpovedni,?))", AplikaciaData.AktualnyUzivatel.Oid, AplikaciaData.AktualnyUzivatel.Oid.ToString()))
            If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoPripad.EditValue) Then
                lds.FixedFilterCriteria = CriteriaOperator.Or(lds.FixedFilterCriteria, CriteriaOperator.Parse("Oid=?", DirectCast(BSearchLookUpEditXnoPripad.EditValue, tPripad).Oid))
            End If
            If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoUloha.EditValue) Then
                ' The currently selected task is ORed back in the same way so it stays resolvable
                ' in the list.
                lds.FixedFilterCriteria = CriteriaOperator.Or(lds.FixedFilterCriteria, CriteriaOperator.Parse("Oid=?", DirectCast(BSearchLookUpEditXnoUloha.EditValue, tUloha).Oid))
            End If
        End If

    End Sub

End Class
