' This is the edit form for a track-kind equipment record. The parameterized constructor stamps
' the record with the track kind and binds each editor to a property of the edited object. It also
' attaches the object's child collections to grid panels. When a record is added under a location,
' both the Load handler and the "new" toolbar action prefill that location and its organization
' and lock their editors. oPomocnyObjekt is assigned twice during construction, and the later
' assignment wins.
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Partial Public Class EditDraha : Inherits EditZariadenieBase

    ''' <summary>
    ''' Returns EditObject as tVtzZariadenieDraha through an implicit conversion, so it throws at
    ''' runtime if the edited object is some other type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tVtzZariadenieDraha
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Builds only the designer controls. No binding or kind stamping happens, so a form created
    ''' this way has no data wired to it.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Binding is skipped in design mode, so the designer never runs InitProperties against the
        ' data layer.
        If Not Base.Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' This runs after InitProperties and overwrites the enum value stored there. After
        ' construction, oPomocnyObjekt therefore holds the edited object, not EnumDruhVTZ.Dráha.
        oPomocnyObjekt = EditObject
    End Sub

    Private Sub InitProperties()
        ' The kind is set on the object before any editor is bound, so a new record is already
        ' marked as track equipment.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Dráha
        oPomocnyObjekt = EnumDruhVTZ.Dráha

        ' Unlike the other text editors, the evidence-number editor is given the unit of work,
        ' entity type and property name before it is bound.
        BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzZariadenieDraha), tVtzZariadenieDraha.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidCislo, tVtzZariadenieDraha.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tVtzZariadenieDraha.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadenieDraha.Fields.SerioveCislo.PropertyName)
        ' The date editor is bound through the same text-edit helper as the plain text fields.
        BindXpoTextEdit(BDateEditDatumZaradenia, tVtzZariadenieDraha.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(BTextEditOsvedcenie, tVtzZariadenieDraha.Fields.Osvedcenie.PropertyName)
        BindXpoTextEdit(BTextEditTypoveOznacenie, tVtzZariadenieDraha.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(BTextEditRokVyroby, tVtzZariadenieDraha.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(BTextEditVyrobca, tVtzZariadenieDraha.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(BTextEditPopis, tVtzZariadenieDraha.Fields.Popis.PropertyName)

        BindXpoTextEdit(BTextEditDrahaZatazenie, tVtzZariadenieDraha.Fields.DrahaZatazenie.PropertyName)
        BindXpoTextEdit(BTextEditDrahaDlzka, tVtzZariadenieDraha.Fields.DrahaDlzka.PropertyName)
        BindXpoTextEdit(BTextEditDrahaRozchod, tVtzZariadenieDraha.Fields.DrahaRozchod.PropertyName)
        BindXpoTextEdit(BTextEditDrahaVyskovaUroven, tVtzZariadenieDraha.Fields.DrahaVyskovaUroven.PropertyName)

        BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieDraha.Fields.UmiestnenieText.PropertyName)

        ' The group list is restricted by a parameterized criterion to groups whose DruhVtz is
        ' Dráha. It shows the code and name columns. As in every lookup here, the bound property
        ' name carries a trailing "!".
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz),
                                          CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Dráha)),
                      tVtzZariadenieDraha.Fields.Skupina.PropertyName & "!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName,
                      tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        ' The target property is named by the literal "UmiestnenieObjekt!". NovyZaznam assigns
        ' this same property from a parent location.
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName})

        ' Measurement kinds are filtered to the track kind in the same way as the groups.
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania),
                                          CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Dráha)),
                      tVtzZariadenieDraha.Fields.DruhMerania.PropertyName & "!", {tDruhMerania.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaDraha.Fields.Popis.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaDraha)), tVtzZariadenieDraha.Fields.DruhZariadeniaDraha.PropertyName & "!",
                      {tDruhZariadeniaDraha.Fields.Popis.PropertyName})
        BindXpoLookup(BLookUpEditXnoElektrickeZariadenie, tVtzZariadenieElektricke.Fields.Popis.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)), tVtzZariadenieDraha.Fields.ZariadenieElektricke.PropertyName & "!",
                      {tVtzZariadenieElektricke.Fields.Popis.PropertyName, tVtzZariadenieElektricke.Fields.SerioveCislo.PropertyName})

        BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadenieDraha.Fields.Technik.PropertyName & "!",
                      {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
        ' The organization lookup uses a server-side collection source in a grid lookup rather
        ' than an in-memory collection.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzZariadenieDraha.Fields.Organizacia.PropertyName & "!",
                          {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)

        ' Visibility follows the application setting "CrmModulyPrevadzky", but the editor is still
        ' bound on the next line either way.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName,
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzZariadenieDraha.Fields.Prevadzka.PropertyName & "!",
                          {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadenieDraha.Fields.Stav.PropertyName & "!", {tStavZariadenia.Fields.Nazov.PropertyName})

        BindXpoTextEdit(BTextEditPopisStavu, tVtzZariadenieDraha.Fields.PopisStavu.PropertyName)

        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, tVtzZariadenieDraha.Fields.VyhovujePrevadzke.PropertyName)
        ' The note panel is bound by the literal property name "Poznamka".
        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")
        ' Child panels are wired only after every field editor is bound.
        SetGridPanels()

    End Sub

    Friend Sub SetGridPanels()
        ' Only the periodicity and inspection panels receive their own detail editor form. The
        ' other panels pass Nothing for it.
        UPanelGridPeriodicita.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)

        ' The postfix is assigned before InitAsChildEdit, so it is already set when the panel
        ' initializes.
        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)


        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFileObrazok.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ' The collection is named by the literal "ObsluhaZariadenia" rather than a Fields
        ' constant.
        UPanelGridObsluhaVTZ.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' Prefill runs first. EndCurrentEdit then commits pending editor values to the current item of
    ''' EditCollection, and finally layout items are hidden according to application settings.
    ''' </summary>
    Private Sub EditDraha_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovyZaznam()
        BindingContext(EditCollection).EndCurrentEdit()
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
        ' The inspection-definition button and its layout item depend on the "VtzModulyPrehliadky"
        ' setting.
        SkryLayoutItemForButton(BSimpleButtonDefiniciaPrehliadok, LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Acts only in add mode with a parent of type tUmiestnenie. For example, adding equipment from
    ''' a location copies that location's Organizacia and the location itself onto the record. It
    ''' then shows both in their editors and disables them. For edits, or other parent types, it
    ''' changes nothing.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = ObneDor.Fw.Win.EditMod.Pridanie Then
            If ParentObject IsNot Nothing Then
                If TypeOf (ParentObject) Is tUmiestnenie Then
                    EditObjectZariadenie.Organizacia = DirectCast(ParentObject, tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = EditObjectZariadenie.Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False

                    EditObjectZariadenie.UmiestnenieObjekt = DirectCast(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = EditObjectZariadenie.UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the base class starts a new record, the location prefill is repeated and focus moves
    ''' to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEvidCislo.Focus()
    End Sub

End Class
End Namespace
