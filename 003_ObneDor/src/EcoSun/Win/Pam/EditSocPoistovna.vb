' Edits a tSocPoistovna record and its rate record of type tSocPoistovnaOdvody. The parameterised
' constructor runs InitProperties, which binds the form's editors to properties of EditObject,
' attaches the attachments grid, and then calls SetSubForm. SetSubForm finds or creates the
' tSocPoistovnaOdvody record valid for the application's current year and period, copies its
' values into the calc editors of SubFormSocPoistovnaOdvody1, and keeps it in OdvodyPoistneho.
' Those calc editors are not data-bound, so NaplOdvodyInyStat copies their values back onto that
' record whenever focus leaves the subform. Two button editors let the user pick folders that are
' stored on the edited record.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditSocPoistovna
    ''' <summary>
    ''' Rate record chosen by SetSubForm and written back by NaplOdvodyInyStat. It stays Nothing
    ''' until SetSubForm runs, and also when no matching record exists and no state is set; in that
    ''' case the write-back does nothing.
    ''' </summary>
    Private OdvodyPoistneho As tSocPoistovnaOdvody

    ''' <summary>
    ''' Typed view of EditObject. CType throws InvalidCastException if the form is opened on an
    ''' object of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectPoistovna As tSocPoistovna
        Get
            Return CType(EditObject, tSocPoistovna)
        End Get
    End Property

    ''' <summary>
    ''' Parameterless constructor used by the forms designer. It skips InitProperties, so no
    ''' bindings or rate data are set up.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Návrhárom formulárov Windows.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' The base constructor runs first so that EditObject, its session and the application data are
    ''' ready before InitProperties reads them. Design mode skips InitProperties because those
    ''' objects are not available there.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then InitProperties() ' Prepísať funkciu pre inicializáciu property
    End Sub

    Private Sub InitProperties()
        ' The click handlers in this class use Handles on buttonVykazy and buttonOznamenia.
        ' Assigning these fields to the subform's button editors is what attaches those handlers,
        ' so these two lines must run before the user can click.
        buttonVykazy = SubFormSocPoistovnaOdvody1.BButtonEditVykazy
        buttonOznamenia = SubFormSocPoistovnaOdvody1.BButtonEditOznamenia

        ' Each Bind call links an editor to the named property of EditObject.
        BindXpoTextEdit(BTextEditCisloPlatitela, "SpCisloPlatitela")
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        ' The address lookup lists only the edited record's own Adresy collection, shows
        ' CelaAdresa, and stores the choice in PostovaAdresa.
        BindXpoLookup(BLookUpEditXnoPostovaAdresa, "CelaAdresa", EditObjectPoistovna.Adresy, "PostovaAdresa!", {"CelaAdresa"})
        ' Sets the parent object and detail member of the lookup. The member name comes from
        ' tOrganizacia's field metadata rather than from a string literal.
        InitLookUpCol(BLookUpEditXnoPostovaAdresa, tOrganizacia.Fields.Adresy.PropertyName)

        ' The responsible-person list holds the tOsoba records of the application's own
        ' organisation (the global VlastnaOrganizacia), not of the edited record. They are loaded
        ' in EditObject's session so the selected person belongs to the same session as the
        ' record.
        Dim oKontaktniaOsobaCollection As New XPCollectionSun(EditObject.Session, GetType(tOsoba), CriteriaOperator.Parse("Organizacia=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

        BindXpoGridLookup(BGridLookUpEditXnoZopovednaOsoba, tOsoba.Fields.CeleMenoBezFunkcie.PropertyName, oKontaktniaOsobaCollection,
                          "ZodpovednaOsoba!",
                          {tOsoba.Fields.Meno.PropertyName, tOsoba.Fields.Priezvisko.PropertyName},
                          0)

        ' The bank account lookup lists the record's BankoveUcty, shows the IBAN and the bank
        ' name, and stores the choice in HlavnyUcet. InitLookUpCol then gets the collection name
        ' as a literal string.
        BindXpoLookup(BLookUpEditXnoUcet, "IBANformat", EditObjectPoistovna.BankoveUcty, "HlavnyUcet!", {"IBANformat", "BankUstav.Nazov"})
        InitLookUpCol(BLookUpEditXnoUcet, "BankoveUcty")

        ' Offers every tStat from EditUnitOfWork. SetSubForm reads this state only once, at
        ' startup, and nothing in this class calls SetSubForm again, so changing the state later
        ' does not reload the rates.
        BindXpoLookup(BLookUpEditXnoStatPoistovne, "Stat", New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "StatPoistovne!", {"Stat"})
        BindXpoTextEdit(BTextEditVariabilnySymbol, "VariabilnySymbol")
        BindXpoTextEdit(BTextEditKonstantnySymbol, "KonstantnySymbol")
        BindXpoTextEdit(BTextEditSpecifickySymbol, "SpecifickySymbol")

        ' These folder-path editors live on the subform but are bound to the main record. The
        ' button handlers below also set their EditValue directly after a folder is chosen.
        BindXpoTextEdit(SubFormSocPoistovnaOdvody1.BButtonEditVykazy, "UlozenieVykazov")
        BindXpoTextEdit(SubFormSocPoistovnaOdvody1.BButtonEditOznamenia, "UlozenieOznameni")

        BindXpoCheckEdit(BCheckEditMaObecnuPoliciu, "MaObecnuPoliciu")
        BindXpoCheckEdit(BCheckEditPotravinova, "PotravinovaSpolocnost")

        ' The attachments grid is set up before SetSubForm. SetSubForm can exit early, and this
        ' order keeps the grid set up even then.
        InitPanels()

        SetSubForm()
    End Sub

    ''' <summary>
    ''' Lets the base class set up its panels first, then attaches the grid as a child editor over
    ''' EditObject's Prilohy collection.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        UPanelGridPrilohy.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' Points a lookup at a detail collection of EditObject by giving it the parent object and the
    ''' member name.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    ''' <summary>
    ''' The key date is day 1 of month Obdobie in year AppRok.Rok. For example, period 3 gives the
    ''' first of March of the application year. The Date constructor throws if Obdobie is outside
    ''' 1–12 or the year cannot be converted.
    ''' </summary>
    Private Sub SetSubForm()

        Dim lOdvodyPoistneho As tSocPoistovnaOdvody

        If EditObjectPoistovna.StatPoistovne IsNot Nothing Then
            ' When the record has a state, asks PlatnyZaznam for the tSocPoistovnaOdvody valid at
            ' the key date, filtered by the criterion OdvodPreStat.Oid equal to that state's Oid.
            lOdvodyPoistneho = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditObjectPoistovna.Session, New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse("OdvodPreStat.Oid=?", EditObjectPoistovna.StatPoistovne.Oid), Nothing)
            ' If no rate record exists for that state, a new one is created in the edited record's
            ' session. It is linked to the state, its validity starts at the key date, and its
            ' values start empty, so the editors show the new object's defaults.
            If lOdvodyPoistneho Is Nothing Then
                lOdvodyPoistneho = New tSocPoistovnaOdvody(EditObjectPoistovna.Session)
                lOdvodyPoistneho.OdvodPreStat = EditObjectPoistovna.StatPoistovne
                lOdvodyPoistneho.PlatnostOd = New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1)
            End If

            ' Rates are read-only for a state whose Skratka2 is "SK" and editable for any other
            ' state. For example, Skratka2 "CZ" calls NastavReadOnlyOdvodov(False). When no state
            ' is set, this line does not run and the editors keep whatever read-only setting they
            ' already had.
            If EditObjectPoistovna.StatPoistovne.Skratka2 <> "SK" Then NastavReadOnlyOdvodov(False) Else NastavReadOnlyOdvodov(True)

        Else
            ' Without a state, the lookup runs with no state filter and no record is created. The
            ' result may therefore belong to any state.
            lOdvodyPoistneho = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditObjectPoistovna.Session, New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1), Nothing, Nothing)
        End If

        ' Only the no-state branch can arrive here with Nothing. OdvodyPoistneho then stays
        ' Nothing, and the subform keeps its initial values.
        If IsNothing(lOdvodyPoistneho) Then Exit Sub

        OdvodyPoistneho = lOdvodyPoistneho

        ' The editors are filled by hand, field by field. Any field added here must also be added
        ' to NastavReadOnlyOdvodov and NaplOdvodyInyStat, or it will not be locked or saved. The
        ' Np, Sp, Ip and Pvn groups have both employee and employer rates, while Gp, Rfs and Up
        ' have only employer rates.
        If lOdvodyPoistneho IsNot Nothing Then

            SubFormSocPoistovnaOdvody1.BCalcEditNpMinimalnyVZ.EditValue = lOdvodyPoistneho.NpMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditNpMaximalnyVZ.EditValue = lOdvodyPoistneho.NpMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnanec.EditValue = lOdvodyPoistneho.NpOdvodZamestnanec
            SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnavatel.EditValue = lOdvodyPoistneho.NpOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnanecZnizeny.EditValue = lOdvodyPoistneho.NpOdvodZamestnanecZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.NpOdvodZamestnavatelZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditSpMinimalnyVZ.EditValue = lOdvodyPoistneho.SpMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditSpMaximalnyVZ.EditValue = lOdvodyPoistneho.SpMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnanec.EditValue = lOdvodyPoistneho.SpOdvodZamestnanec
            SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnavatel.EditValue = lOdvodyPoistneho.SpOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnanecZnizeny.EditValue = lOdvodyPoistneho.SpOdvodZamestnanecZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.SpOdvodZamestnavatelZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditIpMinimalnyVZ.EditValue = lOdvodyPoistneho.IpMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditIpMaximalnyVZ.EditValue = lOdvodyPoistneho.IpMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnanec.EditValue = lOdvodyPoistneho.IpOdvodZamestnanec
            SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnavatel.EditValue = lOdvodyPoistneho.IpOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnanecZnizeny.EditValue = lOdvodyPoistneho.IpOdvodZamestnanecZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.IpOdvodZamestnavatelZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditPvnMinimalnyVZ.EditValue = lOdvodyPoistneho.PvnMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditPvnMaximalnyVZ.EditValue = lOdvodyPoistneho.PvnMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnanec.EditValue = lOdvodyPoistneho.PvnOdvodZamestnanec
            SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnavatel.EditValue = lOdvodyPoistneho.PvnOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnanecZnizeny.EditValue = lOdvodyPoistneho.PvnOdvodZamestnanecZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.PvnOdvodZamestnavatelZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditGpMinimalnyVZ.EditValue = lOdvodyPoistneho.GpMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditGpMaximalnyVZ.EditValue = lOdvodyPoistneho.GpMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditGpOdvodZamestnavatel.EditValue = lOdvodyPoistneho.GpOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditGpOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.GpOdvodZamestnavatelZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditRfsMinimalnyVZ.EditValue = lOdvodyPoistneho.RfsMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditRfsMaximalnyVZ.EditValue = lOdvodyPoistneho.RfsMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditRfsOdvodZamestnavatel.EditValue = lOdvodyPoistneho.RfsOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditRfsOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.RfsOdvodZamestnavatelZnizeny
            SubFormSocPoistovnaOdvody1.BCalcEditUpMinimalnyVZ.EditValue = lOdvodyPoistneho.UpMinimalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditUpMaximalnyVZ.EditValue = lOdvodyPoistneho.UpMaximalnyVZ
            SubFormSocPoistovnaOdvody1.BCalcEditUpOdvodZamestnavatel.EditValue = lOdvodyPoistneho.UpOdvodZamestnavatel
            SubFormSocPoistovnaOdvody1.BCalcEditUpOdvodZamestnavatelZnizeny.EditValue = lOdvodyPoistneho.UpOdvodZamestnavatelZnizeny


        End If

    End Sub

    ''' <summary>
    ''' Sets ReadOnly on the same 36 calc editors that SetSubForm fills. True locks the rates and
    ''' False allows editing.
    ''' </summary>
    Private Sub NastavReadOnlyOdvodov(lHodnota As Boolean)
        SubFormSocPoistovnaOdvody1.BCalcEditNpMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditNpMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnanec.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnanecZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditSpMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditSpMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnanec.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnanecZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditIpMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditIpMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnanec.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnanecZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditPvnMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditPvnMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnanec.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnanecZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditGpMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditGpMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditGpOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditGpOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditRfsMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditRfsMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditRfsOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditRfsOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditUpMinimalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditUpMaximalnyVZ.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditUpOdvodZamestnavatel.ReadOnly = lHodnota
        SubFormSocPoistovnaOdvody1.BCalcEditUpOdvodZamestnavatelZnizeny.ReadOnly = lHodnota
    End Sub

    ''' <summary>
    ''' Runs each time focus leaves the subform and copies every editor value onto OdvodyPoistneho,
    ''' including values shown in read-only editors. EditValue is an Object, so each assignment is
    ''' converted to the property's type at run time, and a value that cannot be converted throws
    ''' here.
    ''' </summary>
    Private Sub NaplOdvodyInyStat() Handles SubFormSocPoistovnaOdvody1.Leave

        ' Nothing is written when SetSubForm found and created no rate record.
        If OdvodyPoistneho Is Nothing Then Exit Sub

        ' The order of the groups follows SetSubForm, field for field, so the two methods can be
        ' checked against each other.
        OdvodyPoistneho.NpMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditNpMinimalnyVZ.EditValue
        OdvodyPoistneho.NpMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditNpMaximalnyVZ.EditValue
        OdvodyPoistneho.NpOdvodZamestnanec = SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnanec.EditValue
        OdvodyPoistneho.NpOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnavatel.EditValue
        OdvodyPoistneho.NpOdvodZamestnanecZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnanecZnizeny.EditValue
        OdvodyPoistneho.NpOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditNpOdvodZamestnavatelZnizeny.EditValue

        OdvodyPoistneho.SpMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditSpMinimalnyVZ.EditValue
        OdvodyPoistneho.SpMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditSpMaximalnyVZ.EditValue
        OdvodyPoistneho.SpOdvodZamestnanec = SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnanec.EditValue
        OdvodyPoistneho.SpOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnavatel.EditValue
        OdvodyPoistneho.SpOdvodZamestnanecZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnanecZnizeny.EditValue
        OdvodyPoistneho.SpOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditSpOdvodZamestnavatelZnizeny.EditValue

        OdvodyPoistneho.IpMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditIpMinimalnyVZ.EditValue
        OdvodyPoistneho.IpMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditIpMaximalnyVZ.EditValue
        OdvodyPoistneho.IpOdvodZamestnanec = SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnanec.EditValue
        OdvodyPoistneho.IpOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnavatel.EditValue
        OdvodyPoistneho.IpOdvodZamestnanecZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnanecZnizeny.EditValue
        OdvodyPoistneho.IpOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditIpOdvodZamestnavatelZnizeny.EditValue

        OdvodyPoistneho.PvnMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditPvnMinimalnyVZ.EditValue
        OdvodyPoistneho.PvnMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditPvnMaximalnyVZ.EditValue
        OdvodyPoistneho.PvnOdvodZamestnanec = SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnanec.EditValue
        OdvodyPoistneho.PvnOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnavatel.EditValue
        OdvodyPoistneho.PvnOdvodZamestnanecZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnanecZnizeny.EditValue
        OdvodyPoistneho.PvnOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditPvnOdvodZamestnavatelZnizeny.EditValue

        OdvodyPoistneho.GpMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditGpMinimalnyVZ.EditValue
        OdvodyPoistneho.GpMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditGpMaximalnyVZ.EditValue
        OdvodyPoistneho.GpOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditGpOdvodZamestnavatel.EditValue
        OdvodyPoistneho.GpOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditGpOdvodZamestnavatelZnizeny.EditValue

        OdvodyPoistneho.RfsMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditRfsMinimalnyVZ.EditValue
        OdvodyPoistneho.RfsMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditRfsMaximalnyVZ.EditValue
        OdvodyPoistneho.RfsOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditRfsOdvodZamestnavatel.EditValue
        OdvodyPoistneho.RfsOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditRfsOdvodZamestnavatelZnizeny.EditValue

        ' Like Gp and Rfs, the Up group has no employee rates to write back.
        OdvodyPoistneho.UpMinimalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditUpMinimalnyVZ.EditValue
        OdvodyPoistneho.UpMaximalnyVZ = SubFormSocPoistovnaOdvody1.BCalcEditUpMaximalnyVZ.EditValue
        OdvodyPoistneho.UpOdvodZamestnavatel = SubFormSocPoistovnaOdvody1.BCalcEditUpOdvodZamestnavatel.EditValue
        OdvodyPoistneho.UpOdvodZamestnavatelZnizeny = SubFormSocPoistovnaOdvody1.BCalcEditUpOdvodZamestnavatelZnizeny.EditValue

    End Sub

    ''' <summary>
    ''' Opens a folder browser starting at the user directory returned by Cesty.UserDir(""). If that
    ''' directory is missing, it first tries to create it so the dialog can start there. If creation
    ''' fails, Info.Zakaz shows the message and the dialog still opens.
    ''' </summary>
    Private Sub BButtonEditVykazy_ButtonClick(sender As Object, e As System.EventArgs) Handles buttonVykazy.ButtonClick


        Dim folderDialog As New System.Windows.Forms.FolderBrowserDialog()
        folderDialog.RootFolder = System.Environment.SpecialFolder.Desktop
        folderDialog.SelectedPath = AplikaciaData.Cesty.UserDir("")
        folderDialog.Description = "Priečinok pre ukladanie výkazov"

        ' DirectoryExists and CreateDirectory work on the same path the dialog starts from, so a
        ' successful creation makes that start folder valid.
        If Not My.Computer.FileSystem.DirectoryExists(folderDialog.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(folderDialog.SelectedPath)
            Catch ex As Exception
                Info.Zakaz("Nie je možné vytvoriť priečinok: """ & folderDialog.SelectedPath & """!")
            End Try
        End If

        Dim dialogResult As System.Windows.Forms.DialogResult
        dialogResult = folderDialog.ShowDialog()

        ' Only OK changes anything; Cancel leaves the stored path as it was. The path is written
        ' to the record first and then copied into the bound editor, so the editor shows it at
        ' once.
        If dialogResult = DialogResult.OK Then
            With EditObjectPoistovna
                .UlozenieVykazov = folderDialog.SelectedPath
            End With
            SubFormSocPoistovnaOdvody1.BButtonEditVykazy.EditValue = EditObjectPoistovna.UlozenieVykazov
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the reports button, but the chosen folder goes to UlozenieOznameni and the
    ''' dialog shows its own description.
    ''' </summary>
    Private Sub BButtonEditOznamenia_ButtonClick(sender As Object, e As System.EventArgs) Handles buttonOznamenia.ButtonClick


        Dim folderDialog As New System.Windows.Forms.FolderBrowserDialog()
        folderDialog.RootFolder = System.Environment.SpecialFolder.Desktop
        folderDialog.SelectedPath = AplikaciaData.Cesty.UserDir("")
        folderDialog.Description = "Priečinok pre ukladanie registračných listov"

        If Not My.Computer.FileSystem.DirectoryExists(folderDialog.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(folderDialog.SelectedPath)
            Catch ex As Exception
                Info.Zakaz("Nie je možné vytvoriť priečinok: """ & folderDialog.SelectedPath & """!")
            End Try
        End If

        Dim dialogResult As System.Windows.Forms.DialogResult
        dialogResult = folderDialog.ShowDialog()

        ' On OK, the record's UlozenieOznameni is updated and mirrored into the subform's
        ' Oznamenia editor. Any other dialog result keeps the earlier value.
        If dialogResult = DialogResult.OK Then
            With EditObjectPoistovna
                .UlozenieOznameni = folderDialog.SelectedPath
            End With
            SubFormSocPoistovnaOdvody1.BButtonEditOznamenia.EditValue = EditObjectPoistovna.UlozenieOznameni
        End If

    End Sub


    ''' <summary>
    ''' When a saved layout needs upgrading, the event is passed to LayoutUpgradeReset together with
    ''' its original sender and arguments.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
