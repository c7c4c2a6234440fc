' Sets up the detail edit form for a Prevadzka record and fills its editors from the edited
' object. InitProperties first gives a new record the parent's organization. It then binds every
' editor to a property of the edited object and calls SetGridPanels last. SetGridPanels attaches
' each child grid panel to one collection of the edited object and gives the address,
' contact-number and person pickers data sources limited to this record. It then sets the window
' caption. Option Compare Text makes string comparisons here, including the Select Case in
' InitLookUpCol, ignore letter case.
Option Compare Text

Imports ObneDor.Fw.Win

Partial Public Class EditPrevadzka
    Inherits _frmEditDetail

    Private Sub InitProperties()
        ' The organization is taken from the parent only for a new record; an existing record
        ' keeps the organization it already has.
        If EditMod = Fw.Win.EditMod.Novy Then
            If ParentObject IsNot Nothing Then
                ' A parent that is itself an organization is used directly; any other parent is
                ' cast to XPBaseObject and its "Organizacia" member is read instead, so a parent
                ' of another type, or a member value that is not a tOrganizacia, makes CType
                ' throw.
                If TypeOf ParentObject Is Data.tOrganizacia Then
                    EditObjectPrevadzka.Organizacia = CType(ParentObject, Data.tOrganizacia)
                Else
                    EditObjectPrevadzka.Organizacia = CType(CType(ParentObject, DevExpress.Xpo.XPBaseObject).GetMemberValue("Organizacia"), Data.tOrganizacia)
                End If

            End If
        End If
        ' The organization picker is locked whenever a parent was passed and an organization is
        ' set, for new and existing records alike; without a parent it stays editable even if the
        ' record already has an organization.
        If ParentObject IsNot Nothing Then
            If EditObjectPrevadzka.Organizacia IsNot Nothing Then
                BGridLookUpEditOrganizacia.Enabled = False
            End If
        End If


        ' Reference properties are bound with "!" appended to the property name, as in every
        ' lookup binding below, while the plain text bindings pass the bare name. The string array
        ' lists the columns shown in the popup, here the ID and name.
        BindXpoGridLookup(BGridLookUpEditOrganizacia, Data.tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), Data.tPrevadzka.Fields.Organizacia.PropertyName + "!", New String() {Data.tOrganizacia.Fields.IdOrganizacie.PropertyName, Data.tOrganizacia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditID, Data.tPrevadzka.Fields.IdPrevadzky.PropertyName)
        BindXpoTextEdit(BTextEditNazov, Data.tPrevadzka.Fields.Nazov.PropertyName)
        BindXpoTextEdit(BTextEditSkrNazov, Data.tPrevadzka.Fields.SkratenyNazov.PropertyName)
        BindXpoTextEdit(BTextEditTag1, Data.tPrevadzka.Fields.Tag1.PropertyName)
        BindXpoLookup(BLookUpStav, Data.tStavKontaktu.Fields.Stav.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStavKontaktu)), Data.tPrevadzka.Fields.Stav.PropertyName + "!", New String() {Data.tStavKontaktu.Fields.Stav.PropertyName})
        BindXpoLookup(BLookUpDolezitost, Data.tDolezitostKontaktu.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDolezitostKontaktu)), Data.tPrevadzka.Fields.Dolezitost.PropertyName + "!", New String() {Data.tDolezitostKontaktu.Fields.Nazov.PropertyName})
        ' The address picker is bound with a Nothing data source; its rows are supplied later by
        ' SetGridPanels, which sets DataSource to the record's Adresy collection.
        BindXpoLookup(BLookUpEditXnoPostovaAdresa, Data.tAdresa.Fields.CelaAdresa.PropertyName, Nothing, Data.tPrevadzka.Fields.PostovaAdresa.PropertyName + "!", New String() {Data.tAdresa.Fields.Ulica.PropertyName, Data.tAdresa.Fields.PSC.PropertyName, Data.tAdresa.Fields.Mesto.PropertyName, Data.tAdresa.Fields.Stat.PropertyName})
        ' InitLookUpCol ties the picker to UPanelAdresy and to the Adresy member of the edited
        ' object.
        InitLookUpCol(BLookUpEditXnoPostovaAdresa, Data.tPrevadzka.Fields.Adresy.PropertyName)

        BindXpoLookup(BLookUpEditXnoFakturacnaAdresa, Data.tAdresa.Fields.CelaAdresa.PropertyName, Nothing, Data.tPrevadzka.Fields.FakturacnaAdresa.PropertyName + "!", New String() {Data.tAdresa.Fields.Ulica.PropertyName, Data.tAdresa.Fields.PSC.PropertyName, Data.tAdresa.Fields.Mesto.PropertyName, Data.tAdresa.Fields.Stat.PropertyName})
        InitLookUpCol(BLookUpEditXnoFakturacnaAdresa, Data.tPrevadzka.Fields.Adresy.PropertyName)

        BindXpoLookup(BLookUpEditXnoHlavnaOsoba, Data.tOsoba.Fields.CeleMeno.PropertyName, Nothing, Data.tPrevadzka.Fields.HlavnaOsoba.PropertyName + "!", New String() {Data.tOsoba.Fields.Titul.PropertyName, Data.tOsoba.Fields.Meno.PropertyName, Data.tOsoba.Fields.Priezvisko.PropertyName, Data.tOsoba.Fields.Funkcia.PropertyName})
        InitLookUpCol(BLookUpEditXnoHlavnaOsoba, Data.tPrevadzka.Fields.Osoby.PropertyName)

        ' The responsible-user list comes from XpColPlatniUzivatelia in the edit unit of work and
        ' shows only the login name.
        BindXpoLookup(BLookUpZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), Data.tPrevadzka.Fields.Priradeny.PropertyName + "!", New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})

        ' The partner picker uses a server-side collection source of organizations and shows name
        ' and full postal address columns.
        BindXpoGridLookup(BGridLookUpEditXnoPartner, Data.tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), Data.tPrevadzka.Fields.Partner.PropertyName + "!", New String() {Data.tOrganizacia.Fields.Nazov.PropertyName, Data.tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})

        BindXpoLookup(BLookUpSkupina1, Data.tKategoriaKontaktu1.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaKontaktu1)), Data.tPrevadzka.Fields.Kategoria1.PropertyName + "!", New String() {Data.tKategoriaKontaktu1.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpSkupina2, Data.tKategoriaKontaktu2.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaKontaktu2)), Data.tPrevadzka.Fields.Kategoria2.PropertyName + "!", New String() {Data.tKategoriaKontaktu2.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpSkupina3, Data.tKategoriaKontaktu3.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaKontaktu3)), Data.tPrevadzka.Fields.Kategoria3.PropertyName + "!", New String() {Data.tKategoriaKontaktu3.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpZdroj, Data.tZdrojKontaktu.Fields.Zdroj.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tZdrojKontaktu)), Data.tPrevadzka.Fields.ZdrojKontaktu.PropertyName + "!", New String() {Data.tZdrojKontaktu.Fields.Zdroj.PropertyName})

        ' "OsobaMeno" is a literal column name, not taken from the Fields metadata like the other
        ' columns, so renaming that property would not be caught here.
        BindXpoLookup(BLookUpEditXnoTelefon, Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, Data.tPrevadzka.Fields.Telefon.PropertyName + "!", New String() {Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Data.tKomunikacneCislo.Fields.Popis.PropertyName, "OsobaMeno"})
        ' The four number pickers all point at the same KomunikacnyZoznam member and UPanelCisla;
        ' they are told apart only by the type filter set in SetGridPanels.
        InitLookUpCol(BLookUpEditXnoTelefon, Data.tPrevadzka.Fields.KomunikacnyZoznam.PropertyName)

        BindXpoLookup(BLookUpEditXnoMobil, Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, Data.tPrevadzka.Fields.Mobil.PropertyName + "!", New String() {Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Data.tKomunikacneCislo.Fields.Popis.PropertyName, "OsobaMeno"})
        InitLookUpCol(BLookUpEditXnoMobil, Data.tPrevadzka.Fields.KomunikacnyZoznam.PropertyName)

        BindXpoLookup(BLookUpEditXnoMail, Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, Data.tPrevadzka.Fields.Mail.PropertyName + "!", New String() {Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Data.tKomunikacneCislo.Fields.Popis.PropertyName, "OsobaMeno"})
        InitLookUpCol(BLookUpEditXnoMail, Data.tPrevadzka.Fields.KomunikacnyZoznam.PropertyName)

        BindXpoLookup(BLookUpEditXnoFax, Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, Data.tPrevadzka.Fields.Fax.PropertyName + "!", New String() {Data.tKomunikacneCislo.Fields.Cislo.PropertyName, Data.tKomunikacneCislo.Fields.Popis.PropertyName, "OsobaMeno"})
        InitLookUpCol(BLookUpEditXnoFax, Data.tPrevadzka.Fields.KomunikacnyZoznam.PropertyName)

        BindXpoTextEdit(BHyperLinkEditWeb, Data.tPrevadzka.Fields.Web.PropertyName)
        ' The note panel is bound by the literal property name "Poznamka".
        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")

        SetLookupReloadOnPopup()



        ' This must run after the bindings above, because it replaces the Nothing data sources of
        ' the address, number and main-person pickers.
        SetGridPanels()
        ' Fills the tree bar items using the resource text for this form.
        NastavTreeBarItems(My.Resources.Pro_EditPrevadzka_StromPrevadzky)
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        ' Opens the object tree for the edited object in the parent panel, passing False as the
        ' last argument.
        frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
    End Sub

    ''' <summary>
    ''' Links a picker to the child panel that edits its rows, chosen by the collection name. A name
    ''' with no matching case leaves ChildPanel unchanged but still sets ParentObject and
    ''' DetailMember.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)

        Select Case lPoleTabulky
            Case Data.tPrevadzka.Fields.KomunikacnyZoznam.PropertyName
                bLookUp.ChildPanel = UPanelCisla
            Case Data.tPrevadzka.Fields.Adresy.PropertyName
                bLookUp.ChildPanel = UPanelAdresy
            Case Data.tPrevadzka.Fields.Osoby.PropertyName
                bLookUp.ChildPanel = UPanelOsoby
        End Select
        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    Private Sub SetLookupReloadOnPopup()
    End Sub

    Friend Sub SetGridPanels()
        ' Every child panel gets the same arguments: the edited object, the name of one of its
        ' collection members, the application, and the same True/Nothing/True flags.
        UPanelUlohy.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Ulohy.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelOsoby.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Osoby.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelAdresy.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Adresy.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        ' UPanelPrilohy is cast to uPanelGrid before calling InitAsChildEdit, unlike the other
        ' panels, which call it directly.
        CType(UPanelPrilohy, Fw.Win.uPanelGrid).InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelAktivity.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Aktivity.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelProjekt.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Pripady.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelCisla.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.KomunikacnyZoznam.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelProdukty.InitAsChildEdit(Me.EditObject, Data.tPrevadzka.Fields.Zariadenia.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)

        ' Both address pickers use the record's own Adresy collection as their data source, so
        ' they offer the same set of addresses.
        CType(BLookUpEditXnoPostovaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = EditObjectPrevadzka.Adresy
        CType(BLookUpEditXnoFakturacnaAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = EditObjectPrevadzka.Adresy
        ' Each number picker gets its own collection in the edit unit of work, filtered on two
        ' conditions: TypCisla.TypID must equal the number type, and Prevadzka must equal this
        ' record's Oid. For example, the telephone picker lists only Telefón-type numbers
        ' belonging to this record.
        CType(BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse("[TypCisla.TypID]=? AND Prevadzka=?", Data.eTypCisla.Telefón, EditObjectPrevadzka.Oid))
        CType(BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse("[TypCisla.TypID]=? AND Prevadzka=?", Data.eTypCisla.Mobil, EditObjectPrevadzka.Oid))
        CType(BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse("[TypCisla.TypID]=? AND Prevadzka=?", Data.eTypCisla.Fax, EditObjectPrevadzka.Oid))
        CType(BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse("[TypCisla.TypID]=? AND Prevadzka=?", Data.eTypCisla.Mail, EditObjectPrevadzka.Oid))
        ' The main-person picker lists only persons whose Prevadzka is this record's Oid.
        CType(Me.BLookUpEditXnoHlavnaOsoba.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tOsoba), DevExpress.Data.Filtering.CriteriaOperator.Parse("[Prevadzka]=?", EditObjectPrevadzka.Oid))

        ' Sets the window caption to the record's name.
        Me.Text = EditObjectPrevadzka.Nazov
    End Sub

    Private Sub BLookUpPartner_EditValueChanged(sender As Object, e As EventArgs)
    End Sub
End Class
