' Sets up the organization edit form by binding its controls to properties of the edited
' organization through the framework's Bind helpers. Lookup lists come from XPO views and
' collections created on the form's EditUnitOfWork, so the choices are read in the same unit of
' work that holds the edited object. Installation flags on SpolocneAppData and global settings
' under Nastavenia.Global decide which fields are bound, shown, hidden or read-only. Access rights
' are checked first and may switch the form to view mode. The address, person and number panels
' and the tree items are set up last.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Class EditOrganizaciaN
    Inherits Fw.Win._frmEditDetail
    ''' <summary>
    ''' Works in a fixed order: the view-mode decision comes before any binding, and the closing
    ''' helpers run only after every field is bound. Controls that are hidden or skipped by a flag
    ''' are left unbound, so editing them changes nothing on the object.
    ''' </summary>
    Private Sub InitProperties()
        ' When editing the own organization, a user whose Pristup result for this right is 0 gets
        ' view mode only. If AplikaciaData or AktualnyUzivatel is Nothing, the null-conditional
        ' chain yields Nothing, the condition is not True, and the current mode stays.
        If JeVlastnaOrganizacia AndAlso AplikaciaData?.AktualnyUzivatel?.Pristup("FENREVEL_ZmenaVlastnejOrganizacie") = 0 Then EditMod = Fw.Win.EditMod.Zobrazenie

        'Adresy
        UPanelAdresaPostova.InitProperties(Me, EditObjectOrganizacia.Adresy, "PostovaAdresa")
        UPanelAdresaFakturacna.InitProperties(Me, EditObjectOrganizacia.Adresy, "FakturacnaAdresa")

        'Hlavicka
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BTextEditICO, "ICO")
        BindXpoTextEdit(BTextEditDIC, "DIC")
        BindXpoTextEdit(BTextEditRegCis, "ICDPH")
        ' The z_r1 field is bound and its layout item shown only in debug mode. In other builds it
        ' stays unbound with the layout's default visibility.
        If Systemove.IsDebugMode Then
            BindXpoTextEdit(BTextEditZr1, "z_r1")
            LayoutControlZr1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Passing Nothing for both GetView arguments lists every row of the type, with no filter.
        BindXpoLookupView(BLookUpStav, "Stav", GetView(Of tStavKontaktu)(Nothing, Nothing), "Stav!", {"Stav"}, 0)
        BindXpoLookupView(BLookUpTypOrganizacie, "Typ", GetView(Of tTypOrganizacie)(Nothing, Nothing), "TypOrganizacie!", {"Typ"}, 0)
        BindXpoLookupView(BLookUpDolezitost, "Nazov", GetView(Of tDolezitostKontaktu)(Nothing, Nothing), "Dolezitost!", {"Nazov"}, 0)
        BindXpoCheckEdit(BCheckEditNeplatny, "Neplatny")
        BindXpoCheckEdit(BCheckEditPovolDuplICO, "NekotrolovatDuplicituICO")
        ' AktualizujDodod is bound here under an installation flag and again at the global
        ' VfpEcoSunAktualizovatDodod setting further down. When both apply, two checkboxes edit
        ' the same property.
        If ADE.SpolocneAppData.Pelvino Then
            BindXpoCheckEdit(BCheckEditAktualizujDodod, "AktualizujDodod")
        End If

        BindXpoLookupView(BLookUpZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(Nothing), "Priradeny!", {"LoginMeno"}, 0)
        BindXpoLookupView(BLookUpEditXpcPravnaForma, "PravnaForma", GetView(Of tPravnaForma)(Nothing, Nothing), "PravnaForma!", {"PravnaForma"}, 0)
        BindImageComboBoxEditEnum(BLookUpPravnySubjekt, GetType(EnumPravnySubjekt), "PravnySubjekt", False)
        BindXpoCheckEdit(BCheckEditNekontrolovatICO, "NekontrolovatICO")

        BindImageComboBoxEditEnum(BLookUpEnumTypPartnera, GetType(EnumTypPartnera), "TypPartnera", False)
        BindXpoLookup(BLookUpEditXnoFyzickaOsoba, "CeleMeno", EditObjectOrganizacia.Osoby, "FyzickaOsoba!", "PriezviskoMenoTitul")
        BindXpoLookup(BLookUpEditXnoHS, "CisloNazov", New XPCollectionSun(EditUnitOfWork, GetType(tHS)), "HS!", "Cislo", "Nazov")
        BindXpoLookupView(BLookUpSkupinaPartnerov, "SkupOd", GetView(Of tSkupinaPartnerov)(Nothing, Nothing), "SkupinaPartnerov!", {"SkupOd"}, 0)
        BindXpoLookupView(BLookUpOrgJed, "OrgJed", GetView(Of tOrganizacnaJednotka)(Nothing, Nothing), "OrganizacnaJednotka!", {"OrgJed"}, 0)
        ' Defaults to showing Nazov in categories 1–4. Category 4 gives its search columns as
        ' literal names, while 1–3 take them from Fields metadata, so renaming a property updates
        ' only the first three.
        Dim browseFieldsKategorie As String = "Nazov"
        ' With Garmedex the lookup shows Kod instead of Nazov. Both columns stay searchable for
        ' categories 1–4 either way.
        If ADE.SpolocneAppData.Garmedex Then browseFieldsKategorie = "Kod"
        BindXpoLookupView(BLookUpSkupina1, browseFieldsKategorie, GetView(Of tKategoriaKontaktu1)(Nothing, Nothing), "Kategoria1!", {tKategoriaKontaktu1.Fields.Kod.PropertyName, tKategoriaKontaktu1.Fields.Nazov.PropertyName}, 0)
        BindXpoLookupView(BLookUpSkupina2, browseFieldsKategorie, GetView(Of tKategoriaKontaktu2)(Nothing, Nothing), "Kategoria2!", {tKategoriaKontaktu2.Fields.Kod.PropertyName, tKategoriaKontaktu2.Fields.Nazov.PropertyName}, 0)
        BindXpoLookupView(BLookUpSkupina3, browseFieldsKategorie, GetView(Of tKategoriaKontaktu3)(Nothing, Nothing), "Kategoria3!", {tKategoriaKontaktu3.Fields.Kod.PropertyName, tKategoriaKontaktu3.Fields.Nazov.PropertyName}, 0)
        BindXpoLookupView(BLookUpSkupina4, browseFieldsKategorie, GetView(Of tKategoriaKontaktu4)(Nothing, Nothing), "Kategoria4!", {"Kod", "Nazov"}, 0)
        BindXpoLookupView(BLookUpZdroj, "Zdroj", GetView(Of tZdrojKontaktu)(Nothing, Nothing), "ZdrojKontaktu!", {"Zdroj"}, 0)
        BindXpoLookupView(BLookUpEditXpcDoprava, "Nazov", GetView(Of tDoprava)(Nothing, Nothing), "Doprava!", {"Nazov"}, 0)
        ' Activities are sorted by Nazov ascending before binding, so the checked list appears
        ' alphabetical. Nazov is displayed and each row's Oid is what CinnostiOid stores.
        Dim cbCinnosti As New XPCollectionSun(Of tCinnostOrganizacie)(EditUnitOfWork)
        cbCinnosti.Sorting = New SortingCollection(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        BindCheckedComboBox(BCheckedComboBoxEditCinnosti, cbCinnosti, "Nazov", "Oid", "CinnostiOid")

        ' The web shop controls are bound only when the module is visible and at least one shop
        ' exists with TypSpracovania other than Generator. Otherwise the checkbox and the list
        ' stay unbound.
        If ADE.DajViditelnost("FenrevelModulyWebObchod") Then
            Dim xpcWebObchody As New XPCollectionSun(Of tWebObchod)(EditUnitOfWork, CriteriaOperator.Parse($"{NameOf(tWebObchod.TypSpracovania)}<>?", tWebObchod.eTypSpracovania.Generator))
            If xpcWebObchody.Count > 0 Then
                xpcWebObchody.Sorting = New SortingCollection(New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
                BindXpoCheckEdit(BCheckEditWebObchod, "WebObchod")
                BCheckedComboBoxEditWebObchody.Properties.DataSource = xpcWebObchody
                BCheckedComboBoxEditWebObchody.Properties.ValueMember = "Oid"
                BCheckedComboBoxEditWebObchody.Properties.DisplayMember = "KodNazov"
                ' Binds EditValue to the WebObchody property of EditCollection with formatting
                ' enabled, so the checked shop Oids flow to the edited record.
                BCheckedComboBoxEditWebObchody.DataBindings.Add(New Binding("EditValue", EditCollection, "WebObchody", True))
                ' Runs the checkbox's change handler once by hand so the state it sets matches the
                ' loaded value before any user edit. It is called with Nothing as event args, so
                ' the handler must not rely on e.
                BCheckEditWebObchod_EditValueChanged(BCheckEditWebObchod, Nothing)
            End If
        End If
        BindXpoTextEdit(BSpinEditSplatnost, "DobaSplatnosti")
        BindXpoTextEdit(BSpinEditPrekrocenyODni, "PrekrocenyODni")
        ' The paid-credit field and its tooltip are bound only under the matching installation
        ' flag.
        If ADE.SpolocneAppData.RALRAREX Then
            BindXpoTextEdit(BSpinEditKreditUhradene, "KreditUhradene")
            BSpinEditKreditUhradene.ToolTip = My.Resources.Pro_EditOrganizaciaN_PocetVyjazdovUskutocnenychZaPredoslyKvartalKtorePrevysujuPredplatenyVyhradeny
        End If
        BindImageComboBoxEditEnum(BEnumGridLookUpEditVydavatZaCenu, GetType(eAkaCenaOP), "AkaCena", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditKredObmFA, GetType(eKreditObmedzenie), "KreditObmedzenieFA", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditKredObmOBJ, GetType(eKreditObmedzenie), "KreditObmedzenieOBJ", False)
        BindXpoTextEdit(BSpinEditKredit, "Kredit")
        BindXpoTextEdit(BSpinEditPrekrocenyKredit, "PrekrocenyKredit")
        BindImageComboBoxEditEnum(BImageComboBoxEditKreditNevysporiadaneUhrady, GetType(eKreditObmedzenieNevysporiadaneZalohy), "KreditNevysporiadaneZalohy", False)
        BindXpoCheckEdit(BCheckEditLenPrednastavenyTyp, "DokladyLenNaPrednastavenyTyp")
        BindXpoCheckEdit(BCheckEditNedavatDoPrikazuGlobalne, "NedavatDoPrikazu")
        BindXpoCheckEdit(BCheckEditIndKredit, "IndividualnyKredit")
        BindXpoCheckEdit(BCheckEditZakazPredajFA, "ZakazanyPredajFA")
        BindXpoCheckEdit(BCheckEditVystavitFaLenAkPFA, "DovolitFALenAkPFA")
        BindXpoCheckEdit(BCheckEditNevybaviťObjPfa, "NevybavitObjPfa")
        BindXpoCheckEdit(BCheckEditDuplicitnyVS, "PovolitDuplicitnyVS")
        BindXpoCheckEdit(BCheckEditParagraf68d, "Paragraf68d")
        ' The Paragraf68d checkbox is bound but its layout content is hidden, so the value is
        ' loaded and kept on the object without being shown.
        BLayoutControlItemParagraf68d.ContentVisible = False
        BindXpoCheckEdit(BCheckEditNeposielatUpomienky, "NeposielatUpomienky")
        BindXpoCheckEdit(BCheckEditPripocitajNevybaveneObj, "PripocitatNevybaveneObj")
        BindXpoCheckEdit(BCheckEditPosielatFakturyElektronicky, "PosielatFakturyElektronicky")
        BindXpoTextEdit(BTextEditUMR, "CisloMandatu")
        BindXpoDateEdit(BDateEditDatumMandatu, "DatumMandatu")
        ' Called only after all credit and limit fields above are bound, so whatever it switches
        ' acts on controls that already carry the object's values.
        PrepniIndividualneKredity()
        BindXpoLookupView(BLookUpEditXnoObratZlava, "Nazov", GetView(Of tZlavaObratova)(Nothing, Nothing), "ObratovaZlavaId!", {"Nazov"}, 0)
        BindXpoTextEdit(BSpinEditZlavaOdberatela, "OdberatelskaZlava")
        BindXpoTextEdit(BTextEditObchReg, "ObchodnyRegister")
        ' SetParams links the commercial register text field to tObchodnyRegister using its Nazov
        ' column, and MaxLength then caps typed input at 120 characters.
        BTextEditObchReg.SetParams(GetType(tObchodnyRegister), "Nazov", Nothing)
        BTextEditObchReg.Properties.MaxLength = 120

        ' Each of the four document-type lookups lists types of one movement type (VE, PE, OD_PFV,
        ' OV_PFD) whose Neplatny is null or False. A type with Neplatny never set counts as valid.
        BindXpoLookupViewGuid(BLookUpEditTypVE, "KodNazov", GetView(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.VE), Nothing), "TypDokladuVE", {"KodNazov"}, 0)
        BindXpoLookupViewGuid(BLookUpEditTypPE, "KodNazov", GetView(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.PE), Nothing), "TypDokladuPE", {"KodNazov"}, 0)
        BindXpoLookupViewGuid(BLookUpEditTypOD, "KodNazov", GetView(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.OD_PFV), Nothing), "TypDokladuOD", {"KodNazov"}, 0)
        BindXpoLookupViewGuid(BLookUpEditTypOV, "KodNazov", GetView(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.OV_PFD), Nothing), "TypDokladuOV", {"KodNazov"}, 0)
        BindImageComboBoxEditEnum(BLookUpEditDphVypocet, GetType(eDphVypocetOP), "DphVypocet", False)

        ' The main account is picked only from the edited organization's own BankoveUcty.
        ' NeplatnyUcet is among the displayed columns, so invalid accounts still appear in the
        ' list.
        BindXpoLookup(BLookUpEditXnoHlBanUcet, "IBANformat", EditObjectOrganizacia.BankoveUcty, "HlavnyUcet!", "CisloUctu", "IBANformat", "BankUstav.Kod", "BankUstav.Skratka", "NeplatnyUcet")
        ' Accounts for documents are filtered to those whose Organizacia is the unit of work's own
        ' organization. Without one, the control is disabled and left unbound. The CType throws
        ' InvalidCastException if EditUnitOfWork is not a UnitOfWorkEcoSun.
        If CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia IsNot Nothing Then
            BindXpoLookupViewGuid(BLookUpEditXpcVlastnyBU, "IBANformat", GetView(Of tBankovyUcet)(CriteriaOperator.Parse($"{NameOf(tBankovyUcet.Organizacia)} = ?", CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia.Oid), Nothing), "UcetNaDoklady", {"IBANformat"}, 0)
        Else
            BLookUpEditXpcVlastnyBU.Enabled = False
        End If
        BindXpoLookupViewGuid(BLookUpEditXpcMena, "KodMeny", GetView(Of tMena)(Nothing, Nothing), "MenaNaDoklady", {"KodMeny", "Nazov"}, 0)
        ' The account list is limited by the criteria from DajCriteriaAnalytUcet. Both Ucet and
        ' Nazov are searchable.
        BindXpoLookupView(BLookUpEditUcet, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), $"{NameOf(tOrganizacia.Ucet)}!", {"Ucet", "Nazov"}, 0)

        ' Only workflow types whose Agenda is FaktúryDošlé are offered for invoice approval.
        BindXpoLookupView(BLookUpEditXpcSchvalovanieFD, "Nazov", GetView(Of tWfsTyp)(CriteriaOperator.Parse($"{NameOf(tWfsTyp.Agenda)}=?", eWfsAgenda.FaktúryDošlé), Nothing), $"{NameOf(tOrganizacia.TypWfsFD)}!", {"Nazov"}, 0)

        BindImageComboBoxEditEnum(BImageComboBoxEditFormaUhrady, GetType(eFormaUhradyOrg), "FormaUhrady", False)
        ' Four payment forms are removed from the list after binding. The remaining
        ' eFormaUhradyOrg values stay selectable.
        BImageComboBoxEditFormaUhrady.OdstranItem(eFormaUhradyOrg.DOB, eFormaUhradyOrg.Kurier, eFormaUhradyOrg.Sporo, eFormaUhradyOrg.VlastíZákazník)
        BindXpoTextEdit(BCalcEditPercentoSkonta, "SkontoPercento")
        BindXpoTextEdit(BCalcEditPriUhradeXDni, "SkontoDni")
        BindImageComboBoxEditEnum(BImageComboBoxEditSkontoDatum, GetType(eSkontoDatum), "SkontoDatum", False)
        BindImageComboBoxEditEnum(BComboBoxEditIsDocHladanie, GetType(eIsDocHladanie), "IsDocHladanie", False)
        BindImageComboBoxEditEnum(BComboBoxEditIsDocCisloKarty, GetType(eIsDocKarta), "IsDocCisloKarty", False)
        BindImageComboBoxEditEnum(BComboBoxEditIsDocKatalogoveCislo, GetType(eIsDocKarta), "IsDocKatalogoveCislo", False)
        ' For the own organization, the own-bank-account item is hidden, since it would point at
        ' itself.
        If JeVlastnaOrganizacia Then BLayoutControlItemVlastnyBU.ContentVisible = False
        ' The non-short-circuit And evaluates both settings. The approval field is hidden only
        ' when both approval modules are off.
        If Not ADE.Nastavenia.Global.ProModulySchvalovanie And Not ADE.Nastavenia.Global.CrmModulySchvalovanie Then laySchvalovanieFD.ContentVisible = False

        BindXpoTextEdit(BTextEditSkrNazov, "SkratenyNazov")
        BindXpoTextEdit(BTextEditID, "IdOrganizacie")
        ' With AldeRix the partner field is hidden and never bound.
        If AplikaciaData.SpolocneAppData.AldeRix Then
            LayoutControlItemPartner.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            ' The partner search lists every organization from GetQuery and searches by name and
            ' full postal address.
            BindSearchLookUpEditLinq(BGridLookUpEditXnoPartner, tOrganizacia.Fields.Nazov.PropertyName, GetQuery(Of tOrganizacia)(), "Partner!", {tOrganizacia.Fields.Nazov.PropertyName, "PostovaAdresa.CelaAdresa"}, 750, 0)
        End If
        BindXpoTextEdit(BHyperLinkEditWeb, "Web")
        ' When the global setting is off, the second AktualizujDodod checkbox is disabled, hidden
        ' and unbound.
        If ADE.Nastavenia.Global.VfpEcoSunAktualizovatDodod Then
            BindXpoCheckEdit(BCheckAktOASIS, "AktualizujDodod")
            LayoutControlAktualizovatOASIS.ContentVisible = True
        Else
            BCheckAktOASIS.Enabled = False
            LayoutControlAktualizovatOASIS.ContentVisible = False
        End If
        BindXpoTextEdit(BTextEditRozvozVarA, "RozvozVarA")
        BindXpoTextEdit(BTextEditLinkaVarA, "LinkaVarA")
        BindXpoTextEdit(BCalcEditPoradieVarA, "PoradieVarA")
        BindXpoTextEdit(BTextEditEDIFakturacneMiesto, "EDIFakturacneMiesto")

        BindXpoTextEdit(BTextEditBriletorCislo, "BriletorCislo")
        BindImageComboBoxEditEnum(BImageComboBoxEditBRILETORForma, GetType(eBRILETOR), "BriletorForma", False)

        BindXpoTextEdit(BTextEditEAN, "EAN")
        BindXpoLookupView(BLookUpEditXpcStavNorritec, "Nazov", GetView(Of tStavSaldo)(Nothing, Nothing), "StavSaldo!", {"Nazov"}, 0)

        If ADE.SpolocneAppData.Pelmevex Then
            BindXpoTextEdit(BTextEditText1, "Text1")
            BindXpoTextEdit(BTextEditText2, "Text2")
            BindXpoTextEdit(BTextEditText3, "Text3")
            BindXpoTextEdit(BTextEditText4, "Text4")
            BindXpoTextEdit(BTextEditText5, "Text5")
        Else
            ' Outside Pelmevex the five text fields are hidden and left unbound.
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {BLayoutControlItemText1, BLayoutControlItemText2, BLayoutControlItemText3, BLayoutControlItemText4, BLayoutControlItemText5}, False, False)
        End If

        BindXpoTextEdit(BTextEditESWID, "EswID")
        BindXpoCheckEdit(BCheckZakAktivacia, "ZakazanaAktivacia")
        BindXpoTextEdit(BTextEditTag1, tOrganizacia.Fields.Tag1.PropertyName)

        BindXpoLookupView(BLookUpEditXpcProfesia, "Nazov", GetView(Of tProfesia)(Nothing, Nothing), "HlavnaOsoba.Profesia!", {"Nazov"}, 0)

        ' Annual turnover uses the mask for display as well as for editing, with two decimals. For
        ' example, 1234567.5 appears as 1 234 567.50, with the culture's decimal separator.
        BindXpoTextEdit(BCalcEditObratRocny, tOrganizacia.Fields.ObratRocny.PropertyName)
        BCalcEditObratRocny.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditObratRocny.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditObratRocny.Properties.Precision = 2

        ' Same mask and precision as the annual turnover field, so the three turnover figures line
        ' up.
        BindXpoTextEdit(BCalcEditObratMinRocny, tOrganizacia.Fields.ObratMinRocny.PropertyName)
        BCalcEditObratMinRocny.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditObratMinRocny.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditObratMinRocny.Properties.Precision = 2

        BindXpoTextEdit(BCalcEditObratPredMinRocny, tOrganizacia.Fields.ObratPredMinRocny.PropertyName)
        BCalcEditObratPredMinRocny.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditObratPredMinRocny.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditObratPredMinRocny.Properties.Precision = 2

        ' TopKlient is bound only under the matching installation flag. Otherwise its checkbox
        ' edits nothing.
        If ADE.SpolocneAppData.Brarotor Then
            BindXpoCheckEdit(BCheckEditTopKlient, "TopKlient")
        End If

        If ADE.SpolocneAppData.Quavazo Then
            BindXpoCheckEdit(BCheckEditGenerovatPenale, "GenerovatPenale")
            ' The penalty checkbox is visible only under Quavazo and stays hidden otherwise.
            BLayoutControlItemGenerovatPenale.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemGenerovatPenale.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' All five ratings are bound first. With RozsireneSchvalovanie on, they become read-only,
        ' so values are shown but cannot be changed here. The CType requires AplikaciaData to be
        ' an AplikaciaDataEcosun.
        BindXpoRatingControl(RatingControl1, "Rating1")
        BindXpoRatingControl(RatingControl2, "Rating2")
        BindXpoRatingControl(RatingControl3, "Rating3")
        BindXpoRatingControl(RatingControl4, "Rating4")
        BindXpoRatingControl(RatingControl5, "Rating5")
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RozsireneSchvalovanie Then
            RatingControl1.Properties.ReadOnly = True
            RatingControl2.Properties.ReadOnly = True
            RatingControl3.Properties.ReadOnly = True
            RatingControl4.Properties.ReadOnly = True
            RatingControl5.Properties.ReadOnly = True
        End If

        BindXpoTextEdit(BButtonEditMultiLineUpozornenieOpf, "UpozornenieOPF")
        ' The buttons are cleared after binding, leaving the multi-line warning field as plain
        ' text input.
        BButtonEditMultiLineUpozornenieOpf.Properties.Buttons.Clear()

        ' UPanelCisla1 must be initialized before UPanelOsoba1, which receives it, along with the
        ' Osoby collection and the HlavnaOsoba property.
        UPanelCisla1.InitProperties(Me)
        UPanelOsoba1.InitProperties(Me, EditObjectOrganizacia.Osoby, "HlavnaOsoba", UPanelCisla1)
        NastavMini()
        SetGridPanels()
        ' Runs after all bindings, with the resource string as the tree bar's caption text.
        NastavTreeBarItems(My.Resources.Strom_organizácie)

    End Sub
End Class
