' Configures the edit form for a tZariadenie: it binds each editor to a property of the edited
' object inside EditUnitOfWork, fills in the organization and Prevadzka from the parent object for
' new records, and keeps dependent lookups, the caption and the warranty end date in step with
' user edits. Load calls LoadInitControls, which runs NastavTlacitka to set ParentKontakt before
' the Umiestnenie data source is filtered by it. Shown then sets tab visibility and the caption
' bar. Changing the organization refilters Prevadzka and Umiestnenie and rebuilds the window
' title, while validating the warranty start or length recomputes the end date. Option Compare
' Text makes the string comparisons here case-insensitive, including the layout version checks.
Option Compare Text

Partial Public Class EditZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Wires each editor to a property of EditObject; every lookup gets its own collection created
    ''' in EditUnitOfWork, so the objects a user picks belong to the session being edited.
    ''' </summary>
    Private Sub InitProperties()
        GroupZariadenie.Text = Data.Konstanty.STR_Zariadenie

        ' Only the EvidencneCislo editor is initialized with the unit of work, entity type and
        ' property name before its binding is added.
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(Data.tZariadenie), Data.tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidencneCislo, Data.tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditVyrobca, Data.tZariadenie.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(BTextEditNazov, Data.tZariadenie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BCalcEditRokVyroby, Data.tZariadenie.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(BTextEditCisloZmluvy, Data.tZariadenie.Fields.CisloZmluvy.PropertyName)
        BindXpoTextEdit(BTextEditSerioveCislo, Data.tZariadenie.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BCalcEditZaruka, Data.tZariadenie.Fields.Zaruka.PropertyName)
        ' These properties are bound by string literal because the Fields class offers no constant
        ' for them, so renaming them is not caught by the compiler.
        BindXpoTextEdit(BTextEditVolnyText1, "VolnyText1")
        BindXpoTextEdit(BTextEditObjem, "Objem")
        BindXpoTextEdit(BTextEditVykon, "Vykon")
        BindXpoTextEdit(BTextEditTypVerzia, "TypVerzia")
        BindXpoTextEdit(BTextEditHmotnost, "Hmotnost")
        BindXpoTextEdit(BTextEditMotor, "Motor")
        BindXpoTextEdit(BTextEditPneumatiky, "Pneumatiky")
        BindImageComboBoxEditEnum(BLookUpPriorita, GetType(Data.EnumPriorita), Data.tZariadenie.Fields.Priorita.PropertyName, False)
        BindXpoTextEdit(BTextEditTag1, Data.tZariadenie.Fields.Tag1.PropertyName)


        ' Visibility comes from the module switch and is set before binding, so the lookup stays
        ' bound even when hidden.
        BLookUpEditXnoSkupinaZariadeni.jeViditelny = AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy")

        ' Reference lookups share one pattern: the display member, a collection of the target
        ' type, the reference property name with '!' appended as the bound member, and the columns
        ' to show. New lookups should copy it.
        BindXpoLookup(BLookUpEditXnoSkupinaZariadeni, Data.tSkupinaZariadeni.Fields.Nazov.PropertyName, _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tSkupinaZariadeni)), _
           CType(Data.tZariadenie.Fields.SkupinaZariadeni, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {Data.tSkupinaZariadeni.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXpcProdukt, Data.tKategoriaZariadenia.Fields.Nazov.PropertyName, _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaZariadenia)), _
           CType(Data.tZariadenie.Fields.Kategoria, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {Data.tKategoriaZariadenia.Fields.Nazov.PropertyName})

        ' Kategoria2 lists the same tKategoriaZariadenia type as Kategoria, but through a separate
        ' collection instance and with literal names.
        BindXpoLookup(BLookUpEditKategoria2, "Nazov", _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaZariadenia)), _
           "Kategoria2!", _
           New String() {"Nazov"})


        BindXpoLookup(BLookUpEditXpcVyrobcaZar, Data.tCisVyrobca.Fields.Nazov.PropertyName, _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tCisVyrobca)), _
           CType(Data.tZariadenie.Fields.VyrobcaZariadeni, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {Data.tCisVyrobca.Fields.Nazov.PropertyName})


        BindXpoLookup(BLookUpEditXpcHS, Data.tHS.Fields.Nazov.PropertyName, _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tHS)), _
           CType(Data.tZariadenie.Fields.HS, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {Data.tHS.Fields.Nazov.PropertyName})

        ' Grid lookups use server-side collection sources instead of XPCollectionSun. Organizacia
        ' and Partner both list tOrganizacia.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, CType(Data.tOrganizacia.Fields, Data.tOrganizaciaBase.FieldsClass).Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), CType(Data.tZariadenie.Fields.Organizacia, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", New String() {CType(Data.tOrganizacia.Fields, Data.tOrganizaciaBase.FieldsClass).Nazov.PropertyName}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoPartner, "Nazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), "Partner!", New String() {"Nazov"}, 0)

        ' The parent-device lookup excludes the edited object by its Oid, so a device cannot be
        ' chosen as its own NadradeneZariadenie. It displays CelyNazov with EvidencneCislo and
        ' Nazov columns.
        BindXpoGridLookup(BGridLookUpEditXnoNadZariad, "CelyNazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tZariadenie), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid <> ?", EditObject.Oid), False), "NadradeneZariadenie!", New String() {"EvidencneCislo", "Nazov"}, 0)

        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, CType(Data.tPrevadzka.Fields, Data.tOrganizaciaBase.FieldsClass).Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tPrevadzka)), CType(Data.tZariadenie.Fields.Prevadzka, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", New String() {CType(Data.tPrevadzka.Fields, Data.tOrganizaciaBase.FieldsClass).Nazov.PropertyName}, 0)


        ' Umiestnenie is first filtered by the organization the object holds at this point.
        ' LoadInitControls later replaces this data source, and an organization change refilters
        ' it through NastavLookupyPodlaOrganizacie.
        BindXpoLookup(BLookUpEditXnoUmiestnenie, "Popis", _
            New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tUmiestnenie), _
            DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Organizacia"), CType(EditObject, Data.tZariadenie).Organizacia)), _
            "Umiestnenie!", New String() {"Popis"})

        BindXpoLookup(BLookUpEditXpcSposobVyradenia, Data.tDovodVyradenia.Fields.Nazov.PropertyName, _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDovodVyradenia)), _
           CType(Data.tZariadenie.Fields.DovodVyradenia, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {Data.tDovodVyradenia.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXpcForma, Data.tFormaZariadenia.Fields.Nazov.PropertyName, _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tFormaZariadenia)), _
           CType(Data.tZariadenie.Fields.Forma, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {Data.tFormaZariadenia.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXpcStav, "Nazov", _
           New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStavZariadenia)), _
           CType(Data.tZariadenie.Fields.Stav, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", _
           New String() {"Nazov"})

        ' Only subclasses of tZariadenie get the criteria built from the VtzZodpovedni setting;
        ' for a plain tZariadenie the variable is still Nothing when it is passed below.
        Dim criteriaZopdovedni As DevExpress.Data.Filtering.CriteriaOperator
        If EditObject.GetType.IsSubclassOf(GetType(Data.tZariadenie)) Then
            criteriaZopdovedni = Data.DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        End If
        BindXpoLookup(BLookUpEditXpcTechnik, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, criteriaZopdovedni), CType(Data.tZariadenie.Fields.Technik, DevExpress.Data.Filtering.OperandProperty).PropertyName & "!", New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})

        ' The CMMS technician list is always restricted by the CmmsZodpovedni setting, whatever
        ' the object's type.
        Dim criteriaZopdovedniCmms As DevExpress.Data.Filtering.CriteriaOperator = Data.DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.CmmsZodpovedni)

        BindXpoLookup(BLookUpEditXpcTechnikCmms, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, criteriaZopdovedniCmms), "TechnikCmms!", New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})

        BindXpoDateEdit(BDateEditDatumNadobudnutia, Data.tZariadenie.Fields.DatumNadobudnutia.PropertyName)
        BindXpoDateEdit(BDateEditDatumVyradenia, Data.tZariadenie.Fields.DatumVyradenia.PropertyName)
        BindXpoDateEdit(BDateEditZarukaZaciatok, Data.tZariadenie.Fields.ZarukaZaciatok.PropertyName)
        BindXpoDateEdit(BDateEditDatum2, "Datum2")

        BindXpoCheckEdit(BCheckEditSledovatUdrzbu, "SledovatUdrzbu")
        BindXpoCheckEdit(BCheckEditVPoruche, "VPoruche")
        BindXpoCheckEdit(BCheckEditServis, "Servis")

        BindXpoCheckEdit(BCheckEditXeroxImport, "XeroxImport")


        ' Only the layout item is hidden; the import check box binding above stays in place.
        If AplikaciaData.SpolocneAppData.Xerox = False Then
            layXeroxImport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        NastavTreeBarItems(ml_string(2260, "Strom zariadenia"))


        ' Gives the data object a callback to VypisInfoZmenaNazvu so it can refresh the caption
        ' bar itself; the callback always returns True.
        CType(EditObject, Data.tZariadenie).VypisInfoZmenaNazvu = AddressOf VypisInfoZmenaNazvu
    End Sub
    ''' <summary>
    ''' Builds the caption from the Zariadenie resource text followed by EvidencneCislo, Nazov and
    ''' the organization name, separated by ' | '. If AplikaciaData is Nothing, the ?. yields
    ''' Nothing and the If is skipped. With no organization, the last part is empty. Nothing changes
    ''' while EvidencneCislo is Nothing.
    ''' </summary>
    Private Function VypisInfoZmenaNazvu() As Boolean
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            If (CType(EditObject, Data.tZariadenie).EvidencneCislo IsNot Nothing) Then
                BarStaticItemNadpis.Caption = My.Resources.Zariadenie & CType(EditObject, Data.tZariadenie).EvidencneCislo.ToString & " | " & CType(EditObject, Data.tZariadenie).Nazov & " | " & CType(CType(EditObject, Data.tZariadenie).Organizacia, Data.tOrganizaciaBase)?.Nazov
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Runs after the form appears and only outside the designer; tab visibility comes from module
    ''' switches in AplikaciaData.
    ''' </summary>
    Private Sub EditZariadenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            BXtraTabPagePripady.PageVisible = CType(AplikaciaData, Data.AplikaciaDataEcosun).ViditelnostPripadov
            BXtraTabPageUlohy.PageVisible = AplikaciaData.DajViditelnost("CrmModulyUlohy")

            BXtraTabPageVykaz.PageVisible = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
            BXtraTabPagePrilohy.PageVisible = AplikaciaData.DajViditelnost("CrmModulyDokumenty")

            ' The form state follows the VPoruche flag as loaded.
            SetFormPodlaStavu(CType(EditObject, Data.tZariadenie).VPoruche)

            BSimpleButtonGenerujPS.Enabled = NastavDostupnost()
            VypisInfoZmenaNazvu()

            ' These checks compare exact runtime types, so subclasses of the listed tVtz types
            ' keep lciUmiestnenie enabled.
            If EditObject.GetType = GetType(Data.tVtzZariadenieElektricke) OrElse
               EditObject.GetType = GetType(Data.tVtzPoziarnyUzaver) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadenieDraha) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadenieHydrant) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadenieZdvihacie) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadenieTlakove) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadeniePlynove) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadeniePHP) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadenieNezaradene) OrElse
               EditObject.GetType = GetType(Data.tVtzZariadenieKalibracia) Then
                lciUmiestnenie.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the object tree for the edited object inside ParentPanel.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        Win.frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
    End Sub
    ''' <summary>
    ''' Fills in references for a new empty record from ParentObject, then makes sure an
    ''' organization is set in every mode and computes the warranty end date.
    ''' </summary>
    Private Sub NastavTlacitka()
        If EditMod = Fw.Win.EditMod.New_Empty Then

            If ParentObject IsNot Nothing Then
                ' A parent organization or Prevadzka is assigned and its lookup is locked, so the
                ' user cannot move the new device under another one.
                If TypeOf ParentObject Is Data.tOrganizacia Then
                    CType(EditObject, Data.tZariadenie).Organizacia = CType(ParentObject, Data.tOrganizacia)
                    BGridLookUpEditXnoOrganizacia.Enabled = False

                ElseIf TypeOf ParentObject Is Data.tPrevadzka Then
                    CType(EditObject, Data.tZariadenie).Prevadzka = CType(ParentObject, Data.tPrevadzka)
                    CType(EditObject, Data.tZariadenie).Organizacia = CType(ParentObject, Data.tPrevadzka).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    BGridLookUpEditXnoPrevadzka.Enabled = False
                ElseIf TypeOf ParentObject Is Data.tPripad Then
                    ' XPO requires referenced objects to come from the same session as the edited
                    ' object. When the tPripad lives in another session, its Organizacia and
                    ' Prevadzka go through EditUnitOfWork.GetObjectByOid instead of being assigned
                    ' directly.
                    If CType(ParentObject, DevExpress.Xpo.PersistentBase).Session Is EditUnitOfWork Then
                        CType(EditObject, Data.tZariadenie).Organizacia = CType(ParentObject, Data.tPripad).Organizacia
                        CType(EditObject, Data.tZariadenie).Prevadzka = CType(ParentObject, Data.tPripad).Prevadzka
                    Else
                        CType(EditObject, Data.tZariadenie).Organizacia = EditUnitOfWork.GetObjectByOid(Of Data.tOrganizacia)(CType(ParentObject, Data.tPripad).Organizacia)
                        CType(EditObject, Data.tZariadenie).Prevadzka = EditUnitOfWork.GetObjectByOid(Of Data.tPrevadzka)(CType(ParentObject, Data.tPripad).Prevadzka)
                    End If
                End If

            End If
        End If
        ' ParentKontakt is the organization that LoadInitControls uses to filter Umiestnenie. When
        ' the object still has none, it falls back to the parent's organization and the lookup is
        ' locked.
        ParentKontakt = CType(EditObject, Data.tZariadenie).Organizacia
        If ParentKontakt Is Nothing Then
            If ParentObject IsNot Nothing Then
                ' This is an exact type test, so a subclass of tOrganizacia goes to the Else
                ' branch. There, Organizacia is resolved by late binding at run time, so the
                ' parent's type must expose that member.
                If ParentObject.GetType Is GetType(Data.tOrganizacia) Then
                    ParentKontakt = CType(ParentObject, Data.tOrganizacia)
                Else
                    ParentKontakt = CType(ParentObject.Organizacia, Data.tOrganizacia)
                End If
                BGridLookUpEditXnoOrganizacia.Enabled = False
            End If
            ' Also runs when there is no parent, in which case Nothing is assigned back.
            CType(EditObject, Data.tZariadenie).Organizacia = ParentKontakt
        End If
        NastavZaruku()
    End Sub
    ''' <summary>
    ''' Changing the organization first refilters the dependent lookups, then rebuilds the window
    ''' title from the new values.
    ''' </summary>
    Private Sub BLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()

    End Sub
    ''' <summary>
    ''' Narrows both the Prevadzka and Umiestnenie lists to the organization now selected in the
    ''' grid lookup.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)

        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub
    ''' <summary>
    ''' Rebuilds the title from scratch each time and appends only the parts that have values. With
    ''' organization A and no Prevadzka the result is STR_Zariadenie followed by ' / A'; with
    ''' Prevadzka B as well, it ends in ' / A / B'.
    ''' </summary>
    Private Sub SetFormText()
        Text = Data.Konstanty.STR_Zariadenie
        If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim pomOrg As Data.tOrganizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, Data.tOrganizacia)
            Text = String.Format("{0} / {1}", Text, CType(pomOrg, Data.tOrganizaciaBase).Nazov)
        End If
        If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim pomPr As Data.tPrevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, Data.tPrevadzka)
            Text = String.Format("{0} / {1}", Text, CType(pomPr, Data.tOrganizaciaBase).Nazov)
        End If
    End Sub

    ''' <summary>
    ''' Skipped in the designer.
    ''' </summary>
    Private Sub frmEditAktivita_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then

            LoadInitControls()

            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItem22)

            NastavTechnikaCmms()
        End If
    End Sub
    ''' <summary>
    ''' NastavTlacitka must run first because it sets ParentKontakt, which decides the Umiestnenie
    ''' filter. With no organization the filter is built with a Nothing parameter; otherwise it
    ''' matches the organization's Oid.
    ''' </summary>
    Public Sub LoadInitControls()
        NastavTlacitka()
        If ParentKontakt Is Nothing Then
            BLookUpEditXnoUmiestnenie.Properties.DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tUmiestnenie), DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia=?", Nothing))
        Else
            BLookUpEditXnoUmiestnenie.Properties.DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tUmiestnenie), DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid=?", ParentKontakt.Oid))
        End If
        ' Application flags swap the tab, label, group and title texts through the DajText
        ' helpers, each given the current text and a replacement key.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            BXtraTabPagePripady.Text = CType(AplikaciaData, Data.AplikaciaDataEcosun).DajTextPravnik(BXtraTabPagePripady.Text, Data.Konstanty.STR_Spisy)
            LayoutControlItem6.Text = CType(AplikaciaData, Data.AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem6.Text, Data.Konstanty.STR_Klient)
        End If


        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            GroupZariadenie.Text = CType(AplikaciaData, Data.AplikaciaDataEcosun).DajTextBrarotor(GroupZariadenie.Text, "Obrazovka")
            Text = CType(AplikaciaData, Data.AplikaciaDataEcosun).DajTextBrarotor(Text, "Obrazovka")
        End If


        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.VeldeTro Then
            GroupZariadenie.Text = CType(AplikaciaData, Data.AplikaciaDataEcosun).DajTextVeldeTro(GroupZariadenie.Text, "Stroj")
            Text = CType(AplikaciaData, Data.AplikaciaDataEcosun).DajTextVeldeTro(Text, "Stroj")
        End If
    End Sub

    ''' <summary>
    ''' Restores the default layout only when the saved layout version differs from the control's
    ''' current LayoutVersion and the current one is '2' or '3'. For example, saved '1' with current
    ''' '3' resets, while current '4' keeps the saved layout.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim oldVersion As String = CType(sender, Fw.Win.bLayoutControl).LayoutVersion

        If e.PreviousVersion <> oldVersion Then
            Select Case oldVersion
                Case "2", "3"
                    BLayoutControl1.RestoreDefaultLayout()
            End Select
        End If
    End Sub
    Private Sub BDateEditZarukaZaciatok_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditZarukaZaciatok.EditValueChanged
    End Sub
    Private Sub BCalcEditZaruka_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditZaruka.EditValueChanged
    End Sub
    ''' <summary>
    ''' The warranty end is ZarukaZaciatok plus Zaruka months, shown in BDateEditZarukaKoniec. For
    ''' example, Zaruka 24 gives a date two years after the start; AddMonths clamps to the end of
    ''' the month, so the 31st plus one month lands on the last day of a shorter month.
    ''' </summary>
    Private Sub NastavZaruku()
        ' Commits pending editor values into EditObject first; without this, a Validated handler
        ' would compute from the values held before the user's edit.
        BindingContext(EditCollection).EndCurrentEdit()
        BDateEditZarukaKoniec.EditValue = CType(EditObject, Data.tZariadenie).ZarukaZaciatok.AddMonths(CType(EditObject, Data.tZariadenie).Zaruka)
        BDateEditZarukaKoniec.Refresh()

    End Sub
    ''' <summary>
    ''' Recomputed on Validated rather than EditValueChanged, so the end date updates once the user
    ''' leaves the field.
    ''' </summary>
    Private Sub BDateEditZarukaZaciatok_Validated(sender As Object, e As EventArgs) Handles BDateEditZarukaZaciatok.Validated
        NastavZaruku()
    End Sub

    Private Sub BCalcEditZaruka_Validated(sender As Object, e As EventArgs) Handles BCalcEditZaruka.Validated
        NastavZaruku()
    End Sub

End Class
