' Provides the Windows edit form for lifting equipment records (tVtzZariadenieZdvihacie),
' inheriting its edit object and unit of work from EditZariadenieBase. The parameterized
' constructor builds the designer controls and, outside design mode, runs InitProperties. That
' method stamps the record as lifting equipment and then wires each control to one property of the
' edited object through the base class binding helpers. Every lookup list is created on the same
' EditUnitOfWork as the edited record, and two of them are filtered to the lifting kind.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz

Partial Public Class EditZdvihacie
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    ''' <summary>
    ''' Typed view of EditObject; CType throws InvalidCastException if EditObject holds another type
    ''' and returns Nothing when it is Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tVtzZariadenieZdvihacie
        Get
            Return CType(EditObject, tVtzZariadenieZdvihacie)
        End Get
    End Property


    ''' <summary>
    ''' Only builds the designer controls; InitProperties is not called, so no control is bound to
    ''' data.
    ''' </summary>
    Public Sub New()
        ' Volanie pre Windows Form designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Binding depends on EditObject and EditUnitOfWork, which are read only after MyBase.New(EDP)
    ''' has run, because InitializeComponent and InitProperties come after it.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Volanie pre Windows Form designer.
        InitializeComponent()

        ' Bindings are skipped in design mode, so the designer shows the controls without touching
        ' data objects.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' This runs outside the design-mode check. It executes after InitProperties, so its value
        ' replaces the one assigned there.
        oPomocnyObjekt = CType(Me.EditObject, tVtzZariadenieZdvihacie)

    End Sub

    Private Sub InitProperties()
        ' DruhVtz is set before any binding, so the controls and the lifting-kind lookups below
        ' all see the record as Zdvíhacie.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Zdvíhacie
        oPomocnyObjekt = EnumDruhVTZ.Zdvíhacie
        ' The registration number editor gets the unit of work, entity type and property name
        ' through Init before it is bound to the same property.
        BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzZariadenieZdvihacie), tVtzZariadenieZdvihacie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidCislo, tVtzZariadenieZdvihacie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tVtzZariadenieZdvihacie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadenieZdvihacie.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BDateEditDatumZaradenia, tVtzZariadenieZdvihacie.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(BTextEditOsvedcenie, tVtzZariadenieZdvihacie.Fields.Osvedcenie.PropertyName)
        BindXpoTextEdit(BTextEditTypoveOznacenie, tVtzZariadenieZdvihacie.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(BTextEditRokVyroby, tVtzZariadenieZdvihacie.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(BTextEditVyrobca, tVtzZariadenieZdvihacie.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(BTextEditPopis, tVtzZariadenieZdvihacie.Fields.Popis.PropertyName)
        BindXpoTextEdit(BTextEditZdvihNosnost, tVtzZariadenieZdvihacie.Fields.ZdvihNosnost.PropertyName)

        BindXpoTextEdit(BCalcEditZdvih, tVtzZariadenieZdvihacie.Fields.Zdvih.PropertyName)
        ' With UseMaskAsDisplayFormat the mask also applies when the field is not being edited, so
        ' 12.5 shows as 12.50 in both states, and Precision 2 keeps two decimals.
        BCalcEditZdvih.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditZdvih.Properties.Mask.EditMask = "##0.00"
        BCalcEditZdvih.Properties.Precision = 2

        ' This property is bound by a string literal rather than a Fields constant, so renaming it
        ' on the entity is not caught at compile time. The same holds for the cart fields further
        ' down.
        BindXpoTextEdit(BCalcEditMenovitaRychlost, "ZdvihRychlost")
        BCalcEditMenovitaRychlost.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMenovitaRychlost.Properties.Mask.EditMask = "##0.00"
        BCalcEditMenovitaRychlost.Properties.Precision = 2

        BindXpoTextEdit(BCalcEditRozpatieVylozenie, tVtzZariadenieZdvihacie.Fields.ZdvihRozpatie.PropertyName)
        BCalcEditRozpatieVylozenie.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditRozpatieVylozenie.Properties.Mask.EditMask = "##0.00"
        BCalcEditRozpatieVylozenie.Properties.Precision = 2

        BindXpoTextEdit(BTextEditZdvihOvladanie, tVtzZariadenieZdvihacie.Fields.ZdvihOvladanie.PropertyName)
        BindXpoTextEdit(BTextEditZdvihPohon, tVtzZariadenieZdvihacie.Fields.ZdvihPohon.PropertyName)

        BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieZdvihacie.Fields.UmiestnenieText.PropertyName)

        ' Organization and Prevadzka use XPServerCollectionSourceSun, while the other lookups use
        ' XPCollectionSun. Every source is built on EditUnitOfWork, so a selected object belongs
        ' to the same unit of work as the edited record.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzZariadenieZdvihacie.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)
        ' Visibility comes from the application setting CrmModulyPrevadzky. The binding on the
        ' next line is made whether or not the control is shown.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzZariadenieZdvihacie.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        BindXpoLookup(BLookUpEditXnoElektrickeZariadenie, tVtzZariadenieElektricke.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), tVtzZariadenieZdvihacie.Fields.ZariadenieElektricke.PropertyName & "!", {tVtzZariadenieElektricke.Fields.Popis.PropertyName, tVtzZariadenieElektricke.Fields.SerioveCislo.PropertyName})
        BindXpoLookup(BLookUpEditXnoZeriavovaDraha, tVtzZariadenieDraha.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieDraha)), tVtzZariadenieZdvihacie.Fields.ZariadenieDraha.PropertyName & "!", {tVtzZariadenieDraha.Fields.Popis.PropertyName, tVtzZariadenieDraha.Fields.SerioveCislo.PropertyName})
        ' Only groups whose DruhVtz equals Zdvíhacie are offered, matching the kind stamped on the
        ' record above. The measurement-type lookup below uses the same filter.
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), tVtzZariadenieZdvihacie.Fields.Skupina.PropertyName & "!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName})
        ' Enum lookups are configured through SetParams with the form itself, the target property
        ' name and the enum type, instead of through a BindXpo helper.
        BEnumGridLookUpEditTypZdvihaciehoZariadenia.SetParams(Me, tVtzZariadenieZdvihacie.Fields.TypZariadeniaZdvihacie.PropertyName, GetType(EnumTypZdvihaciehoZariadenia), False)
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), tVtzZariadenieZdvihacie.Fields.DruhMerania.PropertyName & "!", {tDruhMerania.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaZdvihacie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaZdvihacie)), tVtzZariadenieZdvihacie.Fields.DruhZariadeniaZdvihacie.PropertyName & "!", {tDruhZariadeniaZdvihacie.Fields.Popis.PropertyName})
        ' The responsible person is chosen from users shown by login name, surname and first name,
        ' and the choice is stored in the Technik property.
        BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadenieZdvihacie.Fields.Technik.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})

        ' The rich-text panel edits the Poznamka property.
        BindXpoRtfPanel(RtFpanel1, tVtzZariadenieZdvihacie.Fields.Poznamka.PropertyName)

        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadenieZdvihacie.Fields.Stav.PropertyName & "!", {tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditPopisStavu, tVtzZariadenieZdvihacie.Fields.PopisStavu.PropertyName)

        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, tVtzZariadenieZdvihacie.Fields.VyhovujePrevadzke.PropertyName)

        ' The fields from here to Vaha hold rope and chain data (diameter, wire count, link
        ' thickness, width and pitch, class, length, weight).
        BEnumGridLookUpEditTypViazaciehoProstriedku.SetParams(Me, tVtzZariadenieZdvihacie.Fields.TypViazaciehoProstriedku.PropertyName, GetType(EnumTypViazaciehoProstriedku), False)
        BindXpoTextEdit(BCalcEditPriemer, tVtzZariadenieZdvihacie.Fields.PriemerLana.PropertyName)
        BindXpoTextEdit(BCalcEditPocetDrotovPramenov, tVtzZariadenieZdvihacie.Fields.PocetDrotovPramenov.PropertyName)
        BindXpoTextEdit(BCalcEditHrubkaClankovRetaze, tVtzZariadenieZdvihacie.Fields.RetazHrubka.PropertyName)
        BindXpoTextEdit(BCalcEditSirkaClankovRetaze, tVtzZariadenieZdvihacie.Fields.RetazSirka.PropertyName)
        BindXpoTextEdit(BCalcEditRoztecClankovRetaze, tVtzZariadenieZdvihacie.Fields.RetazRoztec.PropertyName)
        BindXpoTextEdit(BTextEditTrieda, tVtzZariadenieZdvihacie.Fields.Trieda.PropertyName)
        BindXpoTextEdit(BCalcEditDlzka, tVtzZariadenieZdvihacie.Fields.Dlzka.PropertyName)
        BindXpoTextEdit(BCalcEditVaha, tVtzZariadenieZdvihacie.Fields.Vaha.PropertyName)

        ' The cart fields are all bound by literal property names, like ZdvihRychlost above.
        BindXpoTextEdit(BTextEditDruhVozika, "DruhVozika")
        BindXpoTextEdit(BTextEditTypVozika, "TypVozika")
        BEnumGridLookUpEditPalivoVozika.SetParams(Me, "PalivoVozika", GetType(EnumPalivoVozika), False)
        BEnumGridLookUpEditDruhTrakcieVozika.SetParams(Me, "DruhTrakcieVozika", GetType(EnumDruhTrakcieVozika), False)
        BindXpoTextEdit(BCalcEditMaxVykonVozika, "MaxVykonVozika")
        ' This uses the same two-decimal mask and display setup as the lift height, speed and span
        ' editors.
        BCalcEditMaxVykonVozika.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditMaxVykonVozika.Properties.Mask.EditMask = "##0.00"
        BCalcEditMaxVykonVozika.Properties.Precision = 2

        BindXpoTextEdit(BTextEditPocetStanicNakladisk, "PocetStanicNakladisk")

        ' SetGridPanels is called last, after every control has been bound.
        SetGridPanels()

    End Sub
End Class
End Namespace
