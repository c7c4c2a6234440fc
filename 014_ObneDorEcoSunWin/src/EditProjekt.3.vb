' InitProperties prepares the project edit form before it is shown. For a new record it first
' fills in the organization and other links, either from a project form whose lookup opened this
' one or from ParentObject. It then builds the filtered state and category collections and binds
' each editor to a property of the edited object. Many bindings depend on customer flags in
' AplikaciaData.SpolocneAppData, and some editors are reused for different properties under
' different flags. It ends by calling InitByCustomer, SetGridPanels and NastavTreeBarItems.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering


Partial Public Class EditProjekt
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Reads EditMod, ParentObject, EditObjectProjekt and EditUnitOfWork throughout, so these must
    ''' already be set when it runs.
    ''' </summary>
    Private Sub InitProperties()
        BGridLookUpEditPrevadzka.VypniEditTlacitka = True
        BGridLookUpEditZariadenie.VypniEditTlacitka = True

        ' Prefilling happens only for new records; an existing project keeps the links it was
        ' saved with.
        If Me.EditMod = EditMod.Novy Then
            If EDP.ParentControl IsNot Nothing Then
                ' This handles a new project opened from a bGridLookUpEditXno lookup. If that
                ' lookup sits on another EditProjekt form, the organization chosen there is copied
                ' into this project.
                If (TypeOf (EDP.ParentControl) Is bGridLookUpEditXno) Then
                    Dim form As System.Windows.Forms.Form = DirectCast(EDP.ParentControl, bGridLookUpEditXno).FindForm
                    ' A DBNull organization on the calling form skips the copy, so an empty
                    ' selection leaves Organizacia unset instead of failing the Oid lookup.
                    If TypeOf (form) Is EditProjekt AndAlso Not Equals(DirectCast(form, EditProjekt).BGridLookUpEditOrganizacia.EditValue, DBNull.Value) Then
                        ' The object is fetched by Oid through this form's own EditUnitOfWork, so
                        ' the assigned organization belongs to the session that will save this
                        ' project.
                        EditObjectProjekt.Organizacia = EditUnitOfWork.GetObjectByOid(DirectCast(form, EditProjekt).BGridLookUpEditOrganizacia.EditValue)
                    End If
                End If
            End If

            If ParentObject IsNot Nothing Then ' Toto pri reload tabusNegocke padalo.lebo potom uz nema parenta a objekt projektu ma parenta organizaciu
                ' This runs after the lookup prefill, so a tOrganizacia or tPrevadzka parent
                ' replaces an organization copied above. Only the first matching parent type
                ' applies.
                If TypeOf (ParentObject) Is tOrganizacia Then
                    EditObjectProjekt.Organizacia = DirectCast(ParentObject, tOrganizacia)
                ElseIf TypeOf (ParentObject) Is tPrevadzka Then
                    ' A branch parent sets both the branch and the branch's own organization,
                    ' which keeps the two links consistent.
                    EditObjectProjekt.Prevadzka = DirectCast(ParentObject, tPrevadzka)
                    EditObjectProjekt.Organizacia = DirectCast(ParentObject, tPrevadzka).Organizacia
                ElseIf TypeOf (ParentObject) Is tOsoba Then
                    EditObjectProjekt.Osoba = DirectCast(ParentObject, tOsoba)
                ElseIf TypeOf (ParentObject) Is tZariadenie Then
                    EditObjectProjekt.Zariadenie = DirectCast(ParentObject, tZariadenie)
                ElseIf TypeOf (ParentObject) Is tPripad Then
                    EditObjectProjekt.Pripad = DirectCast(ParentObject, tPripad)
                End If
            End If
        End If

        BindXpoDateEdit(BDateEditDatum1, "Datum1")
        BindXpoDateEdit(BDateEditDatum2, "Datum2")
        BindXpoDateEdit(BDateEditDatum3, "Datum3")

        ' Under Telvinor every state is offered, unsorted. Other setups see only the states of the
        ' project's Typ plus those with Typ -1, sorted by Stav.
        If AplikaciaData.SpolocneAppData.Telvinor Then
            StavXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tStavPripadu))
        Else
            StavXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tStavPripadu), CriteriaOperator.Parse("Typ=? Or Typ=-1", EditObjectProjekt.Typ), New SortProperty("Stav", DevExpress.Xpo.DB.SortingDirection.Ascending))
        End If
        ' Categories filter on the project's Typ without the Typ -1 fallback used for states, and
        ' the empty SortProperty array leaves them unsorted. Typ is read only at this point, and
        ' nothing in this method rebuilds these collections.
        KategoriaXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPripadu), CriteriaOperator.Parse("Typ=?", EditObjectProjekt.Typ), New SortProperty() {})
        Kategoria2XPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaPripadu2), CriteriaOperator.Parse("Typ=?", EditObjectProjekt.Typ), New SortProperty() {})
        ' The sub-category collections are not filtered here; their choices are narrowed by the
        ' cascading setup further down.
        podKategoriaXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tPodKategoriaPripadu))
        podpodKategoriaXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tPodPodKategoriaPripadu))
        podpodKategoria2XPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tPodPodKategoriaPripadu2))

        BindXpoTextEdit(BTextEditPopis, "Popis")
        ' The path binds through the linked organization, so this shows the ICO of whatever
        ' organization the project currently points to.
        BindXpoTextEdit(BTextEditICO, "Organizacia.ICO")
        BindXpoTextEdit(BTextEditPopis2, "Popis2")
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditCisloFaktury, "CisloFaktury")
        ' The property name comes from tPripad.Fields instead of a string literal, so a renamed
        ' property shows up as a compile error.
        BindXpoTextEdit(BTextEditTag1, tPripad.Fields.Tag1.PropertyName)
        ' These Cyreza bindings share several editors with the ElneNex, Brarotor and Telvinor
        ' blocks below.
        If AplikaciaData.SpolocneAppData.Cyreza Then
            BindXpoTextEdit(BDateEditdatumPoziadavky, "DatumPoziadavky")
            BindXpoTextEdit(BDateEditDatumVKzaciatok, "DatumVkZaciatok")
            BindXpoTextEdit(BDateEditDatumVKkoniec, "DatumVkKoniec")
            BindXpoTextEdit(BDateEditDatumZmlZaciatok, "DatumZmlZaciatok")
            BindXpoTextEdit(BDateEditdatumZmlKoniec, "DatumZmlKoniec")
            BindXpoTextEdit(BDateEditDatumDodania, "DatumDodania")
            BindXpoTextEdit(BCalcEditSplatnostFa, "SplatnostFa")
            BindXpoTextEdit(BCalcEditVypovednaLehota, "VypovednaLehota")
            ' For a personal agency, the winner lookup shows the contact person's full name;
            ' otherwise it shows CelyNazov. In both cases no data source is passed.
            If AplikaciaData.SpolocneAppData.PersonalnaAgentura Then
                BindXpoLookup(BLookUpEditVitaz1, "KontaktOsoba.CeleMeno", Nothing, "VitazVK!", New String() {"KontaktOsoba.CeleMeno", "Popis", "Datum"})
            Else
                BindXpoLookup(BLookUpEditVitaz1, "CelyNazov", Nothing, "VitazVK!", New String() {"CelyNazov", "Popis", "Datum"})
            End If
            BindXpoTextEdit(BDateEditDatumZmlParafa, "DatumZmlParafa")
            BindXpoTextEdit(BCalcEditVyskaUspory, "VyskaUspory")
            BindXpoTextEdit(BTextEditCisloNP, "CisloNP")
            ' The purchase requester lookup gets its own tZiadatelNakupu collection, listed by
            ' first and last name.
            BindXpoLookup(BLookUpEditXpcZiadatelNakupu, "PriezviskoMeno", New XPCollectionSun(EditUnitOfWork, GetType(tZiadatelNakupu)), "ZiadatelNakupu!", New String() {"Meno", "Priezvisko"})
        End If

        ' Both flags are tested, and the supplier rating is bound when either one is set.
        If AplikaciaData.SpolocneAppData.Cyreza Or AplikaciaData.SpolocneAppData.ES Then
            BindXpoTextEdit(BTextEditHodnotenieDodavatela, "HodnotenieDodavatela")
        End If

        ' The editors bound here are also used by the Cyreza, Brarotor and Obdalio blocks, but for
        ' other properties: for example, BCheckEditBarter holds PodpisanaZmluva here and Barter
        ' under Brarotor, and BCalcEditSplatnostFa holds Vynosy4 here and SplatnostFa under Cyreza. If
        ' this flag is combined with those, the same editor gets bound to two different
        ' properties.
        If AplikaciaData.SpolocneAppData.ElneNex Then 'Musi byt exclusive
            BindXpoTextEdit(BDateEditdatumZmlKoniec, "DatumZmlKoniec")
            BindXpoCheckEdit(BCheckEditBarter, "PodpisanaZmluva")
            BindXpoCheckEdit(BCheckEditCynobex, "UhradenaZabezpeka")
            BindXpoCheckEdit(BCheckEditMedialnaPodpora, "VratenaZabezpeka")
            BindXpoTextEdit(BCalcEditSirkaRole, "Naklady3")
            BindXpoTextEdit(BCalcEditBalenie, "Naklady4")
            BindXpoTextEdit(BCalcEditLimitSpotovDen, "Vynosy3")
            BindXpoTextEdit(BCalcEditSplatnostFa, "Vynosy4")
        End If


        ' Brarotor binds BCheckEditBarter, BCheckEditCynobex, BCheckEditMedialnaPodpora and
        ' BCalcEditLimitSpotovDen to the properties that match their names.
        If AplikaciaData.SpolocneAppData.Brarotor Then
            BindXpoDateEdit(BDateEditDatumFaktura, "DatumFaktura")
            BindXpoDateEdit(BDateEditDatumZalohovaFaktura, "DatumZalohovaFaktura")
            BindXpoTextEdit(BTextEditNazovSpotu, "NazovSpotu")
            BindXpoTextEdit(BCalcEditDlzkaSpotu, "DlzkaSpotu")
            BindXpoTextEdit(BTextEditFakturacnyText, "FakturacnyText")
            BindXpoCheckEdit(BCheckEditBarter, "Barter")
            BindXpoCheckEdit(BCheckEditCynobex, "Cynobex")
            BindXpoCheckEdit(BCheckEditMedialnaPodpora, "MedialnaPodpora")
            BindXpoTextEdit(BCalcEditCiastkovaSumaBezDPH, "CiastkovaSumaBezDPH")
            BindXpoCheckEdit(BCheckEditViacnasobnaFakturacia, "ViacnasobnaFakturacia")
            BindImageComboBoxEditEnum(BEnumGridLookUpEditCinnostGrafika, GetType(eCinnostGrafika), "CinnostGrafika", False)
            BindXpoTextEdit(BCalcEditLimitSpotovDen, "LimitSpotovDen")
        End If


        ' Obdalio reuses BCalcEditSirkaRole and BCalcEditBalenie for their namesake properties,
        ' which ElneNex binds to Naklady3 and Naklady4.
        If AplikaciaData.SpolocneAppData.Obdalio Then
            BindXpoTextEdit(BTextEditVazba, "Vazba")
            BindXpoTextEdit(BTextEditDalsieSpracovanie, "DalsieSpracovanie")
            BindXpoTextEdit(BCalcEditSirkaRole, "SirkaRole")
            BindXpoTextEdit(BCalcEditBalenie, "Balenie")
            BindXpoTextEdit(BTextEditCisloFarby, "CisloFarby")
            BindXpoTextEdit(BTextEditCasTrasa, "CasTrasa")
            BindXpoTextEdit(BTextEditTrasa, "Trasa")
            BindXpoTextEdit(BCalcEditHrubka, "Hrubka")
            BindXpoTextEdit(BTextEditRozmer, "Rozmer")
            BindXpoTextEdit(BCalcEditMnozstvo, "Mnozstvo")
            BindXpoTextEdit(BTextEditFarebnost, "Farebnost")
            BindXpoCheckEdit(BCheckEditSablona, "Sablona")
            BindImageComboBoxEditEnum(BEnumGridLookUpEditMaterial, GetType(eMaterial), "Material", False)
            BindImageComboBoxEditEnum(BEnumGridLookUpEditPovrchovaUprava, GetType(ePovrchovaUprava), "PovrchovaUprava", False)
        End If


        If AplikaciaData.SpolocneAppData.SG Then
            ' The check box named for withholding invoice payment is bound to ZadrzaniePlatby.
            BindXpoCheckEdit(BCheckEditNeuhradzatFakturu, "ZadrzaniePlatby")
        End If

        ' The Nortevik block covers complaint fields: type, customer complaint number, department,
        ' article and piece counts.
        If AplikaciaData.SpolocneAppData.Nortevik Then
            BindImageComboBoxEditEnum(BEnumGridLookUpEditTypReklamacie, GetType(eTypReklamacie), "TypReklamacie", False)
            BindXpoTextEdit(BTextEditCisloZakaznickejReklamacie, "CisloZakaznickejReklamacie")
            ' The department lookup uses tHS, shows Nazov, and lists Cislo and Nazov as columns.
            BindXpoLookup(BLookUpEditXnoOddelenie, tHS.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tHS)), "Oddelenie!", New String() {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName})
            BindXpoTextEdit(BTextEditArtikel, "Artikel")
            BindXpoTextEdit(BCalcEditPocetReklamovanychKusov, "PocetReklamovanychKusov")
            BindXpoCheckEdit(BCheckEditAkceptovat, "Akceptovat")
            BindXpoTextEdit(BCalcEditZnovuPredaneKusy, "ZnovuPredaneKusy")

            ' InitNORTEVIK runs after the Nortevik editors are bound.
            InitNORTEVIK()
        End If

        If AplikaciaData.SpolocneAppData.Telvinor Then
            ' These are the same editors and properties the Cyreza block binds.
            BindXpoTextEdit(BDateEditDatumVKzaciatok, "DatumVkZaciatok")
            BindXpoTextEdit(BDateEditDatumVKkoniec, "DatumVkKoniec")
            BindXpoTextEdit(BDateEditDatumZmlZaciatok, "DatumZmlZaciatok")
            BindXpoTextEdit(BDateEditdatumZmlKoniec, "DatumZmlKoniec")
            BindXpoTextEdit(BDateEditDatumDodania, "DatumDodania")
            ' Device category and contact source lookups each get their own collection, listed by
            ' number and name.
            BindXpoLookup(BLookUpEditXpcKategoriaZariadenia, tKategoriaZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaZariadenia)), "KategoriaZariadenia!", New String() {tKategoriaZariadenia.Fields.Cislo.PropertyName, tKategoriaZariadenia.Fields.Nazov.PropertyName})
            BindXpoLookup(BLookUpEditXpcZdrojKontaktu, tZdrojKontaktu.Fields.Zdroj.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tZdrojKontaktu)), "ZdrojKontaktu!", New String() {tZdrojKontaktu.Fields.Cislo.PropertyName, tZdrojKontaktu.Fields.Zdroj.PropertyName})
        End If

        If AplikaciaData.SpolocneAppData.Atb Then
            ' Atb-specific setup is delegated to InitAtb at this point, after the customer blocks
            ' above and before the shared financial fields.
            InitAtb()
        End If

        ' Revenue is bound for every customer. Kanal shows it with two decimals; all other
        ' customers see whole numbers.
        BindXpoTextEdit(BCalcEditVynosy, tPripad.Fields.Vynosy.PropertyName)
        If AplikaciaData.SpolocneAppData.Kanal Then
            BCalcEditVynosy.SetFormat("# ##0.00")
        Else
            BCalcEditVynosy.SetFormat("# ##0")
        End If

        BindXpoDateEdit(BDateEditCasPrichodu, "CasPrichodu")
        ' Planned revenue and both cost fields always use the whole-number format, whatever the
        ' Kanal flag.
        BindXpoTextEdit(BCalcEditVynosyPlan, tPripad.Fields.VynosyPlan.PropertyName)
        BCalcEditVynosyPlan.SetFormat("# ##0")
        BindXpoTextEdit(BCalcEditNaklady, tPripad.Fields.Naklady.PropertyName)
        BCalcEditNaklady.SetFormat("# ##0")
        BindXpoTextEdit(BCalcEditNakladyPlan, tPripad.Fields.NakladyPlan.PropertyName)
        BCalcEditNakladyPlan.SetFormat("# ##0")
        ' These cost, profit and percent editors are bound without a format call here.
        BindXpoTextEdit(BCalcEditNakladyMzdove, "NakladyPrace")
        BindXpoTextEdit(BCalcEditNakladyOASIS, "NakladyFENREVEL")
        BindXpoTextEdit(BCalcEditNakladyOstatne2, "NakladyOstatne")
        BindXpoTextEdit(BCalcEditNakladyZisk, "Zisk")
        BindXpoTextEdit(BCalcEditPercenta, "HotovePercent")

        ' Under ElraRel, the organization lookup lists only organizations whose Kategoria1 is
        ' named Klient. A second lookup lists those named Vendor. Both show the main person's name
        ' as an extra column.
        If AplikaciaData.SpolocneAppData.ElraRel Then
            BindXpoGridLookup(BGridLookUpEditOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("Kategoria1.Nazov = ?", "Klient"), False), "Klient!", New String() {"ICO", "Nazov", "HlavnaOsoba.CeleMeno"}, 0)
            BindXpoGridLookup(BGridLookUpEditVendor, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("Kategoria1.Nazov = ?", "Vendor"), False), "Vendor!", New String() {"ICO", "Nazov", "HlavnaOsoba.CeleMeno"}, 0)
            BindXpoCheckEdit(BCheckEditVygenerovanaUloha, "VygenerovanaUloha")

        Else
            ' Without ElraRel, every organization is offered, and the vendor lookup and
            ' generated-task check box are not bound.
            BindXpoGridLookup(BGridLookUpEditOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {"ICO", "Nazov"}, 0)
        End If
        ' Branch, parent project and device lookups use server-side collections over all records
        ' of their type.
        BindXpoGridLookup(BGridLookUpEditPrevadzka, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {"IdPrevadzky", "Nazov"}, 0)
        BindXpoGridLookup(BGridLookUpEditNadProjekt, "Popis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPripad)), "Pripad!", New String() {"Cislo", "Popis"}, 0)
        BindXpoGridLookup(BGridLookUpEditZariadenie, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie)), "Zariadenie!", New String() {"EvidencneCislo", "Nazov"}, 0)

        ' Kategoria and Kategoria2 draw from the Typ-filtered collections built above, so only
        ' categories of the project's type can be picked.
        BindXpoLookup(BLookUpKategoria, "Nazov", KategoriaXPCollectionSun, "Kategoria!", New String() {"Cislo", "Kod", "Nazov"})
        BindXpoLookup(BLookUpKategoria2, "Nazov", Kategoria2XPCollectionSun, "Kategoria2!", New String() {"Cislo", "Kod", "Nazov"})
        BindXpoLookup(BLookUpPodkategoria, "Nazov", podKategoriaXPCollectionSun, "PodKategoria!", New String() {"Cislo", "Kod", "Nazov"})
        ' Sub-categories follow the chosen category through their Kategoria member. Changing the
        ' category therefore changes which sub-categories are offered.
        BLookUpPodkategoria.CascadingOwner = BLookUpKategoria
        BLookUpPodkategoria.Properties.CascadingMember = "Kategoria"
        BindXpoLookup(BLookUpPodPodkategoria, "Nazov", podpodKategoriaXPCollectionSun, "PodPodKategoria!", New String() {"Cislo", "Kod", "Nazov"})
        ' Both third-level lookups cascade from the sub-category lookup through PodKategoria, so
        ' one sub-category choice drives both lists. Kategoria2 has no cascade.
        BLookUpPodPodkategoria.CascadingOwner = BLookUpPodkategoria
        BLookUpPodPodkategoria.Properties.CascadingMember = "PodKategoria"
        BindXpoLookup(BLookUpPodPodkategoria2, "Nazov", podpodKategoria2XPCollectionSun, "PodPodKategoria2!", New String() {"Cislo", "Kod", "Nazov"})
        BLookUpPodPodkategoria2.CascadingOwner = BLookUpPodkategoria
        BLookUpPodPodkategoria2.Properties.CascadingMember = "PodKategoria"

        BLookUpKategoria.HodnotaAutomatickyPamatat = True
        ' Both branches use the state collection built above; Garmedex shows only the Stav column,
        ' while other customers also see id, percent done and description.
        If AplikaciaData.SpolocneAppData.Garmedex Then
            BindXpoLookup(BLookUpStav, "Stav", StavXPCollectionSun, "Stav!", New String() {"Stav"})
        Else
            BindXpoLookup(BLookUpStav, "Stav", StavXPCollectionSun, "Stav!", New String() {"Stav", "StavID", "HotovePercent", "Popis"})
        End If

        BindXpoDateEdit(BDateEditDatumVytvorenia, "Datum")
        BindXpoDateEdit(BDateEditTerminDokoncenia, "Termin")
        BindXpoDateEdit(BDateEditOtvorene, "DatumOtvorenia")
        BindXpoDateEdit(BDateEditUzavrete, "DatumUzavretia")

        ' Each user lookup gets its own collection of valid users from XpColPlatniUzivatelia, with
        ' no extra filter passed.
        BindXpoLookup(BLookUpVytvoril, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "Vytvoril!", New String() {"LoginMeno"})
        BindXpoLookup(BLookUpZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "Zodpovedny!", New String() {"LoginMeno"})
        ' DalsiZodpovedni takes several users from the same valid-user list, shown by LoginMeno,
        ' with Oid passed as the other member.
        BindCheckedComboBox(BCheckedComboBoxDalsi, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "LoginMeno", "Oid", "DalsiZodpovedni")
        BindXpoCheckEdit(BCheckDokonceny, "Dokoncene")
        BindXpoCheckEdit(BCheckEditRenewal, "Renewal")

        If AplikaciaData.SpolocneAppData.Welnedor Then
            ' Only Welnedor binds the Ziskal user lookup.
            BindXpoLookup(BLookUpZiskal, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "Ziskal!", New String() {"LoginMeno"})
        End If

        ' The person source is kept in the Osoby field, and its filter is set before it is bound
        ' below.
        Osoby = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba))
        If AplikaciaData.SpolocneAppData.ElneNex Then
            ' This reads the organization filled in by the new-record prefill above, so it has to
            ' stay after that prefill. The person list is limited to that organization only for
            ' ElneNex.
            Osoby.FixedFilterCriteria = CriteriaOperator.Parse(String.Format("{0} = ?", "Organizacia"), EditObjectProjekt.Organizacia)
        End If
        BindXpoGridLookup(BLookUpEditXnoZiskalOsoba, "CeleMeno", Osoby, "ZiskalOsoba!", New String() {"Priezvisko", "Meno", "Organizacia.Nazov"}, 0)
        Dim t = GetType(eTypPripadu)
        ' The six image names are given in order for the eTypPripadu values, taken from the
        ' project resources.
        uPanelGrid.SetImageComboPicturesInColumnEnum(t, Me.ImageComboBoxEditTyp, New String() {"Project_Centre1", "BO_Lead", "BO_servis", "document-check", "zakazka", "reklamacia"}, My.Resources.ResourceManager)
        ' Typ is put into the combo by direct assignment from GetMemberValue, not through a Bind
        ' call.
        ImageComboBoxEditTyp.EditValue = CType(EditObject.GetMemberValue("Typ"), eTypPripadu)
        ' The -1 value is removed from the type combo, so it cannot be chosen as a project type.
        ImageComboBoxEditTyp.OdstranItem(CType(-1, eTypPripadu))
        ' The button starts disabled regardless of customer flags.
        BSimpleButtonVyctSpisu.Enabled = False

        BindXpoLookup(BLookUpUctStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavUctovny)), "StavUctovny!", New String() {"Nazov"})
        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")
        ' Priority uses three image names. No resource manager is passed, and the value is
        ' assigned directly rather than bound.
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), Me.ImageComboBoxEditPriorita, New String() {"prior0", "prior1", "prior2"}, Nothing)
        ImageComboBoxEditPriorita.EditValue = EditObject.GetMemberValue("Priorita")

        ' Customer-specific setup runs after all shared bindings and before the Welnedor handling
        ' of the Miesto field.
        InitByCustomer()
        If AplikaciaData.SpolocneAppData.Welnedor Then
            ' Under Welnedor this field shows the managing person of the organization instead of
            ' Miesto, and it cannot be edited. It stays empty when there is no organization or no
            ' managing person.
            BTextEditMiesto.EditValue = EditObjectProjekt.Organizacia?.GetMemberValue("RiadiacaOsoba")?.CeleMeno
            ' Under Welnedor the field is filled once here and made read-only, and Miesto is not
            ' bound.
            BTextEditMiesto.Properties.ReadOnly = True
        Else
            ' Other customers edit Miesto through a normal binding.
            BindXpoTextEdit(BTextEditMiesto, "Miesto")
        End If

        ' Grid panel setup runs after every editor is bound.
        SetGridPanels()

        ' The tree bar items are set up last, using the Strom_projektu resource.
        NastavTreeBarItems(My.Resources.Strom_projektu)

    End Sub
End Class
