' Edit form for a hydrant device record. The constructor marks the edited object as a hydrant and
' binds the form's editors and lookups to its fields through the base class helpers. On load, and
' again after the New toolbar action, a record being created gets its defaults: the hydrant group,
' the organization and location taken from a parent location object, and its own copies of the
' hydrant inspection definitions. Changing the organization or the operation refilters the
' dependent lookups and refreshes the form title. The child grid panels are attached last, each to
' one collection of the edited object.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz

Partial Public Class EditHydrant

    Inherits EditZariadenieBase

    ''' <summary>
    ''' Typed view of EditObject. CType throws InvalidCastException if the edited object is some
    ''' other device type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieHydrant
        Get
            Return CType(EditObject, tVtzZariadenieHydrant)
        End Get
    End Property

    Public Sub New()
        'volanie nevykona žiadny kód, slúži len pre návrhára
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base constructor gets EDP before InitializeComponent, so EditObject and EditUnitOfWork
    ''' exist when InitProperties binds the editors. InitProperties is skipped in design mode, so
    ''' the designer never binds against real data.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)


        MyBase.New(EDP)

        ' pre form designer
        InitializeComponent()

        'seteovanie viditelnosti na komponentoch
        If Not Systemove.IsDesignMode Then InitProperties()


        ' This runs after InitProperties, so it replaces the enum value assigned there. After
        ' construction the field holds the edited hydrant object.
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieHydrant)
    End Sub

    ''' <summary>
    ''' Sets the device kind, then binds each editor to a field of the hydrant object. The group and
    ''' measurement lookups list only rows whose DruhVtz equals Hydrant.
    ''' </summary>
    Private Sub InitProperties()

        ' The kind is set before any binding, so editors and lookups first read an object already
        ' marked as a hydrant.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Hydrant

        oPomocnyObjekt = EnumDruhVTZ.Hydrant


        ' The evidence number editor is initialised with the unit of work, the type and the
        ' property name before it is bound, unlike the other text editors.
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tVtzZariadenieHydrant), tVtzZariadenieHydrant.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidencneCislo, tVtzZariadenieHydrant.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadenieHydrant.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieHydrant.Fields.UmiestnenieText.PropertyName)
        BindXpoTextEdit(BTextEditPoznamka, tVtzZariadenieHydrant.Fields.PoznamkaZariadenia.PropertyName)
        BindXpoTextEdit(BDateEditDátumZaradenia, tVtzZariadenieHydrant.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(BDateEditDatumVyroby, tVtzZariadenieHydrant.Fields.DatumVyroby.PropertyName)
        BindXpoTextEdit(BTextEditVyrobca, tVtzZariadenieHydrant.Fields.Vyrobca.PropertyName)
        ' The rich text panel is bound to Poznamka, which is a different field from the
        ' PoznamkaZariadenia note bound to the plain text editor above.
        BindXpoRtfPanel(RtFpanelPoznamky, tVtzZariadenieHydrant.Fields.Poznamka.PropertyName)

        'pole na ktoré sa buduje LookUp, textove hodnoty pre lookup, template pre hodnoty v lookup lookuptemplate
        '       Binduje hodnotu Edit Value stringova hodnota, vkladany objekt, Edit value, hodnoty vramci objektu len pre predaj vloženy objekt   zdroj 


        '--------Organizacia------


        ';kriterium, organizacia, prevadzka na nastavenie , nazov lupy, bindingsorce
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                CType(tVtzZariadenieHydrant.Fields.Organizacia, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                New String() {tOrganizacia.Fields.Nazov.PropertyName, CType(tOrganizacia.Fields.PostovaAdresa, DevExpress.Data.Filtering.OperandProperty).PropertyName}, 0)


        '---------Prevadzka--------

        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")


        ' The operation lookup's visibility comes from the CrmModulyPrevadzky setting before it is
        ' bound. Like the organization lookup, it pages through a server-side collection source.
        ' The trailing "!" in the binding path is the XPO form that binds the referenced object
        ' itself rather than its key.
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                CType(tVtzZariadenieHydrant.Fields.Prevadzka, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                New String() {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        '-------------Umiestnenie--------------------
        '        '//objekt v ktorom je zariadenie
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName,
               New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)),
               "UmiestnenieObjekt!",
               tUmiestnenie.Fields.Popis.PropertyName)

        '-------------SkupinaVTZ--------------------

        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant)),
            CType(tVtzZariadenieHydrant.Fields.Skupina, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
            tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName)


        '--------------Druh merania na urcenie priemeru, reťazca,..

        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant)),
                  CType(tVtzZariadenieHydrant.Fields.DruhMerania, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                   tDruhMerania.Fields.Nazov.PropertyName)

        '-----------------Hydrant Dleznost spojovacej="PrevSchopHadice" uzatvaraca="PrevSchopUzatvaraca"-------------
        'Cize prevádzkyschopnos uzatvaraca alebo Hadice
        'ak je hodnota Platný, Prevádzkyschopný tak true
        'tieto dve nemusia byť vyplnene, stas že sa tam nezadavaju zadadzuju len do Poznamky


        BindXpoLookup(BLookUpEditXnoPrevSchopHadice, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
                CType(tVtzZariadenieHydrant.Fields.StavHadica, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                tStavZariadenia.Fields.Nazov.PropertyName)
        ' Both condition lookups and the general state lookup list tStavZariadenia rows. Each one
        ' gets its own XPCollectionSun, so they do not share one list instance.
        BindXpoLookup(BLookUpEditXnoPrevSchopPrudnice, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
               CType(tVtzZariadenieHydrant.Fields.StavPrudnica, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                tStavZariadenia.Fields.Nazov.PropertyName)

        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
             CType(tVtzZariadenieHydrant.Fields.Stav, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
             tStavZariadenia.Fields.Nazov.PropertyName)

        ' Free-text description of the state, kept apart from the Stav lookup just above.
        BindXpoTextEdit(BTextEditPopis, tVtzZariadenieHydrant.Fields.PopisStavu.PropertyName)

        'Vyhovujuca prevadzke" ak je stav "Nepoužíva sa" ak je stav "V prevádzke" tak je hodnota True
        BindXpoCheckEdit(BCheckEditSchopnost, tVtzZariadenieHydrant.Fields.VyhovujePrevadzke.PropertyName)


        '-------------DruhZariadenia Hydrant--------------------

        BindXpoLookup(BLookUpEditXnoDruhHydrant, tDruhZariadeniaHydrant.Fields.Popis.PropertyName,
            New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaHydrant)),
            CType(tVtzZariadenieHydrant.Fields.DruhZariadeniaHydrant, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                tDruhZariadeniaHydrant.Fields.Popis.PropertyName)

        '----------------------- Zodpovedny pracovník 

        BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)),
        CType(tVtzZariadenieHydrant.Fields.Technik, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!",
                 tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName)


        '---------------------Hadica---------------------------
        '        Názov a popis hadice
        'Typ hadice
        'Dátum výroby hadice
        'Dátum poslednej vykonanej kontroly hadice
        'Poznámka ku hadici


        BindXpoTextEdit(BTextEditHadicaTyp, tVtzZariadenieHydrant.Fields.HadicaTyp.PropertyName)
        ' The hose year of manufacture and the hose length are bound as plain text editors, not as
        ' date or numeric editors.
        BindXpoTextEdit(BTextEditHadicaRokVyroby, tVtzZariadenieHydrant.Fields.HadicaRokVyroby.PropertyName)
        BindXpoTextEdit(BTextEditHadicaDlzka, tVtzZariadenieHydrant.Fields.HadicaDlzka.PropertyName)

        ' Called last, after every field binding is in place.
        SetGridPanels()

    End Sub

    ''' <summary>
    ''' Attaches each grid panel to one collection property of EditObject. Only the inspection
    ''' definition and inspection panels get an edit form type. The other panels receive Nothing.
    ''' </summary>
    Friend Sub SetGridPanels()
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        ' The postfix is set before InitAsChildEdit, so it is already in effect when the panel
        ' initializes.
        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)
        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True) ' poruchy
        UPanelGridFilePriloha.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True) ' prilohy
        UPanelGridFileFoto.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True) 'Obrazky
        ' The item and documentation collections take their names through an OperandProperty cast,
        ' while the collections above use PropertyName directly.
        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, CType(tVtzZariadenieHydrant.Fields.Polozky, DevExpress.Data.Filtering.OperandProperty).PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, CType(tVtzZariadenieHydrant.Fields.ZoznamDokumentacie, DevExpress.Data.Filtering.OperandProperty).PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

    ''' <summary>
    ''' Prepares defaults for a new record, commits the pending binding edit to the object, then
    ''' passes the operation editor and its layout item to SkryLayoutItem. The editor's visibility
    ''' was already set in InitProperties.
    ''' </summary>
    Private Sub EditHydrant_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NovyZaznam()

        'tu som doplnil 8.6.2011, aby nastavilo do objektu sa dalo pisat
        BindingContext(EditCollection).EndCurrentEdit()

        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
    End Sub

    ''' <summary>
    ''' Acts only in creation mode. It is called from Load and from BarKlikNovy.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = ObneDor.Fw.Win.EditMod.vytvaranie_noveho Then

            'Hydrant Skupina "H"

            Dim Skupina As Object = EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant))
            ' FindObject returns a single matching hydrant group. If none exists, the group lookup
            ' stays empty.
            If Skupina IsNot Nothing Then
                BLookUpEditXnoSkupinaDruh.EditValue = CType(Skupina, tSkupinaVtz)
            End If

            ' Without a parent, or with a parent that is not a tUmiestnenie, the organization and
            ' location remain user choices.
            If ParentObject IsNot Nothing Then

                'Ak je objekt umiestnenia (nezalezi aky)
                If TypeOf (ParentObject) Is tUmiestnenie Then

                    'Organizacia sa nevyberie ale naplní a disabluje sa
                    DirectCast(EditObject, tVtzZariadenieHydrant).Organizacia = DirectCast(ParentObject, tUmiestnenie).Organizacia
                    ' Setting EditValue as well keeps the editor in step with the object. The
                    ' value change raises EditValueChanged, which refilters the operation and
                    ' location lookups by this organization.
                    BGridLookUpEditXnoOrganizacia.EditValue = DirectCast(EditObject, tVtzZariadenieHydrant).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False


                    ' The location is the parent object itself, so its lookup is filled with it
                    ' and locked like the organization.
                    DirectCast(EditObject, tVtzZariadenieHydrant).UmiestnenieObjekt = DirectCast(ParentObject, tUmiestnenie)


                    BLookUpEditXnoUmiestnenie.EditValue = DirectCast(EditObject, tVtzZariadenieHydrant).UmiestnenieObjekt       'naplenie
                    BLookUpEditXnoUmiestnenie.Enabled = False

                End If
            End If

            'natiahnutie definicie prehliadok
            Dim Definicie As New XPCollectionSun(Of tCisDefiniciePrehliadky)(EditObject.Session, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant))
            ' Each hydrant inspection definition becomes a new tDefiniciaPrehliadky in the same
            ' session. It copies the definition's interval and scale and is added to the device's
            ' definitions.
            For Each Definicia As tCisDefiniciePrehliadky In Definicie
                Dim DefiniciaPrehliadky As New tDefiniciaPrehliadky(CType(EditObject.Session, UnitOfWorkEcoSun))
                DefiniciaPrehliadky.Definicia = Definicia
                DefiniciaPrehliadky.Interval = Definicia.Interval
                ' Example: a definition with interval 6 and no scale gets interval 6 with the
                ' scale in months.
                If DataSpolFun.MaHodnotu(Definicia.Mierka) Then
                    DefiniciaPrehliadky.Mierka = Definicia.Mierka
                Else
                    DefiniciaPrehliadky.Mierka = eMierka.Mesiace
                End If
                DirectCast(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok.Add(DefiniciaPrehliadky)
            Next

        End If
    End Sub

    ''' <summary>
    ''' The base action runs first, then the hydrant defaults are applied to the record it prepared.
    ''' Focus then moves to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()

        '7.2.2013 po novom zazname
        BTextEditEvidencneCislo.Focus()

    End Sub

    ''' <summary>
    ''' A new operation narrows the location lookup by both organization and operation. The title is
    ''' then refreshed.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()

        '        'nastavenie podla prevadzky

        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)

    End Sub

    ''' <summary>
    ''' A new organization refilters the operation and location lookups, then refreshes the title.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()

    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        'nastavenie podla prevadzky

        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)

        ' Here the location is filtered by organization only. The operation change handler narrows
        ' it further by operation.
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)

    End Sub

End Class


End Namespace
