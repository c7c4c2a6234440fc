' Provides the edit form for a contract (tZmluva). The parameterized constructor builds the
' controls and then calls InitProperties, which binds each editor to a property of EditObject and
' fills the lookups from views and queries on EditUnitOfWork. PoInitEditObject fills the order and
' customer of a new contract from its parent case. AdresyAll and VlastneBankUcty create their
' views on first read and reuse them afterwards. The Zakazka lookup handler prepares a case
' created from this form. Option Compare Text makes string comparisons such as DetailMember =
' "Zmluvy" ignore case.
Option Compare Text
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditZmluva
    Inherits ObneDor.Fw.Win._frmEditDetail



#Region "Konstruktory"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konstruktor pre vytvorenie vlastneho editacneho formulara, ktorý sam nevytvára uložisko pre edit.
    ''' Používa sa napriklad pri četnych editoch, ake su napriklad nastavenia
    ''' </summary>
    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        InitProperties()
    End Sub

#End Region

#Region "Override"


    ''' <summary>
    ''' V tejto metode sa dodatočne nastavujú povinné alebo dodatočné vlastnosti editovaného objektu
    ''' </summary>
    Public Overrides Sub PoInitEditObject()
        MyBase.PoInitEditObject()

        ' Runs only for a brand-new record, not a copy, so a copied contract keeps the order and
        ' customer it was copied with.
        If EditMod = EditMod.New AndAlso NovyCopy = False Then
            If DetailMember = "Zmluvy" Then
                ' TryCast gives Nothing when the parent is not a case, and then nothing is filled
                ' in.
                Dim lParent As tPripad = TryCast(ParentObject, tPripad)
                If lParent IsNot Nothing Then
                    EditObjectZmluva.Zakazka = lParent
                    ' Odberatel is set through the base-typed view of the same EditObject, and it
                    ' takes the case's organization.
                    EditObjectZmluvaBase.Odberatel = lParent.Organizacia
                End If
            End If
        End If
    End Sub

#End Region


#Region "Private"

    ''' <summary>
    ''' CType throws InvalidCastException when EditObject is another type, and returns Nothing when
    ''' EditObject is Nothing.
    ''' </summary>
    Private ReadOnly Property EditObjectZmluva() As tZmluva
        Get
            Return CType(EditObject, tZmluva)
        End Get
    End Property

    Private ReadOnly Property EditObjectZmluvaBase() As tZmluvaBase
        Get
            Return CType(EditObject, tZmluvaBase)
        End Get
    End Property

    Private ReadOnly Property ADE() As AplikaciaDataSelnerix
        Get
            Return CType(AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    ''' <summary>
    ''' Called only from the parameterized constructor, after InitializeComponent, so every control
    ''' already exists when it is bound.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BCalcEditPredlzitO, "PredlzitOMesiace")
        BCalcEditPredlzitO.SetFormatInteger()
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditKontrakt, "KontraktDodavatel")

        BindXpoCheckEdit(BCheckEditZlucit, "ZlucitSoZmluvami")
        BindXpoCheckEdit(BCheckEditUkoncena, "Ukoncena")
        BindXpoCheckEdit(BCheckEditNavysit, "Navysovat")

        BindXpoTextEdit(BCalcEditDobaSplatnosti, "DobaSplatnostiFa")
        BCalcEditDobaSplatnosti.SetFormatInteger()
        BindXpoTextEdit(BTextEditCasOdozvy, "CasOdozvy")
        BindXpoTextEdit(BTextEditCasOpravy, "CasOpravy")

        BindXpoDateEdit(BDateEditPlatnaDo, "PlatnaDo")
        BindXpoDateEdit(BDateEditPlatnaOD, "PlatnaOd")

        BindImageComboBoxEditEnum(BImageComboBoxEditFaktObdobie, GetType(eFakturacneObdobie), "FakturacneObdobie")

        tZmluvaTyp.EditForm = GetType(EditZmluvaTyp)
        ' Lists document types whose movement type is eTpoh.VE and which are not marked invalid; a
        ' null Neplatny counts as valid.
        BindXpoLookupViewGuid(BLookUpEditXpcTypFa, "KodNazov", GetView(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.VE), Nothing), "TypDokladuFA", {"KodNazov"})
        BindXpoGridLookup(BGridLookUpEditXnoTyp, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tZmluvaTyp)), "Typ!", {"Nazov"})

        ' New and copied contracts offer only valid organizations. Existing ones query every
        ' organization, so an already-assigned invalid customer still displays.
        If EditMod = EditMod.New Or EditMod = EditMod.Copy Then
            Dim lXPQuery = GetQuery(Of tOrganizacia)()
            Dim lQueryOrganizacia = From z In lXPQuery Where z.Neplatny = False

            BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", lQueryOrganizacia, "Odberatel!", SpolFunES.GetStlpceOrganizacia(AplikaciaData))
        Else


            BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of tOrganizacia)(), "Odberatel!", SpolFunES.GetStlpceOrganizacia(AplikaciaData))
        End If

        If ADE.Nastavenia.Global.Zakazky Then

            ' A case is offered if it is flagged to be tracked as an order or it is the one
            ' already assigned. With no assignment, the Oid falls back to Guid.Empty.
            Dim lZakazkaQH = New QueryHelper(GetQuery(Of tPripad), CriteriaOperator.Parse("SledovatAkoZakazku = True Or Oid = ?", If(EditObjectZmluva.Zakazka?.Oid, Guid.Empty)), "New(Oid)")
            BindSearchLookUpEditLinq(BSearchLookUpEditZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), lZakazkaQH, "Zakazka!", SpolFunES.GetStlpcePripad(AplikaciaData))
        Else
            ' When the global setting for orders is off, the order field is hidden rather than
            ' bound.
            LayoutZakazka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        BindXpoLookupView(BLookUpEditZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(), "Zodpovedny!", {"LoginMeno"})
        BindXpoLookupView(BLookUpEditVlBankovyUcet, "IBANformat", VlastneBankUcty, "DodavatelBU!", {"IBANformat", "NeplatnyUcet", "Popis", "BankUstav.Nazov"})
        ' The bank-account lookup is tied to the application's own organization and is view-only,
        ' with its edit buttons off.
        BLookUpEditVlBankovyUcet.ParentObject = ADE.Nastavenia.Global.VlastnaOrganizacia
        BLookUpEditVlBankovyUcet.VypniEditTlacitka = True
        BLookUpEditVlBankovyUcet.DajLenPrezeranie = True

        BLookUpEditAdresaDorucenia.VypniEditTlacitka = False
        BLookUpEditAdresaDorucenia.VypniTriBodkyTlacitka = True

        BindXpoLookupView(BLookUpEditAdresaDorucenia, "OsobaAleboAdresa", AdresyAll, "AdresaDorucenia!", {"$OsobaAleboAdresa", "CelaAdresa",
                              $"{NameOf(tAdresa.Prevadzka)}.{NameOf(tPrevadzka.IdPrevadzky)}",
                              $"{NameOf(tAdresa.Prevadzka)}.{NameOf(tPrevadzka.Nazov)}",
                              $"{NameOf(tAdresa.Osoba)}.{NameOf(tOsoba.CeleMenoBezFunkcie)}",
                              $"{NameOf(tAdresa.Stat)}.{NameOf(tStat.Stat)}"})

        BLookUpEditAdresaDorucenia.Properties.Columns(1).Caption = My.Resources.Pro_EditNavrhZmluvy_IDPrevadzky
        ' Filters the delivery addresses by the contract's current customer.
        NastavFilterAdries(EditObjectZmluva.Odberatel, BLookUpEditAdresaDorucenia, EditObjectZmluvaBase, AdresyAll)
        FaktUdajeVisibility()

        ' This view holds persons of the own organization and feeds only the supplier
        ' representative lookup.
        Dim lCriteriaOrg = CriteriaOperator.Parse($"{NameOf(tOsoba.Organizacia)}.Oid = ? ", ADE.Nastavenia.Global.VlastnaOrganizacia.Oid)
        Dim lXPView = New XpViewSun(EditUnitOfWork, GetType(tOsoba)) With {.Criteria = lCriteriaOrg}

        lXPViewOsobyOrg = New XpViewSun(EditUnitOfWork, GetType(tOsoba))
        colOsobyOrg = New XPCollectionSun(Of lOsobaPomocneData)(EditUnitOfWork, False)

        ' The customer-side view and the helper collection are filled by EditNavrhZmluvy helpers
        ' for the selected customer. They then feed the customer representative,
        ' responsible-person and extra-persons editors below.
        EditNavrhZmluvy.DajOsobyOrg(colOsobyOrg, EditUnitOfWork)
        EditNavrhZmluvy.RefreshChildCollections(BSearchLookUpEditOrganizacia, False, Loaded, EditObjectZmluvaBase, lXPViewOsobyOrg, colOsobyOrg)
        BindXpoLookupView(BLookUpEditZastupenyDod, $"{NameOf(tOsoba.CeleMeno)}", lXPView, "DodavatelZastupenyOsoba!", {$"{NameOf(tOsoba.Priezvisko)}", $"{NameOf(tOsoba.Meno)}", $"${NameOf(tOsoba.CeleMeno)}"})
        BindXpoLookupView(BLookUpEditZastupenyOd, $"{NameOf(tOsoba.CeleMeno)}", lXPViewOsobyOrg, "OdberatelZastupenyOsoba!", {$"{NameOf(tOsoba.Priezvisko)}", $"{NameOf(tOsoba.Meno)}", $"${NameOf(tOsoba.CeleMeno)}"})
        ' Shows CeleMeno for each helper item, stores its Osoba, and binds the checked items to
        ' OdberatelDalsieZastupeneOsoby.
        BindCheckedComboBox(BCheckedComboBoxEditXpc11, colOsobyOrg, NameOf(tOsoba.CeleMeno), NameOf(lOsobaPomocneData.Osoba), NameOf(EditObjectZmluva.OdberatelDalsieZastupeneOsoby))
        BCheckedComboBoxEditXpc11.VypniTriBodkyTlacitka = True
        BindXpoLookupView(BLookUpEditXpcZodpovednyOD, $"{NameOf(tOsoba.CeleMeno)}", lXPViewOsobyOrg, "OdberatelZodpovednaOsoba!", {$"{NameOf(tOsoba.Priezvisko)}", $"{NameOf(tOsoba.Meno)}", $"${NameOf(tOsoba.CeleMeno)}"})
        BindXpoTextEdit(BTextEditDobaPlatnosti, "DobaPlatnostiZmluvy")
        BindXpoCheckEdit(BCheckEditPodpisanyDodatok, "PodpisanyDodatok")
        BindXpoCheckEdit(BCheckEditAkoVsPouzitCisloZmluvy, "AkoVsPouzitCisloZmluvy")
        ' Shown only for an amendment. A null object or a false JeDodatok gives False, which hides
        ' the item.
        BLayoutControlItemPodpisanyDodatok.Visibility = If(If(CType(EditObjectZmluva, tZmluvaBase)?.JeDodatok, False), DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        ' The increase checkbox appears only when the shared Obrefen flag is set.
        BLayoutControlItemNavysit.Visibility = If(ADE.SpolocneAppDataSelneRix.Obrefen, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    ''' <summary>
    ''' Before the nested case form opens for a new case, the case gets this contract's customer and
    ''' the tracking flag. The flag lets it pass the filter on the Zakazka lookup.
    ''' </summary>
    Private Sub BSearchLookUpEditZakazka_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BSearchLookUpEditZakazka.BeforeEditFormShowDialog

        Dim lOrg As tOrganizacia
        Dim lZakazka As tPripad


        If EditForm.EditMod = EditMod.New Then
            lZakazka = CType(EditForm.EditObject, tPripad)

            lOrg = CType(EditObjectZmluva, tZmluvaBase).Odberatel
            ' The organization is looked up again in the case's own unit of work, because XPO does
            ' not allow a reference to an object loaded in another session.
            If Not lOrg Is Nothing Then lZakazka.Organizacia = lZakazka.Uow.FindObjectByOid(Of tOrganizacia)(lOrg.Oid, False)

            lZakazka.SledovatAkoZakazku = True
        End If

    End Sub

#End Region

#Region "Public"


    ''' <summary>
    ''' Created once in EditUnitOfWork without criteria. NastavFilterAdries narrows it to the
    ''' customer's addresses.
    ''' </summary>
    Public ReadOnly Property AdresyAll() As XpViewSun
        Get
            If _AdresyAll Is Nothing Then _AdresyAll = New XpViewSun(EditUnitOfWork, GetType(tAdresa))
            Return _AdresyAll
        End Get
    End Property

    ''' <summary>
    ''' The criteria are fixed on first read by the EditMod at that moment, and later reads return
    ''' the same view.
    ''' </summary>
    Public ReadOnly Property VlastneBankUcty() As XpViewSun
        Get
            If _VlastneBankUcty Is Nothing Then

                _VlastneBankUcty = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))

                If EditMod = EditMod.New Then
                    ' New contracts list only valid accounts of the own organization, taken from
                    ' GlobalOasis.
                    _VlastneBankUcty.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ? And Neplatny = ?", CType(EditUnitOfWork.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis?.VlastnaOrganizacia.Oid, False)
                Else
                    ' Existing contracts list all accounts of the own organization from Global,
                    ' including invalid ones, so a stored account still resolves.
                    _VlastneBankUcty.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ? ", CType(EditUnitOfWork.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia.Oid)
                End If
            End If


            Return _VlastneBankUcty
        End Get
    End Property

#End Region

End Class
End Namespace
