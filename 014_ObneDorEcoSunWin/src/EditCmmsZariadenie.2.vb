' Edit form for an equipment record (tZariadenie). The runtime constructor binds each editor to a
' property of the edited object and fills the lookups from sources created on EditUnitOfWork.
' EditObjectCreating then sets defaults on new records, and the Shown handler sets the form state
' and gives the object a callback that rewrites the caption. Later changes of organisation
' refilter the premises and location lookups and refresh the form text.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
#Disable Warning BC42105 ' Function nemá hodnotu vo všetkých cestách kódu
Partial Public Class EditCmmsZariadenie
    Inherits _frmEditDetail

    Private lZarukaKoniec As DateTime = DateTime.MinValue

    Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní metódy InitializeComponent.
    End Sub
    ''' <summary>
    ''' Runtime constructor. The edit parameters go to the base form before the controls are built,
    ''' and in design mode it returns right after InitializeComponent, so no bindings are created
    ''' inside the designer.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        ' Pridať akýkoľvek inicializačný kód po volaní metódy InitializeComponent.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Reference properties are bound under their property name with "!" appended, while plain
    ''' fields are bound under the bare name. Each lookup source is built on EditUnitOfWork, the
    ''' same unit of work the edited object is handled through.
    ''' </summary>
    Private Sub InitProperties()
        ' In global mode, automatic value memory is switched off on the lookup that is bound to
        ' Kategoria.
        If AplikaciaData.SpolocneAppData.Tglobal Then
            BLookUpEditXpcProdukt.HodnotaAutomatickyPamatat = False
        End If

        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidencneCislo, tZariadenie.Fields.EvidencneCislo.PropertyName)


        BindXpoTextEdit(BTextEditVyrobca, tZariadenie.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tZariadenie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BCalcEditRokVyroby, tZariadenie.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(BTextEditCisloZmluvy, tZariadenie.Fields.CisloZmluvy.PropertyName)
        BindXpoTextEdit(BTextEditSerioveCislo, tZariadenie.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BCalcEditZaruka, tZariadenie.Fields.Zaruka.PropertyName)


        BindImageComboBoxEditEnum(BLookUpPriorita, GetType(EnumPriorita), tZariadenie.Fields.Priorita.PropertyName, False)

        BindXpoTextEdit(BTextEditTag1, tZariadenie.Fields.Tag1.PropertyName)

        BLookUpEditXnoSkupinaZariadeni.jeViditelny = AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy")

        BindXpoLookup(BLookUpEditXnoSkupinaZariadeni, tSkupinaZariadeni.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaZariadeni)),
                      tZariadenie.Fields.SkupinaZariadeni.PropertyName + "!",
                      New String() {tSkupinaZariadeni.Fields.Nazov.PropertyName})


        BindXpoLookup(BLookUpEditXpcProdukt, tKategoriaZariadenia.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaZariadenia)),
                      tZariadenie.Fields.Kategoria.PropertyName + "!",
                      New String() {tKategoriaZariadenia.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXpcVyrobcaZar, tCisVyrobca.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tCisVyrobca)),
                      tZariadenie.Fields.VyrobcaZariadeni.PropertyName + "!",
                      New String() {tCisVyrobca.Fields.Nazov.PropertyName})

        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                   tZariadenie.Fields.Organizacia.PropertyName + "!",
                   {tOrganizacia.Fields.Nazov.PropertyName}, 0)

        ' The parent-equipment list holds only records with SledovatUdrzbu = True and leaves out
        ' the edited object's own Oid, so a record cannot be picked as its own parent. It shows
        ' CelyNazov, with EvidencneCislo and Nazov as its columns.
        BindXpoGridLookup(BGridLookUpEditXnoNadZariad, "CelyNazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie), CriteriaOperator.Parse("SledovatUdrzbu = True And Oid <> ?", DirectCast(EditObject, XPObjectBase).Oid), False),
           "NadradeneZariadenie!",
           {"EvidencneCislo", "Nazov"}, 0)

        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                    tZariadenie.Fields.Prevadzka.PropertyName + "!",
                    {tPrevadzka.Fields.Nazov.PropertyName}, 0)


        ' This filter uses the organisation the object has when the form is built.
        ' NastavLookupyPodlaOrganizacie applies a new filter whenever the organisation editor
        ' changes.
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie), CriteriaOperator.Parse("Organizacia=?", DirectCast(EditObject, tZariadenie).Organizacia)),
                      tZariadenie.Fields.Umiestnenie.PropertyName + "!",
                      New String() {tUmiestnenie.Fields.Popis.PropertyName})

        BindXpoLookup(BLookUpEditXpcSposobVyradenia, tDovodVyradenia.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tDovodVyradenia)),
                      tZariadenie.Fields.DovodVyradenia.PropertyName + "!",
                      New String() {tDovodVyradenia.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpEditXpcForma, tFormaZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tFormaZariadenia)),
                      tZariadenie.Fields.Forma.PropertyName + "!",
                      New String() {tFormaZariadenia.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXpcStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
                     tZariadenie.Fields.Stav.PropertyName + "!",
                     New String() {"Nazov"})

        ' Set Criteria for technika cmms :
        Dim crit As CriteriaOperator
        ' The technician lookup lists only valid users that match the criteria built from the
        ' global CmmsZodpovedni setting.
        crit = DataSpolfunEcoSun.DajCriteriaZodpovedni(DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CmmsZodpovedni)

        BindXpoLookupView(BLookUpEditXpcTechnik, tUzivatel.Fields.LoginMeno.PropertyName, XpViewPlatniUzivatelia(crit),
                     "TechnikCmms!",
                     New String() {tUzivatel.Fields.LoginMeno.PropertyName}, 0)




        BindXpoDateEdit(BDateEditDatumNadobudnutia, tZariadenie.Fields.DatumNadobudnutia.PropertyName)
        BindXpoDateEdit(BDateEditDatumVyradenia, tZariadenie.Fields.DatumVyradenia.PropertyName)
        BindXpoDateEdit(BDateEditZarukaZaciatok, tZariadenie.Fields.ZarukaZaciatok.PropertyName)


        BindXpoDateEdit(BDateEditDatum2, "Datum2")

        BindXpoCheckEdit(BCheckEditVPoruche, "VPoruche")

        BindXpoLookupView(BLookUpEditXpcHS, "Cislo",
                       GetView(Of tHS)(Nothing, Nothing), "HS!",
                      New String() {"Cislo", "Nazov"}, 0)
        BindXpoGridLookup(BGridLookUpEditPartner, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                    "Partner!",
                    {"Nazov"}, 0)

        ' The tree bar items get a localised caption, with text 2260 falling back to "Strom
        ' zariadenia".
        NastavTreeBarItems(ml_string(2260, "Strom zariadenia"))

    End Sub


    ''' <summary>
    ''' The form's EditMod can be Novy while EDP.EditMod is Kopirovat, so copies also reach this
    ''' code and are flagged SledovatUdrzbu = True. That flag puts them in the parent-equipment
    ''' filter used by other records. Only non-copy creations outside global mode are given the own
    ''' organisation, which is resolved through the edit unit of work.
    ''' </summary>
    Public Overrides Sub EditObjectCreating()
        MyBase.EditObjectCreating()

        If EditMod = Fw.Win.EditMod.Novy Then
            DirectCast(EditObject, tZariadenie).SledovatUdrzbu = True
            If EDP.EditMod <> Fw.Win.EditMod.Kopirovat Then
                If Not AplikaciaData.SpolocneAppData.Tglobal Then ' Ak NIe je global
                    DirectCast(EditObject, tZariadenie).Organizacia = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
                End If
            End If


        End If

    End Sub
    ''' <summary>
    ''' Outside design mode, the form state follows VPoruche. The plan-generation button is enabled
    ''' only when at least one DefiniciaPlanuUdrzby entry exists. The caption callback is attached
    ''' even in design mode.
    ''' </summary>
    Private Sub EditCmmsZariadenie_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        If Not DesignMode Then
            SetFormPodlaStavu(DirectCast(EditObject, tZariadenie).VPoruche)
            BSimpleButtonGenerujPU.Enabled = DirectCast(EditObject, tZariadenie).DefiniciaPlanuUdrzby.Count > 0
        End If

        ' Handing the object this delegate lets it refresh the caption when its number or name
        ' changes. The direct call right after it shows the initial caption.
        DirectCast(EditObject, tZariadenie).VypisInfoZmenaNazvu = AddressOf VypisInfoZmenaNazvu
        VypisInfoZmenaNazvu()
    End Sub
    ''' <summary>
    ''' Builds the caption as "Zariadenie - &lt;EvidencneCislo&gt; | &lt;Nazov&gt;" unless the
    ''' user's PruhNadpis setting is NastavNic. When AplikaciaData is Nothing, the ?. comparison
    ''' gives Nothing, the If treats it as False, and the caption is left unchanged. The function
    ''' returns True in every case.
    ''' </summary>
    Private Function VypisInfoZmenaNazvu() As Boolean
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis <> EnumPruhNadpis.NastavNic Then
            BarStaticItemNadpis.Caption = $"Zariadenie - {DirectCast(EditObject, tZariadenie).EvidencneCislo} | {DirectCast(EditObject, tZariadenie).Nazov}"
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens the object tree for the edited record inside the form's parent panel.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick

        frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)

    End Sub

    ''' <summary>
    ''' For new records, a parent tOrganizacia or tPrevadzka fills the matching references and locks
    ''' their lookups, and a premises parent also supplies its own organisation. ParentKontakt then
    ''' takes the object's organisation. If that is still Nothing, it falls back to the parent,
    ''' using the parent itself when it is exactly tOrganizacia or otherwise its Organizacia, and
    ''' writes the result back to the object. With no parent at all, Organizacia is set to Nothing.
    ''' NastavZaruku runs last, after the organisation has been settled.
    ''' </summary>
    Private Sub NastavTlacitka()

        If EditMod = Fw.Win.EditMod.Novy Then
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tOrganizacia Then
                    DirectCast(EditObject, tZariadenie).Organizacia = ParentObject
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                ElseIf TypeOf ParentObject Is tPrevadzka Then
                    DirectCast(EditObject, tZariadenie).Prevadzka = ParentObject
                    DirectCast(EditObject, tZariadenie).Organizacia = DirectCast(ParentObject, tPrevadzka).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    BGridLookUpEditXnoPrevadzka.Enabled = False
                End If
            End If


        End If
        ' Existing records also get ParentKontakt here, because this assignment runs outside the
        ' Novy branch.
        ParentKontakt = DirectCast(EditObject, tZariadenie).Organizacia

        If ParentKontakt Is Nothing Then
            If ParentObject IsNot Nothing Then
                If ParentObject.GetType Is GetType(tOrganizacia) Then
                    ParentKontakt = DirectCast(ParentObject, tOrganizacia)
                Else
                    ParentKontakt = DirectCast(ParentObject.Organizacia, tOrganizacia)
                End If
                BGridLookUpEditXnoOrganizacia.Enabled = False
            End If

            DirectCast(EditObject, tZariadenie).Organizacia = ParentKontakt
        End If

        NastavZaruku()


    End Sub

    ''' <summary>
    ''' Changing the organisation first refilters the dependent lookups and then updates the form
    ''' text.
    ''' </summary>
    Private Sub BLookUpEditOrganizacia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub
    ''' <summary>
    ''' Both the premises lookup and the location lookup are filtered by the current value of the
    ''' organisation editor, which replaces the organisation that was fixed for the location list at
    ''' construction.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoUmiestnenie, Me.BGridLookUpEditXnoOrganizacia)

    End Sub


End Class
#Enable Warning BC42105 ' Function nemá hodnotu vo všetkých cestách kódu
