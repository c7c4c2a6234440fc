' Sets up a task edit form. It binds each editor to the edited task and to its case (the "Pripad."
' paths) through XPO collections, queries and data bindings that all run on EditUnitOfWork.
' InitProperties drives the setup: it moves the bar buttons, copies links from ParentObject when
' adding, calls NastavPripad, then BindLookUps (which ends by calling NastavTypPripadu), and then
' binds and masks the remaining fields. Edition flags (Pravnik, Welnedor, Cyreza, Zenrolia) choose
' the enum types, menus and extra bindings. The Disposed handler removes the priority and
' cost-menu handlers that are added during setup.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Partial Class EditUloha
  Inherits ObneDor.EcoSun.Win.EditUlohaBase

  ''' <summary>
  ''' Builds every lookup on EditUnitOfWork, the same unit of work the form edits in. This lets the
  ''' objects picked from these lists be assigned straight to the edited task or its case. It must
  ''' run after the case link is known, because the closing block reads EditUloha.Pripad.
  ''' </summary>
  Private Sub BindLookUps()
    ' The two category collections are stored in members rather than locals. Every other
    ' collection built here is local and is held only by the editor bound to it.
    KategoriaXPCollectionSun = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPripadu))
    podKategoriaXPCollectionSun = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPodKategoriaPripadu))
    BindXpoTextEdit(BTextEditPripadCislo, "Pripad.Cislo")
    BindXpoTextEdit(BTextEditPripadPopis, "Pripad.Popis")
    BindXpoTextEdit(BCalcEditPripadPercenta, "Pripad.HotovePercent")
    BindXpoTextEdit(BCalcEditVynosy, "Pripad.Vynosy")
    BindXpoDateEdit(BDateEditPripadTermin, "Pripad.Termin")
    BindXpoCheckEdit(BCheckPripadDokonceny, "Pripad.Dokoncene")
    BindXpoTextEdit(BTextEditH1, "Hodnota1")
    BindXpoTextEdit(BTextEditH2, "Hodnota2")
    ' A member path ending in "!" binds the editor to the referenced object itself rather than to
    ' one of its fields, following the XPO convention. The same pattern is used for every
    ' reference lookup below.
    BindXpoLookup(BLookUpPripadKategoria, "Nazov", KategoriaXPCollectionSun, "Pripad.Kategoria!", {"Nazov"})
    BindXpoLookup(BLookUpPripadPodkategoria, "Nazov", podKategoriaXPCollectionSun, "Pripad.PodKategoria!", {"Nazov"})
    Dim XpColUzivatelia = Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing)
    ' When the global setting UlohyLenPodriadenym is on, only the task's responsible-person editor
    ' (BLookUpEditZodpovedny) is limited to subordinate users. All other user lookups keep the
    ' full list of valid users.
    Dim lXpColPodriadeniUzivatelia As Fw.Data.XPCollectionSun = If(AplikaciaData.Nastavenia.Global.UlohyLenPodriadenym, Data.DatoveFunkcieEcosun.XpColPodriadeniUzivatelia(EditUnitOfWork), XpColUzivatelia)

    BindXpoLookup(BLookUpPripadZodpovedny, "LoginMeno", XpColUzivatelia, "Pripad.Zodpovedny!", {"LoginMeno"})
    BindXpoLookup(BLookUpEditZadal, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, XpColUzivatelia, tUloha.Fields.Zadal.PropertyName & "!", {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})
    BindXpoLookup(BLookUpVykonal, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, XpColUzivatelia, tUloha.Fields.Vykonal.PropertyName & "!", {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})
    BindXpoLookup(BLookUpEditZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, lXpColPodriadeniUzivatelia, tUloha.Fields.Zodpovedny.PropertyName & "!", {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})
    ' Bound to the same Zodpovedny property as BLookUpEditZodpovedny, but fed the full user list.
    ' The two editors therefore show one value, and a user chosen here need not appear in the
    ' subordinate list.
    BindXpoLookup(BLookUpEditResource, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, XpColUzivatelia, tUloha.Fields.Zodpovedny.PropertyName & "!", {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})

    BindXpoLookup(BLookUpPripadStav, tStavPripadu.Fields.Stav.PropertyName,
                  New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStavPripadu)),
                  tUloha.Fields.Pripad.Stav.PropertyName & "!", {tStavPripadu.Fields.Stav.PropertyName})

    BindXpoLookup(BLookUpEditStav, "Stav", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStavUlohy)), "Stav!", {"Stav"})

    ' Each activity-category editor gets its own query from GetQuery, even though all three list
    ' the same type.
    BindXpoLookupLinq(BLookUpKat1, "Nazov", GetQuery(Of tKategoriaAktivity), "Kategoria1!", {"Nazov"})
    BindXpoLookupLinq(BLookUpKat2, "Nazov", GetQuery(Of tKategoriaAktivity), "Kategoria2!", {"Nazov"})
    BindXpoLookupLinq(BLookUpKat3, "Nazov", GetQuery(Of tKategoriaAktivity), "Kategoria3!", {"Nazov"})
    ' Both activity grid lookups share this QueryHelper. Its filter keeps activity types whose
    ' CMMS flag is false or null, so CMMS types never appear in either list.
    Dim lQueryHelper As New Fw.Data.QueryHelper(New XPQuery(Of tTypAktivity)(EditUnitOfWork), CriteriaOperator.Parse("CMMS = false Or CMMS is null"), "New(Oid)")
    BindXpoGridLookupLinq(BGridLookUpPlanAktivita, GetType(tTypAktivity), tTypAktivity.Fields.Nazov.PropertyName, lQueryHelper, tUloha.Fields.PlanAktivita.PropertyName & "!", {tTypAktivity.Fields.Nazov.PropertyName, "ObrazokAktivity"})
    ' Runs after the grid lookup is bound, once for each of the two activity grids.
    EditUlohaBase.PridajObrazokDoAktivity(BGridLookUpPlanAktivita)
    BindXpoGridLookupLinq(BGridLookUpAktivita,
                          GetType(tTypAktivity), tTypAktivity.Fields.Nazov.PropertyName, lQueryHelper, tUloha.Fields.Aktivita.PropertyName & "!", {tTypAktivity.Fields.Nazov.PropertyName, "ObrazokAktivity"})
    EditUlohaBase.PridajObrazokDoAktivity(BGridLookUpAktivita)

    ' The handler added below also writes the selected priority back to Priorita on every change.
    ' The Disposed handler removes it again.
    BindImageComboBoxEditEnum(ImageComboBoxEditPriorita, GetType(EnumPriorita), "Priorita", False)
    uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), ImageComboBoxEditPriorita, {"prior0", "prior1", "prior2"}, Nothing)
    AddHandler ImageComboBoxEditPriorita.EditValueChanged, AddressOf ImageComboBoxEditPriorita_SelectedIndexChanged
    ' The case type enum depends on the edition. Pravnik and Welnedor use eTypSpisu and every
    ' other edition uses eTypPripadu.
    Dim lTypPripadu As Type = IIf(AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor, GetType(eTypSpisu), GetType(eTypPripadu))

    uPanelGrid.SetImageComboPicturesInColumnEnum(lTypPripadu, ImageComboBoxEditPripadTyp, {"Project_Centre1", "BO_Lead", "BO_servis", "document-check", "zakazka", "reklamacia"}, My.Resources.ResourceManager)
    ' Runs only when the task already has a case. It shows the stored Typ, removes the item with
    ' value -1 so it cannot be chosen, and refreshes the categories for that type.
    If Me.EditUloha.Pripad IsNot Nothing Then
      ImageComboBoxEditPripadTyp.EditValue = Me.EditUloha.Pripad.GetMemberValue("Typ")
      ImageComboBoxEditPripadTyp.OdstranItem(CType(-1, eTypPripadu))
      AktualizujKategorie(Me.EditUloha.Pripad.Typ)
    End If
    ' This overwrites the value set above. For the Pravnik and Welnedor editions it forces Spis
    ' and locks the editor; otherwise it reloads the stored Typ.
    NastavTypPripadu()
    BLabelControlNedokonceneUlohy.Text = String.Empty
    ' Assigns through the property rather than the field, so the setter updates the cost button
    ' caption.
    maUkonPravo = Me.EditUloha.maUkonPravo

  End Sub
  'V prípade že dostane uloha prava na vykonanie ukonu
  Public Property maUkonPravo As Boolean
    Get
      Return _maUkonPravo
    End Get
    Set(Value As Boolean)
      If _oldtexUkont Is Nothing Then _oldtexUkont = DropDownButtonTrovy0.Text
      _maUkonPravo = Value
      DropDownButtonTrovy0.Text = _oldtexUkont & IIf(_maUkonPravo, " *", String.Empty).ToString
    End Set
  End Property
  ''' <summary>
  ''' Has three outcomes. With no case, the editor is cleared. In the Pravnik and Welnedor editions
  ''' it is fixed to Spis and disabled. Otherwise it shows the case's stored Typ.
  ''' </summary>
  Private Sub NastavTypPripadu()
    If Me.EditUloha.Pripad IsNot Nothing Then
      If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
        ImageComboBoxEditPripadTyp.EditValue = eTypSpisu.Spis
        ImageComboBoxEditPripadTyp.Enabled = False
      Else
        ' The stored value is cast to eTypPripadu so the edit value has the enum type of the combo
        ' items.
        ImageComboBoxEditPripadTyp.EditValue = CType(Me.EditUloha.Pripad.GetMemberValue("Typ"), eTypPripadu)
      End If
    Else
      ImageComboBoxEditPripadTyp.EditValue = Nothing
    End If
  End Sub
  Sub MoveBarButtons()
    ' ForceInitialize makes the bar's item links available before they are changed below.
    BarManager.ForceInitialize()
    ' Both buttons are inserted at index 5. The second insert pushes Prilohy to index 6, so
    ' Historia ends up first and starts a new group.
    Link = BarHlavny.ItemLinks.Insert(5, BarButtonPrilohy)
    Link.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    BarButtonPrilohy.Visibility = BarItemVisibility.Always

    Link = BarHlavny.ItemLinks.Insert(5, BarButtonHistoria)
    Link.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    BarButtonHistoria.Visibility = BarItemVisibility.Always
    Link.BeginGroup = True

  End Sub
  ''' <summary>
  ''' Order matters here. Parent links are applied first, then NastavPripad and BindLookUps, which
  ''' read EditUloha.Pripad, and finally the field bindings and masks.
  ''' </summary>
  Private Sub InitProperties()

    MoveBarButtons()
    BGridLookUpPlanAktivita.ZapniPictureButtons = True


    ' Applies only to new tasks. The task is flagged as Uloha, and organization, site, case,
    ' equipment and (for equipment) the technician as responsible person are copied from the
    ' parent. The editors whose values came from the parent are then disabled. A tPripad parent
    ' leaves them enabled, and a parent of any other type adds only the Uloha flag.
    If EditMod = Fw.Win.EditMod.Adding Then
      EditUloha.Uloha = True
      If ParentObject IsNot Nothing Then
        If TypeOf ParentObject Is tOrganizacia Then
          EditUloha.Organizacia = CType(ParentObject, tOrganizacia)
          BGridLookUpEditOrganizacia.Enabled = False
        ElseIf TypeOf ParentObject Is tPrevadzka Then
          EditUloha.Prevadzka = CType(ParentObject, tPrevadzka)
          EditUloha.Organizacia = CType(ParentObject, tPrevadzka).Organizacia
          BGridLookUpEditOrganizacia.Enabled = False
          BLookUpEditPrevadzka.Enabled = False
        ElseIf TypeOf ParentObject Is tPripad Then
          EditUloha.Pripad = CType(ParentObject, tPripad)
          EditUloha.Prevadzka = CType(ParentObject, tPripad).Prevadzka
          EditUloha.Organizacia = CType(ParentObject, tPripad).Organizacia
          EditUloha.Zariadenie = CType(ParentObject, tPripad).Zariadenie
        ElseIf TypeOf ParentObject Is tUloha Then
          EditUloha.Pripad = CType(ParentObject, tUloha).Pripad
          EditUloha.Organizacia = CType(ParentObject, tUloha).Organizacia
          EditUloha.Prevadzka = CType(ParentObject, tUloha).Prevadzka
          EditUloha.Zariadenie = CType(ParentObject, tUloha).Zariadenie
          BGridLookUpEditOrganizacia.Enabled = False
          BLookUpEditPrevadzka.Enabled = False
          BLookUpEditZariadenie.Enabled = False
        ElseIf TypeOf ParentObject Is tZariadenie Then
          EditUloha.Zariadenie = CType(ParentObject, tZariadenie)
          EditUloha.Organizacia = CType(ParentObject, tZariadenie).Organizacia
          EditUloha.Prevadzka = CType(ParentObject, tZariadenie).Prevadzka
          EditUloha.Zodpovedny = CType(ParentObject, tZariadenie).Technik
          BGridLookUpEditOrganizacia.Enabled = False
          BLookUpEditPrevadzka.Enabled = False

        End If

      End If
    End If

    ' Called after the parent links are set, so it also sees a case inherited from a tPripad or
    ' tUloha parent.
    NastavPripad(Me.EditUloha.Pripad IsNot Nothing)

    BindLookUps()

    BindXpoDateEdit(BDateEditZmenene, "Datum")
    BindXpoDateEdit(BDateEditDatum, tUloha.Fields.DatumVytvorenia.PropertyName)
    BindXpoDateEdit(BDateEditZmeneneDo, "DatumDo")
    BindXpoDateEdit(BDateEditTermin, "Termin")
    BindXpoTextEdit(BCalcEditTrvanie, "Trvanie")
    BindXpoTextEdit(BCalcEditCesta, "Cesta")
    BindXpoTextEdit(BTextEditTag, "Tag")
    BindXpoTextEdit(BTextEditZadanie, "Zadanie")
    BindXpoTextEdit(BMemoEditPopisUlohy, "PopisUlohy")
    ' Several editors share one property: Zadanie, PopisUlohy, Termin (date and time editors) and
    ' TerminDo. A change made in one of them appears in its twin through the common data source.
    BindXpoTextEdit(bTextEditPredmet, "Zadanie")
    BindXpoDateEdit(BDateEditZaciatok, "Termin")
    BindXpoTextEdit(BTimeEditZaciatok, "Termin")
    BindXpoDateEdit(BDateEditKoniec, "TerminDo")
    BindXpoTextEdit(BTimeEditKoniec, "TerminDo")

    BindXpoTextEdit(BMemoEditPopisSchodzky, "PopisUlohy")
    BindXpoTextEdit(bTextEditMiesto, "Miesto")
    ' Uses a plain WinForms binding with formatting enabled to EditCollection's PopisAktivity,
    ' instead of the BindXpo helpers.
    BMemoEditKomentar.DataBindings.Add(New System.Windows.Forms.Binding("Text", EditCollection, "PopisAktivity", True))

    ' These masks include hours and minutes, so the date editors keep the time of day, not just
    ' the date.
    DirectCast(BDateEditTermin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy HH:mm"
    BDateEditTermin.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

    DirectCast(BDateEditZmenene.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy HH:mm"
    BDateEditZmenene.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

    DirectCast(BDateEditZmeneneDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy HH:mm"
    BDateEditZmeneneDo.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"

    ' Trvanie is shown with two decimals here. The same property is also bound below to the time
    ' span editor, which updates the source on every property change.
    DirectCast(BCalcEditTrvanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "#,##0.00"
    DirectCast(BCalcEditTrvanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

    BTimeSpanEditTrvanie.DataBindings.Add(New System.Windows.Forms.Binding("EditValueHours", EditCollection, "Trvanie", True, DataSourceUpdateMode.OnPropertyChanged))
    BTimeSpanEditTrvanie.Properties.AllowEditSeconds = False
    BTimeSpanEditTrvanie.Properties.AllowEditMilliseconds = False
    BTimeSpanEditTrvanie.Properties.AllowEditDays = False
    DirectCast(BTimeSpanEditTrvanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "hh:mm"
    DirectCast(BTimeSpanEditTrvanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

    ' "t" is the standard short-time pattern, so the start and end time editors show only the time
    ' part of Termin and TerminDo.
    DirectCast(BTimeEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "t"
    DirectCast(BTimeEditKoniec.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "t"

    BindXpoCheckEdit(BCheckDokoncena, tUloha.Fields.Dokoncene.PropertyName)
    BindXpoCheckEdit(BCheckZadana, tUloha.Fields.Uloha.PropertyName)
    BindXpoCheckEdit(BCheckEditPripomienkaUloha, tUloha.Fields.JePripomienka.PropertyName)
    BindXpoCheckEdit(BCheckEditPriznak1, "Priznak1")
    BindXpoCheckEdit(BCheckEditPripomienka, tUloha.Fields.JePripomienka.PropertyName)
    ' Both duration editors bind to PripomienkaTrvanie on EditObject, matching the two
    ' JePripomienka check boxes above that share one property.
    DurationEditUloha.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditObject, "PripomienkaTrvanie", True, DataSourceUpdateMode.OnPropertyChanged))
    DurationEditPripomienka.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditObject, "PripomienkaTrvanie", True, DataSourceUpdateMode.OnPropertyChanged))
    BindXpoCheckEdit(BCheckEditKalendar, tUloha.Fields.Kalendar.PropertyName)
    BindXpoCheckEdit(BCheckEditCelodenna, tUloha.Fields.CelyDen.PropertyName)

    NastavTreeBarItems(My.Resources.Strom_úlohy)

    SuperToolTipLocalization.SuperToolTipLoadText(barButtonSendMessage)
    ' The cost menu is created and hooked only for the Pravnik and Welnedor editions.
    If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
      lNewButtonMenuTrovy = New ButtonMenuTrovy(BarManagerEdit)
      AddHandler lNewButtonMenuTrovy.ClickMenuTrov, AddressOf BarButtonItem2_ItemClick
    End If
    ' Assigned in every edition. Outside Pravnik and Welnedor, this method does not create the
    ' menu before this assignment.
    DropDownButtonTrovy0.DropDownControl = lNewButtonMenuTrovy
    If AplikaciaData.SpolocneAppData.Cyreza Then

      ' For the Cyreza edition, the participant lookup is bound with no data source here.
      BindXpoLookup(BLookUpEditUcastnik, Data.tSuvisiacaOrganizacia.Fields.CelyNazov.PropertyName, Nothing, "SuvisiacaOrganizacia!", {"CelyNazov", "Popis", "Datum"})
    End If
    ' A case of type Schvaľovanie switches TypLayout before InitSchvalovanie runs.
    If EditUloha.Pripad IsNot Nothing Then
      If EditUloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
        TypLayout = "Schvalovanie"
      End If
    End If
    InitSchvalovanie()

    ' Shown only when one of the two work-report modules is visible. The total adds OdpracovanyCas
    ' only for records with both dates set and the end after the start, so open or inverted
    ' entries do not count.
    If AplikaciaData.DajViditelnost("CrmModulyVykazyPrac") Or AplikaciaData.DajViditelnost("VtzModulyVykazyPrac") Then
      BindXpoLookup(BLookUpEditXnoVykazPrac, Data.tPraca.Fields.PopisPrace.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tPraca), CriteriaOperator.Parse("Uloha = ? ", EditObject.Oid)), "", {Data.tPraca.Fields.PopisPrace.PropertyName})
      BLabelPracaTrvanie.Text = CStr(EditUnitOfWork.Evaluate(GetType(Data.tPraca),
      CriteriaOperator.Parse("Sum(OdpracovanyCas)"),
      CriteriaOperator.Parse("Uloha = ? AND DatumKoniec IS NOT NULL AND DatumZaciatok IS NOT NULL AND DatumKoniec > DatumZaciatok", EditUloha)))
    End If

  End Sub
  ''' <summary>
  ''' Both branches open the object tree. The Zenrolia edition flag is passed as the last argument.
  ''' </summary>
  Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
    If AplikaciaData.SpolocneAppData.Zenrolia Then
      frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, True)
    Else
      frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
    End If

  End Sub
  ''' <summary>
  ''' Skipped in design mode. Any value that is not an enum, such as a cleared editor, stores
  ''' Nothing in Priorita.
  ''' </summary>
  Private Sub ImageComboBoxEditPriorita_SelectedIndexChanged(sender As Object, e As System.EventArgs)
    If Not Fw.Base.Systemove.IsDesignMode Then
      If Not TypeOf ImageComboBoxEditPriorita.EditValue Is System.Enum Then
        EditObject.SetMemberValue("Priorita", Nothing)
      Else
        EditObject.SetMemberValue("Priorita", ImageComboBoxEditPriorita.EditValue)
      End If
    End If
  End Sub
  ''' <summary>
  ''' Gives Friend callers access to InitPanels.
  ''' </summary>
  Friend Sub SetGridPanels()
    InitPanels()
  End Sub

  ''' <summary>
  ''' Removes the handlers added in BindLookUps and InitProperties. The menu is checked for Nothing
  ''' because only the Pravnik and Welnedor editions create it.
  ''' </summary>
  Private Sub EditUloha_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    If Not IsDisposed Then
      RemoveHandler ImageComboBoxEditPriorita.EditValueChanged, AddressOf ImageComboBoxEditPriorita_SelectedIndexChanged
      If lNewButtonMenuTrovy IsNot Nothing Then
        RemoveHandler lNewButtonMenuTrovy.ClickMenuTrov, AddressOf BarButtonItem2_ItemClick
      End If
      lNewButtonMenuTrovy = Nothing
    End If


  End Sub

End Class
