' Prepares the editor for a gas equipment record. It first marks the edited record and the base
' class's helper object as gas kind. It then binds each control on the form to a property of that
' record, using the base class's binding helpers. Lookup editors get their choices from
' collections built on the form's EditUnitOfWork, and the gas-specific lookups are filtered to the
' gas kind. Numeric calc editors get a display mask and a precision after they are bound.
' SetGridPanels is called last, once every control is bound and configured.
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz
Partial Public Class EditPlynove
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Does the whole setup in one fixed sequence. The kind is assigned before any binding, so the
    ''' record already carries the gas kind when the controls first read it.
    ''' </summary>
    Private Sub InitProperties()

        ' CType needs EditObject to be a tZariadenie at run time. Any other type throws
        ' InvalidCastException, and if EditObject is Nothing the property assignment throws
        ' NullReferenceException, so the setup stops before any control is bound.
        CType(EditObject, EcoSun.Data.tZariadenie).DruhVtz = EcoSun.Data.EnumDruhVTZ.Plynové
        ' The base class field receives the same enum value as the record, so both places agree on
        ' the gas kind.
        oPomocnyObjekt = EcoSun.Data.EnumDruhVTZ.Plynové

        ' The evidence-number editor is given the unit of work, the persistent type and the
        ' property name before it is bound. It therefore holds that context separately from the
        ' ordinary text binding on the next line.
        Me.BTextEditEvidCislo.Init(Me.EditUnitOfWork, GetType(EcoSun.Data.tVtzZariadeniePlynove), EcoSun.Data.tVtzZariadeniePlynove.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidCislo, EcoSun.Data.tVtzZariadeniePlynove.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditNazov, EcoSun.Data.tVtzZariadeniePlynove.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditVyrobneCislo, EcoSun.Data.tVtzZariadeniePlynove.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BTextEditOsvedcenie, EcoSun.Data.tVtzZariadeniePlynove.Fields.Osvedcenie.PropertyName)
        BindXpoTextEdit(BTextEditTypoveOznacenie, EcoSun.Data.tVtzZariadeniePlynove.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(BTextEditRokVyroby, EcoSun.Data.tVtzZariadeniePlynove.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(BTextEditVyrobca, EcoSun.Data.tVtzZariadeniePlynove.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(BTextEditPopis, EcoSun.Data.tVtzZariadeniePlynove.Fields.Popis.PropertyName)
        BindXpoTextEdit(BDateEditDatumZaradenia, EcoSun.Data.tVtzZariadeniePlynove.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(BTextEditUmiestnenieText, EcoSun.Data.tVtzZariadeniePlynove.Fields.UmiestnenieText.PropertyName)

        ' Property paths for reference properties are taken from the OperandProperty name with "!"
        ' appended. The same suffix appears on the literal names used for DruhZariadeniaPlynove,
        ' UmiestnenieObjekt, Skupina and ZariadenieElektricke below. The dropdown shows the
        ' organization name and postal address.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, EcoSun.Data.tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(EcoSun.Data.tOrganizacia)), CType(EcoSun.Data.tVtzZariadeniePlynove.Fields.Organizacia, DevExpress.Data.Filtering.OperandProperty).PropertyName + "!", New String() {EcoSun.Data.tOrganizacia.Fields.Nazov.PropertyName, EcoSun.Data.tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)

        ' Visibility comes from the application setting "CrmModulyPrevadzky". The binding on the
        ' next line runs whether or not the control ends up visible.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, EcoSun.Data.tPrevadzka.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(EcoSun.Data.tPrevadzka)), CType(EcoSun.Data.tVtzZariadeniePlynove.Fields.Prevadzka, DevExpress.Data.Filtering.OperandProperty).PropertyName + "!", New String() {EcoSun.Data.tPrevadzka.Fields.Nazov.PropertyName}, 0)

        ' These property paths are string literals rather than Fields constants. Renaming the
        ' matching property will not cause a compile error, so each literal has to be updated by
        ' hand.
        BindXpoLookup(BLookUpEditXnoDruhZariadenia, EcoSun.Data.tDruhZariadeniaPlynove.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tDruhZariadeniaPlynove)), "DruhZariadeniaPlynove!", New String() {EcoSun.Data.tDruhZariadeniaPlynove.Fields.Popis.PropertyName})

        Me.BindXpoLookup(Me.BLookUpEditXnoUmiestnenie, EcoSun.Data.tUmiestnenie.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(EcoSun.Data.tUmiestnenie)), "UmiestnenieObjekt!", New String() {EcoSun.Data.tUmiestnenie.Fields.Popis.PropertyName})

        ' The parameterized criteria limits the measurement kinds to rows whose DruhVtz equals the
        ' gas kind. The empty SortProperty array applies no explicit sort.
        BindXpoLookup(BLookUpEditXnoDruhMerania, EcoSun.Data.tDruhMerania.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tDruhMerania), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EcoSun.Data.EnumDruhVTZ.Plynové), New DevExpress.Xpo.SortProperty() {}), CType(EcoSun.Data.tVtzZariadeniePlynove.Fields.DruhMerania, DevExpress.Data.Filtering.OperandProperty).PropertyName + "!", New String() {EcoSun.Data.tDruhMerania.Fields.Nazov.PropertyName})
        ' Same gas-kind filter as the measurement-kind lookup. This lookup uses "SkupinaKod" as
        ' its display member and shows both the group code and the group name in the list.
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, "SkupinaKod", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tSkupinaVTZ), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EcoSun.Data.EnumDruhVTZ.Plynové), New DevExpress.Xpo.SortProperty() {}), "Skupina!", New String() {"SkupinaKod", "SkupinaNazov"})
        ' The electrical equipment list is not filtered. Its description and serial number are
        ' shown so the user can tell entries apart.
        BindXpoLookup(BLookUpEditXnoZariadenieElektricke, EcoSun.Data.tVtzZariadenieElektricke.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tVtzZariadenieElektricke)), "ZariadenieElektricke!", New String() {EcoSun.Data.tVtzZariadenieElektricke.Fields.Popis.PropertyName, EcoSun.Data.tVtzZariadenieElektricke.Fields.SerioveCislo.PropertyName})
        ' Users are bound to the Technik property and shown by login, surname and first name. The
        ' control's name refers to a different role than the property it writes to.
        BindXpoLookup(BLookUpEditXnoZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Fw.Data.tUzivatel)), CType(EcoSun.Data.tVtzZariadeniePlynove.Fields.Technik, DevExpress.Data.Filtering.OperandProperty).PropertyName + "!", New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, Fw.Data.tUzivatel.Fields.Priezvisko.PropertyName, Fw.Data.tUzivatel.Fields.Meno.PropertyName})

        ' The state lookup and the two bindings that follow cover the equipment's condition: the
        ' selected state, a free-text description, and a check box for fitness for operation.
        BindXpoLookup(BLookUpEditXnoStav, EcoSun.Data.tStavZariadenia.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tStavZariadenia)), CType(EcoSun.Data.tVtzZariadeniePlynove.Fields.Stav, DevExpress.Data.Filtering.OperandProperty).PropertyName + "!", New String() {EcoSun.Data.tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditPopisStavu, "PopisStavu")
        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")
        ' The rich-text panel edits the record's Poznamka property.
        BindXpoRtfPanel(RtFpanel1, EcoSun.Data.tVtzZariadeniePlynove.Fields.Poznamka.PropertyName)


        ' The gas description fields are bound by literal property names.
        BindXpoTextEdit(BTextEditDruhPlynu, "DruhPlynu")
        BindXpoTextEdit(BTextEditPretlakPlynu, "PretlakPlynu")
        BindXpoTextEdit(BTextEditPrietokPlynu, "PrietokPlynu")

        ' Every calc editor from here on is first bound and then given a mask and precision.
        ' UseMaskAsDisplayFormat applies the mask when the editor is not focused too. The
        ' precision matches the number of decimals in the mask, so "##0.00" with precision 2 shows
        ' 5 as 5.00.
        BindXpoTextEdit(BCalcEditPrikon, EcoSun.Data.tVtzZariadeniePlynove.Fields.Prikon.PropertyName)
        BCalcEditPrikon.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPrikon.Properties.Mask.EditMask = "##0.00"
        BCalcEditPrikon.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditVykon, "Vykon")
        BCalcEditVykon.Properties.Mask.UseMaskAsDisplayFormat = True
        ' The wider mask used here and for the steam quantity and volume allows more integer digit
        ' positions than "##0.00", while keeping two decimals.
        BCalcEditVykon.Properties.Mask.EditMask = "### ##0.00"
        BCalcEditVykon.Properties.Precision = 2

        ' The pipeline length and refrigerant content are plain text editors, so they get no
        ' numeric mask.
        BindXpoTextEdit(BTextEditDlzkaPlynovodu, "DlzkaPlynovodu")

        BindXpoTextEdit(BTextEditObsahChladiva, "ObsahChladiva")

        ' The two output editors, for the 80/60 and 40/30 temperature regimes, use the same
        ' two-decimal format as Prikon.
        BindXpoTextEdit(BCalcEditVykon80_60St, EcoSun.Data.tVtzZariadeniePlynove.Fields.Vykon80a60St.PropertyName)
        BCalcEditVykon80_60St.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditVykon80_60St.Properties.Mask.EditMask = "##0.00"
        BCalcEditVykon80_60St.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditVykon40_30St, EcoSun.Data.tVtzZariadeniePlynove.Fields.Vykon40a30St.PropertyName)
        BCalcEditVykon40_30St.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditVykon40_30St.Properties.Mask.EditMask = "##0.00"
        BCalcEditVykon40_30St.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditMnozVyrobPary, EcoSun.Data.tVtzZariadeniePlynove.Fields.MnozVyrobPary.PropertyName)
        BCalcEditMnozVyrobPary.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMnozVyrobPary.Properties.Mask.EditMask = "### ##0.00"
        BCalcEditMnozVyrobPary.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditElPrikonKotla, EcoSun.Data.tVtzZariadeniePlynove.Fields.ElPrikonKotla.PropertyName)
        BCalcEditElPrikonKotla.Properties.Mask.UseMaskAsDisplayFormat = True
        ' The boiler's electrical input is kept to whole numbers: the mask has no decimal part and
        ' the precision is 0.
        BCalcEditElPrikonKotla.Properties.Mask.EditMask = "##0"
        BCalcEditElPrikonKotla.Properties.Precision = 0
        BindXpoTextEdit(BCalcEditMaxPrevTlak, EcoSun.Data.tVtzZariadeniePlynove.Fields.MaxPrevTlak.PropertyName)
        BCalcEditMaxPrevTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMaxPrevTlak.Properties.Mask.EditMask = "##0.00"
        BCalcEditMaxPrevTlak.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditMaxPrevTeplota, EcoSun.Data.tVtzZariadeniePlynove.Fields.MaxPrevTeplota.PropertyName)
        BCalcEditMaxPrevTeplota.Properties.Mask.UseMaskAsDisplayFormat = True
        ' The temperature editors, including the operating range from/to and the steam output, use
        ' one decimal: mask "##0.0" with precision 1.
        BCalcEditMaxPrevTeplota.Properties.Mask.EditMask = "##0.0"
        BCalcEditMaxPrevTeplota.Properties.Precision = 1
        BindXpoTextEdit(BCalcEditMinTeplotaNapVody, EcoSun.Data.tVtzZariadeniePlynove.Fields.MinTeplotaNapVody.PropertyName)
        BCalcEditMinTeplotaNapVody.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMinTeplotaNapVody.Properties.Mask.EditMask = "##0.0"
        BCalcEditMinTeplotaNapVody.Properties.Precision = 1
        BindXpoTextEdit(BCalcEditVystupnaTeplotaPary, EcoSun.Data.tVtzZariadeniePlynove.Fields.VystupnaTeplotaPary.PropertyName)
        BCalcEditVystupnaTeplotaPary.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditVystupnaTeplotaPary.Properties.Mask.EditMask = "##0.0"
        BCalcEditVystupnaTeplotaPary.Properties.Precision = 1
        ' The enum lookup is set up through SetParams with this form, the property name and the
        ' enum type, instead of BindXpoTextEdit.
        BEnumGridLookUpEditPracovneMedium.SetParams(Me, EcoSun.Data.tVtzZariadeniePlynove.Fields.PracovneMedium.PropertyName, GetType(EcoSun.Data.EnumPracovneMedium), False)

        BindXpoTextEdit(BCalcEditObjem, EcoSun.Data.tVtzZariadeniePlynove.Fields.Objem.PropertyName)
        BCalcEditObjem.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditObjem.Properties.Mask.EditMask = "## ##0.00"
        BCalcEditObjem.Properties.Precision = 2
        ' The fuel enum lookup is configured the same way as the working medium.
        BEnumGridLookUpEditPalivo.SetParams(Me, EcoSun.Data.tVtzZariadeniePlynove.Fields.Palivo.PropertyName, GetType(EcoSun.Data.EnumPalivo), False)
        BindXpoTextEdit(BCalcEditTlakPlynuNadoby, EcoSun.Data.tVtzZariadeniePlynove.Fields.TlakPlynuNadoby.PropertyName)
        BCalcEditTlakPlynuNadoby.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditTlakPlynuNadoby.Properties.Mask.EditMask = "##0.00"
        BCalcEditTlakPlynuNadoby.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditIstenie, EcoSun.Data.tVtzZariadeniePlynove.Fields.Istenie.PropertyName)
        BCalcEditIstenie.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditIstenie.Properties.Mask.EditMask = "##0.00"
        BCalcEditIstenie.Properties.Precision = 2
        ' The operating pressure and the test pressure, together with the inlet overpressure, use
        ' the two-decimal pressure format.
        BindXpoTextEdit(BCalcEditPrevTlak, EcoSun.Data.tVtzZariadeniePlynove.Fields.PrevTlak.PropertyName)
        BCalcEditPrevTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPrevTlak.Properties.Mask.EditMask = "##0.00"
        BCalcEditPrevTlak.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditPrevTeplotaOd, EcoSun.Data.tVtzZariadeniePlynove.Fields.PrevTeplotaOd.PropertyName)
        BCalcEditPrevTeplotaOd.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPrevTeplotaOd.Properties.Mask.EditMask = "##0.0"
        BCalcEditPrevTeplotaOd.Properties.Precision = 1
        BindXpoTextEdit(BCalcEditPrevTeplotaDo, EcoSun.Data.tVtzZariadeniePlynove.Fields.PrevTeplotaDo.PropertyName)
        BCalcEditPrevTeplotaDo.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPrevTeplotaDo.Properties.Mask.EditMask = "##0.0"
        BCalcEditPrevTeplotaDo.Properties.Precision = 1
        BindXpoTextEdit(BCalcEditVstupnyPretlakPlynu, EcoSun.Data.tVtzZariadeniePlynove.Fields.VstupnyPretlakPlynu.PropertyName)
        BCalcEditVstupnyPretlakPlynu.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditVstupnyPretlakPlynu.Properties.Mask.EditMask = "##0.00"
        BCalcEditVstupnyPretlakPlynu.Properties.Precision = 2
        BindXpoTextEdit(BCalcEditSkusobnyTlak, EcoSun.Data.tVtzZariadeniePlynove.Fields.SkusobnyTlak.PropertyName)
        BCalcEditSkusobnyTlak.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditSkusobnyTlak.Properties.Mask.EditMask = "##0.00"
        BCalcEditSkusobnyTlak.Properties.Precision = 2

        ' The natural-gas-kind enum lookup is given a literal property name instead of a Fields
        ' constant.
        BEnumGridLookUpEditDruhZemnehoPlynu.SetParams(Me, "DruhZemnehoPlynu", GetType(EcoSun.Data.EnumDruhZemnehoPlynu), False)
        BindXpoTextEdit(BCalcEditMernaHmotnost, "MernaHmotnost")
        BCalcEditMernaHmotnost.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMernaHmotnost.Properties.Mask.EditMask = "##0.00"
        BCalcEditMernaHmotnost.Properties.Precision = 2

        BindXpoTextEdit(BCalcEditVyhrevnost, "Vyhrevnost")
        BCalcEditVyhrevnost.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditVyhrevnost.Properties.Mask.EditMask = "##0.00"
        BCalcEditVyhrevnost.Properties.Precision = 2

        ' These two fields are free-text editors, not calc editors, so no mask or precision is
        ' applied to them.
        BindXpoTextEdit(BTextEditVybusnaKoncentracia, "VybusnaKoncentracia")
        BindXpoTextEdit(BTextEditPrevadzkovyTlak, "PrevadzkovyTlak")

        ' Runs only after every control has been bound and configured.
        SetGridPanels()
    End Sub

End Class
End Namespace
