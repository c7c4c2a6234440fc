' Edit form for a tPrevadzka record, built on _frmEditDetail. The parameterised constructor hands
' the parameters to the base class, then calls InitProperties. InitProperties presets the
' organisation for new records from the parent object and binds each editor to a property of the
' edited record through the base binding helpers. The constructor also keeps the optional helper
' object in a field chosen by its runtime type. Data setup runs only outside design mode, and the
' parameterless constructor only builds the designer layout. The tree button opens the object tree
' for the record, and a non-modal form disposes itself when closed.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Public Class EditPrevadzkaN
    Inherits _frmEditDetail

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        ' The base constructor receives EDP first, ahead of the InitProperties call below, because
        ' InitProperties reads EditMod, ParentObject, EditObject and EditUnitOfWork.
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            InitProperties()
            If EDP.PomocnyObjekt IsNot Nothing Then
                ' Only the first matching branch runs, so at most one helper field is set. An
                ' object of any type not listed here is ignored without an error.
                If TypeOf EDP.PomocnyObjekt Is tKatalog Then
                    lPomocnyObjektKatalog = CType(EDP.PomocnyObjekt, tKatalog)
                ElseIf TypeOf EDP.PomocnyObjekt Is tKarta Then
                    lPomocnyObjektKarta = CType(EDP.PomocnyObjekt, tKarta)
                ElseIf TypeOf EDP.PomocnyObjekt Is tKartaSkladova Then
                    lPomocnyObjektKartaSkladova = CType(EDP.PomocnyObjekt, tKartaSkladova)
                ElseIf TypeOf EDP.PomocnyObjekt Is tKartaKomis Then
                    lPomocnyObjektKartaKomis = CType(EDP.PomocnyObjekt, tKartaKomis)
                ElseIf TypeOf EDP.PomocnyObjekt Is tKartaNeskladova Then
                    lPomocnyObjektKartaNeskladova = CType(EDP.PomocnyObjekt, tKartaNeskladova)
                ElseIf TypeOf EDP.PomocnyObjekt Is tKartaObal Then
                    lPomocnyObjektKartaObal = CType(EDP.PomocnyObjekt, tKartaObal)
                ElseIf TypeOf EDP.PomocnyObjekt Is tKartaSkupina Then
                    lPomocnyObjektKartaSkupina = CType(EDP.PomocnyObjekt, tKartaSkupina)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieDraha Then
                    lPomocnyObjektDraha = CType(EDP.PomocnyObjekt, tVtzZariadenieDraha)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieElektricke Then
                    lPomocnyObjektElektricke = CType(EDP.PomocnyObjekt, tVtzZariadenieElektricke)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadeniePHP Then
                    lPomocnyObjektPHP = CType(EDP.PomocnyObjekt, tVtzZariadeniePHP)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadeniePlynove Then
                    lPomocnyObjektPlynove = CType(EDP.PomocnyObjekt, tVtzZariadeniePlynove)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieTlakove Then
                    lPomocnyObjektTlakove = CType(EDP.PomocnyObjekt, tVtzZariadenieTlakove)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieZdvihacie Then
                    lPomocnyObjektZdvihacie = CType(EDP.PomocnyObjekt, tVtzZariadenieZdvihacie)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzPoziarnyUzaver Then
                    lPomocnyObjektPoziarnyUzaver = CType(EDP.PomocnyObjekt, tVtzPoziarnyUzaver)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieHydrant Then
                    lPomocnyObjektHydrant = CType(EDP.PomocnyObjekt, tVtzZariadenieHydrant)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieNezaradene Then
                    lPomocnyObjektNezaradene = CType(EDP.PomocnyObjekt, tVtzZariadenieNezaradene)
                ElseIf TypeOf EDP.PomocnyObjekt Is tVtzZariadenieKalibracia Then
                    lPomocnyObjektKalibracia = CType(EDP.PomocnyObjekt, tVtzZariadenieKalibracia)
                ElseIf TypeOf EDP.PomocnyObjekt Is tPripad Then
                    lPomocnyObjektPripad = CType(EDP.PomocnyObjekt, tPripad)
                End If
            End If
        End If
        ' This runs in design mode as well and always uses the edited record, whatever helper
        ' object was passed in. CType fails with a cast error if EditObject holds a different
        ' type.
        oPomocnyObjekt = CType(EditObject, tPrevadzka)
        ' The bar is given the background colour defined for this record kind in the shared
        ' constants.
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPrevadzky
    End Sub

    'Pomocny objekt je vzdy prevadazka pri editacii prevadzky.
    Public ReadOnly Property EditObjectPrevadzka As tPrevadzka
        Get
            ' DirectCast throws if EditObject is of another type, and a Nothing EditObject is
            ' returned as Nothing.
            Return DirectCast(EditObject, tPrevadzka)
        End Get
    End Property

    Private Sub InitProperties()
        ' Only new records get a preset organisation. A tOrganizacia parent is used directly. For
        ' any other parent, its member named "Organizacia" is read by name and cast.
        If EditMod = EditMod.Insert Then
            If ParentObject IsNot Nothing Then
                If TypeOf (ParentObject) Is tOrganizacia Then
                    EditObjectPrevadzka.Organizacia = DirectCast(ParentObject, tOrganizacia)
                Else
                    EditObjectPrevadzka.Organizacia = DirectCast(ParentObject.GetMemberValue("Organizacia"), tOrganizacia)
                End If
            End If
        End If

        ' The organisation picker is locked in both insert and edit mode whenever the form has a
        ' parent and an organisation is already set. Without a parent, the user can still change
        ' it.
        If ParentObject IsNot Nothing Then
            If EditObjectPrevadzka.Organizacia IsNot Nothing Then
                BGridLookUpEditOrganizacia.Enabled = False
            End If
        End If

        ' The "!" suffix on the member path is the XPO form for binding the referenced object
        ' itself, which the same suffix does on the other lookup paths below.
        BindXpoGridLookup(BGridLookUpEditOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                          tPrevadzka.Fields.Organizacia.PropertyName & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 0)

        BindXpoTextEdit(BTextEditID, tPrevadzka.Fields.IdPrevadzky.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tPrevadzka.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditSkrNazov, tPrevadzka.Fields.SkratenyNazov.PropertyName)

        ' The numbers panel is passed into the person panel, so UPanelCisla1 is initialised before
        ' UPanelOsoba1.
        UPanelAdresa.InitProperties(Me, EditObjectPrevadzka.Adresy, "PostovaAdresa")
        UPanelCisla1.InitProperties(Me)
        UPanelOsoba1.InitProperties(Me, EditObjectPrevadzka.Osoby, "HlavnaOsoba", UPanelCisla1)

        ' Each lookup shows one column of its source view and writes the chosen object into the
        ' reference named with "!".
        BindXpoLookupView(BLookUpStav, "Stav", GetView(Of tStavKontaktu)(Nothing, Nothing), "Stav!", {"Stav"}, 0)
        BindXpoLookupView(BLookUpTypOrganizacie, "Typ", GetView(Of tTypOrganizacie)(Nothing, Nothing), "TypOrganizacie!", {"Typ"}, 0)
        BindXpoLookupView(BLookUpDolezitost, "Nazov", GetView(Of tDolezitostKontaktu)(Nothing, Nothing), "Dolezitost!", {"Nazov"}, 0)
        BindXpoLookupView(BLookUpZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(Nothing), "Priradeny!", {"LoginMeno"}, 0)

        BindXpoGridLookup(BGridLookUpEditXnoPartner, tOrganizacia.Fields.Nazov.PropertyName,
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                          "Partner!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)


        ' The three category lookups share Nazov as the display column, and each drop-down lists
        ' both Kod and Nazov.
        Dim StlpecNazov As String = "Nazov"
        BindXpoLookupView(BLookUpSkupina1, StlpecNazov, GetView(Of tKategoriaKontaktu1)(Nothing, Nothing), "Kategoria1!", {tKategoriaKontaktu1.Fields.Kod.PropertyName, tKategoriaKontaktu1.Fields.Nazov.PropertyName}, 0)
        BindXpoLookupView(BLookUpSkupina2, StlpecNazov, GetView(Of tKategoriaKontaktu2)(Nothing, Nothing), "Kategoria2!", {tKategoriaKontaktu2.Fields.Kod.PropertyName, tKategoriaKontaktu2.Fields.Nazov.PropertyName}, 0)
        BindXpoLookupView(BLookUpSkupina3, StlpecNazov, GetView(Of tKategoriaKontaktu3)(Nothing, Nothing), "Kategoria3!", {tKategoriaKontaktu3.Fields.Kod.PropertyName, tKategoriaKontaktu3.Fields.Nazov.PropertyName}, 0)

        BindXpoLookupView(BLookUpZdroj, "Zdroj", GetView(Of tZdrojKontaktu)(Nothing, Nothing), "ZdrojKontaktu!", {"Zdroj"}, 0)

        BindXpoTextEdit(BHyperLinkEditWeb, "Web")
        BindXpoTextEdit(BTextEditEAN, "EAN")
        BindXpoLookupView(BLookUpOrgJed, "OrgJed", GetView(Of tOrganizacnaJednotka)(Nothing, Nothing), "OrganizacnaJednotka!", {"OrgJed"}, 0)
        BindXpoLookup(BLookUpEditXnoHS, "CisloNazov", New XPCollectionSun(Of tHS)(EditUnitOfWork), "HS!", {"Cislo", "Nazov"})
        BindXpoTextEdit(BTextEditRozvozVarA, "RozvozVarA")
        BindXpoTextEdit(BTextEditLinkaVarA, "LinkaVarA")
        BindXpoTextEdit(BCalcEditPoradieVarA, "PoradieVarA")

        ' The activities are sorted by name ascending. The checked combo uses Oid as its value and
        ' binds to "CinnostiOid", so the selected activity keys are stored, not the objects.
        Dim XPCollectionCinnosti As New XPCollectionSun(Of tCinnostOrganizacie)(EditUnitOfWork)
        XPCollectionCinnosti.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        BindCheckedComboBox(BCheckedComboBoxEditCinnosti, XPCollectionCinnosti, "Nazov", "Oid", "CinnostiOid")


        ' The web-shop checkbox and the web-shop list are bound only when this visibility flag is
        ' on. Otherwise they stay unbound.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).DajViditelnost("FenrevelModulyWebObchod") Then
            BindXpoCheckEdit(BCheckEditWebObchod, "WebObchod")

            Dim XPCollectionWebObchody As New XPCollectionSun(Of tWebObchod)(EditUnitOfWork)
            XPCollectionWebObchody.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))

            BCheckedComboBoxEditWebObchody.Properties.DataSource = XPCollectionWebObchody
            BCheckedComboBoxEditWebObchody.Properties.ValueMember = "Oid"
            BCheckedComboBoxEditWebObchody.Properties.DisplayMember = "KodNazov"
            ' The web-shop list is bound by hand with a Windows Forms Binding on EditCollection's
            ' "WebObchody", with formatting enabled by the True argument.
            BCheckedComboBoxEditWebObchody.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditCollection, "WebObchody", True))
            ' The change handler is called once here with Nothing as event args, so its effect
            ' also applies to the value loaded from the record.
            BCheckEditWebObchod_EditValueChanged(BCheckEditWebObchod, Nothing)
        End If
        ' SetGridPanels currently only calls NastavText.
        SetGridPanels()
        'Strom Prevadzky
        NastavTreeBarItems(ml_string(4848, "Strom prevádzky"))
    End Sub

    ''' <summary>
    ''' Opens the object tree for the record being edited inside the form's parent panel.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
    End Sub

    Friend Sub SetGridPanels()

        NastavText()

    End Sub

    Private Sub frmEditOrganizacia_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Windows Forms does not dispose a form shown with ShowDialog when it closes, so only the
        ' non-modal case is disposed here. Disposing a modal form is left to the code that showed
        ' it.
        If Not Modal Then Dispose()
    End Sub
End Class
