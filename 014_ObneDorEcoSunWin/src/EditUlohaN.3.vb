' Sets up a task editor form built on DevExpress controls and XPO data. The Load handler records
' the task's open state, then runs LoadInitControls and UpdateForm. InitProperties moves the
' attachment and history buttons, copies defaults from ParentObject into a new task, calls
' NastavPripad, then binds every editor through BindLookUps and the date, text, check and duration
' bindings that follow. Most editors are bound by property-name strings to EditCollection or
' EditObject, and several editors share one field. Several application flags choose which lookups
' are bound, which fields are copied from a parent and which controls are shown.
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class EditUlohaN
    Inherits EditUlohaBase

    Private Sub BindLookUps()
        ' The case lookup shows the member chosen by DajPopisPripad, with its columns from
        ' SpolFunES.GetStlpcePripad and a width of 750. The trailing "!" on a bound property name
        ' is XPO's notation for the referenced object itself rather than its key.
        BindSearchLookUpEditLinq(BSearchLookUpEditPripad, DajPopisPripad(),
                                 GetQuery(Of tPripad)(), tUloha.Fields.Pripad.PropertyName & "!",
                                 SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)

        ' These paths go through Pripad, so the case's percentage, completion, deadline and
        ' revenues are edited on the linked case from inside the task form.
        BindXpoTextEdit(BCalcEditPripadPercenta, tUloha.Fields.Pripad.Name & "." & tPripad.Fields.HotovePercent.PropertyName)
        BindXpoCheckEdit(BCheckPripadDokonceny, tUloha.Fields.Pripad.Name & "." & tPripad.Fields.Dokoncene.PropertyName)
        BindXpoDateEdit(BDateEditPripadTermin, tUloha.Fields.Pripad.Name & "." & tPripad.Fields.Termin.PropertyName)

        BindXpoTextEdit(BCalcEditVynosy, tUloha.Fields.Pripad.Name & "." & tPripad.Fields.Vynosy.PropertyName)
        BindXpoTextEdit(BCalcEditVynosyPlan, tUloha.Fields.Pripad.Name & "." & tPripad.Fields.VynosyPlan.PropertyName)


        BindXpoTextEdit(BTextEditH1, tUloha.Fields.Hodnota1.PropertyName)
        BindXpoTextEdit(BTextEditH2, tUloha.Fields.Hodnota2.PropertyName)

        BindXpoTextEdit(BSpinEditSablona, NameOf(tUloha.SablonaPoradie))

        ' One view of valid users feeds the Zadal, Vykonal and Resource lookups, and Zodpovedny
        ' too unless the setting below restricts it.
        Dim xpViewPlatni = DataSpolFun.XpViewPlatniUzivatelia(EditUnitOfWork, Nothing)
        Dim xpColPodriadeni As XPCollectionSun

        ' DirectCast requires AplikaciaData to be an AplikaciaDataEcosun and throws
        ' InvalidCastException otherwise. When UlohyLenPodriadenym is set, only subordinate users
        ' are offered as the responsible person.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UlohyLenPodriadenym Then
            xpColPodriadeni = DatoveFunkcieEcosun.XpColPodriadeniUzivatelia(EditUnitOfWork)
            BindXpoLookup(BLookUpEditZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, xpColPodriadeni,
                            tUloha.Fields.Zodpovedny.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName})
        Else
            BindXpoLookupView(BLookUpEditZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, xpViewPlatni,
                            tUloha.Fields.Zodpovedny.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName}, 0)
        End If

        BindXpoLookupView(BLookUpEditZadal, tUzivatel.Fields.LoginMeno.PropertyName, xpViewPlatni,
                               tUloha.Fields.Zadal.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName}, 0)

        BindXpoLookupView(BLookUpVykonal, tUzivatel.Fields.LoginMeno.PropertyName, xpViewPlatni,
                           tUloha.Fields.Vykonal.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName}, 0)

        ' This is a second editor bound to Zodpovedny, so it and BLookUpEditZodpovedny edit the
        ' same value.
        BindXpoLookupView(BLookUpEditResource, tUzivatel.Fields.LoginMeno.PropertyName, xpViewPlatni,
                               tUloha.Fields.Zodpovedny.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName}, 0)

        BindXpoLookupView(BLookUpPripadStav, tStavPripadu.Fields.Stav.PropertyName,
          GetView(Of tStavPripadu)(Nothing, Nothing),
          tUloha.Fields.Pripad.Stav.PropertyName & "!", {tStavPripadu.Fields.Stav.PropertyName}, 0)

        BindXpoLookup(BLookUpEditStav, tUloha.Fields.Stav.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavUlohy)),
                              tUloha.Fields.Stav.PropertyName & "!", {tUloha.Fields.Stav.PropertyName})


        BindXpoLookupView(BLookUpKat1, tKategoriaAktivity.Fields.Nazov.PropertyName, GetView(Of tKategoriaAktivity)(Nothing, Nothing),
                                  tUloha.Fields.Kategoria1.PropertyName & "!", {tKategoriaAktivity.Fields.Nazov.PropertyName}, 0)

        BindXpoLookupView(BLookUpKat2, tKategoriaAktivity.Fields.Nazov.PropertyName, GetView(Of tKategoriaAktivity)(Nothing, Nothing),
                                tUloha.Fields.Kategoria2.PropertyName & "!", {tKategoriaAktivity.Fields.Nazov.PropertyName}, 0)

        ' Both activity lookups below share this helper. Its criteria keep activity types whose
        ' CMMS flag is false or unset, so CMMS activity types never appear.
        Dim helper = New QueryHelper(New XPQuery(Of tTypAktivity)(EditUnitOfWork), CriteriaOperator.Parse("CMMS = false Or CMMS is null"), "New(Oid)", "", "")

        BindXpoGridLookupLinq(BGridLookUpPlanAktivita, GetType(tTypAktivity), tTypAktivity.Fields.Nazov.PropertyName, helper, tUloha.Fields.PlanAktivita.PropertyName & "!",
        {tTypAktivity.Fields.Nazov.PropertyName, NameOf(tTypAktivity.ObrazokAktivity)}, 0)

        ' PridajObrazokDoAktivity is called after each lookup is bound, so it works on the already
        ' bound lookup.
        PridajObrazokDoAktivity(BGridLookUpPlanAktivita)

        BindXpoGridLookupLinq(BGridLookUpAktivita, GetType(tTypAktivity), tTypAktivity.Fields.Nazov.PropertyName, helper, tUloha.Fields.Aktivita.PropertyName & "!",
    {tTypAktivity.Fields.Nazov.PropertyName, NameOf(tTypAktivity.ObrazokAktivity)}, 0)

        PridajObrazokDoAktivity(BGridLookUpAktivita)


        ' The priority combo is filled from EnumPriorita, and one picture name is given per enum
        ' value. Edits go back to the object through the handler attached here, not through a
        ' binding.
        Call ImageComboBoxEditPriorita.SetParams(Me, tUloha.Fields.Priorita.PropertyName, GetType(EnumPriorita), False)
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), ImageComboBoxEditPriorita, {"prior0", "prior1", "prior2"}, Nothing)
        AddHandler ImageComboBoxEditPriorita.EditValueChanged, AddressOf ImageComboBoxEditPriorita_SelectedIndexChanged


        Dim xpColZariadenie = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie))


        ' Each checked combo gets its own new collection of valid users. The checked users' Oid
        ' values are stored in the task property named by the last argument.
        BindCheckedComboBox(BCheckedComboBoxDalsiZodp, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), tUzivatel.Fields.LoginMeno.PropertyName,
                          tUloha.Fields.Oid.PropertyName, tUloha.Fields.DalsiZodpovedni.PropertyName)

        BindCheckedComboBox(BCheckedComboBoxDalsiVykon, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), tUzivatel.Fields.LoginMeno.PropertyName,
                         tUloha.Fields.Oid.PropertyName, tUloha.Fields.DalsiVykonali.PropertyName)

        BindCheckedComboBox(BCheckedComboBoxSleduju, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), tUzivatel.Fields.LoginMeno.PropertyName,
                          tUloha.Fields.Oid.PropertyName, tUloha.Fields.SledujuOid.PropertyName)

        ' The extra-devices combo is bound only when CrmUlohaDalsieZariadenia is set. Otherwise it
        ' stays unbound.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmUlohaDalsieZariadenia Then
            BindCheckedComboBox(BCheckedComboBoxEditDalsieZariadenia, xpColZariadenie,
                          tZariadenie.Fields.Nazov.PropertyName,
                          tZariadenie.Fields.Oid.PropertyName,
                         tUloha.Fields.DalsieZariadenia.PropertyName)
        End If

        Dim eTypInstancie As Type = IIf(AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor, GetType(eTypSpisu), GetType(eTypPripadu))

        BLabelControlNedokonceneUlohy.Text = String.Empty
    End Sub


    ''' <summary>
    ''' This chooses the display member of the case lookup. AldeRix and Evtevo show CisloPopis,
    ''' and all others show PopisOrganizacia.
    ''' </summary>
    Private Function DajPopisPripad() As String
        Dim ret = tPripad.Fields.PopisOrganizacia.PropertyName

        If AplikaciaData.SpolocneAppData.AldeRix OrElse AplikaciaData.SpolocneAppData.Evtevo Then ret = tPripad.Fields.CisloPopis.PropertyName

        Return ret
    End Function

    ''' <summary>
    ''' Both inserts use index 5, so Historia ends up at index 5 and Prilohy is pushed to 6, just
    ''' after it. ForceInitialize makes the designer's links exist before they are counted.
    ''' </summary>
    Public Sub MoveBarButtons()
        BarManager.ForceInitialize()

        Link = BarHlavny.ItemLinks.Insert(5, BarButtonPrilohy)
        Link.UserPaintStyle = BarItemPaintStyle.CaptionGlyph
        BarButtonPrilohy.Visibility = BarItemVisibility.Always
        Link = BarHlavny.ItemLinks.Insert(5, BarButtonHistoria)
        Link.UserPaintStyle = BarItemPaintStyle.CaptionGlyph
        BarButtonHistoria.Visibility = BarItemVisibility.Always

        ' Link holds the Historia link at this point, so the group separator is drawn before
        ' Historia.
        Link.BeginGroup = True

    End Sub

    Private Sub InitProperties()

        MoveBarButtons()

        BGridLookUpPlanAktivita.ZapniPictureButtons = True

        ' Defaults from ParentObject are applied only to new records. Existing tasks keep their
        ' stored values. Each parent type also disables the lookups it filled, so the user can't
        ' change them.
        If EditMod = EditMod.NoveZaznamy Then
            EditUloha.Uloha = True

            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tOrganizacia Then
                    EditUloha.Organizacia = ParentObject
                    BGridLookUpEditOrganizacia.Enabled = False
                ElseIf TypeOf ParentObject Is tPrevadzka Then
                    EditUloha.Prevadzka = ParentObject
                    EditUloha.Organizacia = DirectCast(ParentObject, tPrevadzka).Organizacia
                    BGridLookUpEditOrganizacia.Enabled = False
                    BLookUpEditPrevadzka.Enabled = False

                ElseIf TypeOf ParentObject Is tPripad Then
                    EditUloha.Pripad = ParentObject
                    ' Under AldeRix, only the case is copied from a case parent. Organization,
                    ' site and device stay unset, and no lookup is locked.
                    If Not AplikaciaData.SpolocneAppData.AldeRix Then
                        EditUloha.Prevadzka = DirectCast(ParentObject, tPripad).Prevadzka
                        EditUloha.Organizacia = DirectCast(ParentObject, tPripad).Organizacia
                        EditUloha.Zariadenie = DirectCast(ParentObject, tPripad).Zariadenie
                    End If

                ElseIf TypeOf ParentObject Is tUloha Then
                    EditUloha.Pripad = DirectCast(ParentObject, tUloha).Pripad
                    EditUloha.Organizacia = DirectCast(ParentObject, tUloha).Organizacia
                    EditUloha.Prevadzka = DirectCast(ParentObject, tUloha).Prevadzka
                    EditUloha.Zariadenie = DirectCast(ParentObject, tUloha).Zariadenie
                ElseIf TypeOf ParentObject Is tZariadenie Then

                    EditUloha.Zariadenie = ParentObject
                    EditUloha.Organizacia = DirectCast(ParentObject, tZariadenie).Organizacia
                    EditUloha.Prevadzka = DirectCast(ParentObject, tZariadenie).Prevadzka


                    ' For a device parent, the Cmms flag decides whether the CMMS technician or
                    ' the regular technician becomes responsible.
                    If EditUloha.Cmms Then
                        EditUloha.Zodpovedny = DirectCast(ParentObject, tZariadenie).TechnikCmms
                    Else
                        EditUloha.Zodpovedny = DirectCast(ParentObject, tZariadenie).Technik
                    End If

                    BGridLookUpEditOrganizacia.Enabled = False
                    BLookUpEditPrevadzka.Enabled = False
                End If
            End If
        End If

        ' Zaldera re-enables the organization lookup even when a parent locked it above. If
        ' AplikaciaData or SpolocneAppData is Nothing, the condition is not met.
        If AplikaciaData?.SpolocneAppData?.Zaldera Then
            BGridLookUpEditOrganizacia.Enabled = True
        End If

        ' This runs after the parent defaults, so a case copied from a tPripad or tUloha parent
        ' counts as present.
        NastavPripad(EditUloha.Pripad IsNot Nothing)

        BindLookUps()

        BindXpoDateEdit(BDateEditZmenene, tUloha.Fields.Datum.PropertyName)

        BindXpoDateEdit(BDateEditDatum, tUloha.Fields.DatumVytvorenia.PropertyName)
        BindXpoDateEdit(BDateEditZmeneneDo, tUloha.Fields.DatumDo.PropertyName)

        BindXpoDateEdit(BDateEditTermin, tUloha.Fields.Termin.PropertyName)
        BindXpoTextEdit(BCalcEditCesta, tUloha.Fields.Cesta.PropertyName)

        BindXpoTextEdit(BTextEditTag, tUloha.Fields.Tag.PropertyName)

        BindXpoTextEdit(BTextEditZadanie, tUloha.Fields.Zadanie.PropertyName)

        BindXpoTextEdit(BMemoEditPopisUlohy, tUloha.Fields.PopisUlohy.PropertyName)
        ' The subject editor and BTextEditZadanie edit the same Zadanie field.
        BindXpoTextEdit(bTextEditPredmet, tUloha.Fields.Zadanie.PropertyName)
        ' A date editor and a time editor share each of Termin and TerminDo, so the user edits the
        ' date part and the time part of one DateTime value.
        BindXpoDateEdit(BDateEditZaciatok, tUloha.Fields.Termin.PropertyName)
        BindXpoTextEdit(BTimeEditZaciatok, tUloha.Fields.Termin.PropertyName)

        BindXpoDateEdit(BDateEditKoniec, tUloha.Fields.TerminDo.PropertyName)
        BindXpoTextEdit(BTimeEditKoniec, tUloha.Fields.TerminDo.PropertyName)

        BindXpoTextEdit(BMemoEditPopisSchodzky, tUloha.Fields.PopisUlohy.PropertyName)
        BindXpoTextEdit(bTextEditMiesto, tUloha.Fields.Miesto.PropertyName)

        ' This binding uses the parameter that turns formatting on and has no explicit update
        ' mode. The durations further down use OnPropertyChanged, so they push each change as it
        ' is made.
        BMemoEditKomentar.DataBindings.Add(New Binding("Text", EditCollection, tUloha.Fields.PopisAktivity.PropertyName, True))

        CType(BDateEditTermin.Properties, RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy HH:mm"
        BDateEditTermin.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"

        CType(BDateEditZmenene.Properties, RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy HH:mm"
        BDateEditZmenene.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

        CType(BDateEditZmeneneDo.Properties, RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy HH:mm"
        BDateEditZmeneneDo.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"


        BindXpoTextEdit(BCalcEditTrvanie, tUloha.Fields.Trvanie.PropertyName)
        ' UseMaskAsDisplayFormat keeps the mask when the editor is not focused. For example,
        ' 1234.5 displays as 1,234.50, with separators taken from the current culture.
        CType(BCalcEditTrvanie.Properties, RepositoryItemTextEdit).Mask.EditMask = "#,##0.00"
        CType(BCalcEditTrvanie.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        BindXpoTextEdit(BCalcEditTrvaniePlan, tUloha.Fields.TrvaniePlan.PropertyName)
        CType(BCalcEditTrvaniePlan.Properties, RepositoryItemTextEdit).Mask.EditMask = "#,##0.00"
        CType(BCalcEditTrvaniePlan.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        ' The numeric Trvanie is read as hours through EditValueHours. For example, 1.5 shows as
        ' 01:30 under the hh:mm mask. Days, seconds and milliseconds are switched off to match
        ' that mask. BCalcEditTrvanie edits the same field.
        BTimeSpanEditTrvanie.DataBindings.Add(New Binding("EditValueHours", EditCollection, tUloha.Fields.Trvanie.PropertyName, True, DataSourceUpdateMode.OnPropertyChanged))
        BTimeSpanEditTrvanie.Properties.AllowEditSeconds = False
        BTimeSpanEditTrvanie.Properties.AllowEditMilliseconds = False
        BTimeSpanEditTrvanie.Properties.AllowEditDays = False
        CType(BTimeSpanEditTrvanie.Properties, RepositoryItemTextEdit).Mask.EditMask = "hh:mm"
        CType(BTimeSpanEditTrvanie.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        ' "t" is the .NET short time pattern, so these editors show only the time part of the
        ' shared DateTime.
        CType(BTimeEditZaciatok.Properties, RepositoryItemTextEdit).Mask.EditMask = "t"

        CType(BTimeEditKoniec.Properties, RepositoryItemTextEdit).Mask.EditMask = "t"

        BindXpoCheckEdit(BCheckDokoncena, tUloha.Fields.Dokoncene.PropertyName)

        BindXpoCheckEdit(BCheckZadana, tUloha.Fields.Uloha.PropertyName)
        ' Both reminder check boxes edit JePripomienka, and the two duration editors below both
        ' edit PripomienkaTrvanie. These two are bound to EditObject, not EditCollection.
        BindXpoCheckEdit(BCheckEditPripomienkaUloha, tUloha.Fields.JePripomienka.PropertyName)
        BindXpoCheckEdit(BCheckEditPriznak1, tUloha.Fields.Priznak1.PropertyName)

        BindXpoCheckEdit(BCheckEditPripomienka, tUloha.Fields.JePripomienka.PropertyName)

        DurationEditUloha.DataBindings.Add(New Binding(NameOf(DurationEdit.EditValue), EditObject, tUloha.Fields.PripomienkaTrvanie.PropertyName, True, DataSourceUpdateMode.OnPropertyChanged))
        DurationEditPripomienka.DataBindings.Add(New Binding(NameOf(DurationEdit.EditValue), EditObject, tUloha.Fields.PripomienkaTrvanie.PropertyName, True, DataSourceUpdateMode.OnPropertyChanged))

        BindXpoCheckEdit(BCheckEditKalendar, tUloha.Fields.Kalendar.PropertyName)
        BindXpoCheckEdit(BCheckEditCelodenna, tUloha.Fields.CelyDen.PropertyName)

        NastavTreeBarItems(ml_string(1682, "Strom úlohy"))

        SuperToolTipLocalization.SuperToolTipLoadText(barButtonSendMessage)

        ' The work-report lookup and the worked-time label are set up only when either work-report
        ' module is visible. The same check in Load decides whether they are shown.
        If AplikaciaData.DajViditelnost("CrmModulyVykazyPrac") Or AplikaciaData.DajViditelnost("VtzModulyVykazyPrac") Then
            ' The lookup lists only work reports whose Uloha is this task's Oid, and it is bound
            ' with an empty data member.
            BindXpoLookup(BLookUpEditXnoVykazPrac, tPraca.Fields.PopisPrace.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tPraca), CriteriaOperator.Parse("Uloha = ? ", DirectCast(EditObject, tUloha).Oid)),
                          String.Empty, {tPraca.Fields.PopisPrace.PropertyName}, 0)
            ' Only reports with both start and end set, and with the end after the start, add to
            ' the sum of OdpracovanyCas shown in the label.
            BLabelPracaTrvanie.Text = EditUnitOfWork.Evaluate(GetType(tPraca), CriteriaOperator.Parse("Sum(OdpracovanyCas)"), CriteriaOperator.Parse("Uloha = ? AND DatumKoniec IS NOT NULL AND DatumZaciatok IS NOT NULL AND DatumKoniec > DatumZaciatok", EditUloha))
        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        ' Only Zenrolia passes True. Every other setup opens the object tree with False.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zenrolia Then
            ' The current EditObject is passed as the object whose tree is displayed.
            frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, True)
        Else
            frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
        End If

    End Sub

    ''' <summary>
    ''' The handler does nothing in design mode or before Loaded is true. Any value that isn't an
    ''' enum, such as a cleared combo, writes Nothing to Priorita. An enum value is written as it
    ''' is.
    ''' </summary>
    Private Sub ImageComboBoxEditPriorita_SelectedIndexChanged(sender As Object, e As EventArgs)
        If IsDesignMode() Then Return
        If Not Loaded Then Return

        If Not TypeOf ImageComboBoxEditPriorita.EditValue Is [Enum] Then
            EditObject.SetMemberValue(tUloha.Fields.Priorita.PropertyName, Nothing)
        Else
            EditObject.SetMemberValue(tUloha.Fields.Priorita.PropertyName, ImageComboBoxEditPriorita.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' Gives code in the same assembly access to InitPanels.
    ''' </summary>
    Friend Sub SetGridPanels()
        InitPanels()

    End Sub

    ''' <summary>
    ''' Removes the EditValueChanged handler that BindLookUps attached to the priority combo.
    ''' </summary>
    Private Sub EditUloha_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsDisposed Then
            RemoveHandler ImageComboBoxEditPriorita.EditValueChanged, AddressOf ImageComboBoxEditPriorita_SelectedIndexChanged
        End If
    End Sub

    Private Sub EditUloha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsDesignMode() Then Return

        With DirectCast(EditObject, tUloha)
            ' This records whether the task was unfinished when opened, before the user can change
            ' Dokoncene.
            .OtvorenaAkoNedokoncena = Not .Dokoncene
        End With

        LoadInitControls()

        UpdateForm()

        SkryLayoutItem(BLookUpEditPrevadzka, {LayoutControlItem69})
        SkryLayoutItem(BLookUpEditZariadenie, {LayoutControlItem70})

        If AplikaciaData.DajViditelnost("CrmModulyVykazyPrac") Or AplikaciaData.DajViditelnost("VtzModulyVykazyPrac") Then
            LayoutControlItemVykazPrac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLookUpEditXnoVykazPrac.jeViditelny = True
            ' The count checks keep buttons 0 and 3 from being indexed when the editor has fewer
            ' buttons. The text editor is then disabled, so a work report can only be picked from
            ' the list.
            If CType(BLookUpEditXnoVykazPrac.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                CType(BLookUpEditXnoVykazPrac.Properties, RepositoryItemButtonEdit).Buttons(0).Visible = False
            End If
            If CType(BLookUpEditXnoVykazPrac.Properties, RepositoryItemButtonEdit).Buttons.Count > 3 Then
                CType(BLookUpEditXnoVykazPrac.Properties, RepositoryItemButtonEdit).Buttons(3).Visible = False
            End If
            BLookUpEditXnoVykazPrac.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            BLabelPracaTrvanie.Visible = True
        Else
            LayoutControlItemVykazPrac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLookUpEditXnoVykazPrac.jeViditelny = False
            BLabelPracaTrvanie.Visible = False
        End If

        ' When ZPripomieok is set, both the bar and panel versions of the attachments and history
        ' buttons are disabled.
        If ZPripomieok Then
            BarButtonPrilohy.Enabled = False
            BSimpleButtonPrilohy.Enabled = False
            BarButtonHistoria.Enabled = False
            BSimpleButtonHistoria.Enabled = False
        End If

        ' StartTime and EndTime are copied only when both time editors exist and have values, so a
        ' half-filled range leaves them unchanged.
        If DataSpolFun.MaHodnotu(BTimeEditZaciatok?.EditValue) AndAlso DataSpolFun.MaHodnotu(BTimeEditKoniec?.EditValue) Then
            StartTime = BTimeEditZaciatok.EditValue
            EndTime = BTimeEditKoniec.EditValue
        End If

        ' Sets the lookup icons to match the task's current planned and actual activities.
        SpolFunES.ZmenObrazokNaLokupeNaozaj(BGridLookUpPlanAktivita, EditUloha.PlanAktivita)
        SpolFunES.ZmenObrazokNaLokupeNaozaj(BGridLookUpAktivita, EditUloha.Aktivita)


        ZobrazPocetPriloh()

        ' The AldeRix adjustments run after bolLoad is set.
        bolLoad = True
        If AplikaciaData.SpolocneAppData.AldeRix Then
            NastavAldeRix()
        End If
    End Sub

    Private Sub ZobrazPocetPriloh()
        ' The caption is rewritten only when the task has attachments. With none, it keeps its
        ' existing text. The resource string receives the count as its format argument.
        If EditObjectUloha.Prilohy.Count > 0 Then
            BarButtonPrilohy.Caption = String.Format(My.Resources.Pro_EditUlohaN_Prilohy0, EditObjectUloha.Prilohy.Count)
        End If
    End Sub

End Class
