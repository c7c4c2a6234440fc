' Sets up a bulk-change form for organization records on top of a shared bulk-change base form
' built from a panel grid. The constructor configures each change control the same way: a
' localized label, the name of the organization property it targets, and a lookup filled from a
' collection on the panel's unit of work. The OASIS update control gets a label and a property but
' no lookup. It stays disabled unless a global application setting allows the update.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class HromadnaZmenaOrganizacia
    Inherits _frmHromadnaZmena


    Public Sub New(ByVal lPanelGrid As uPanelGrid)
        MyBase.New(lPanelGrid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UcZmenaLookUpStav.bLabel.Text = ml_string(91, My.Resources.Pro_HromadnaZmenaOrganizacia_Stav)
        ' The property name comes from the generated field metadata rather than a typed string, so
        ' it follows the property as defined on the organization class.
        UcZmenaLookUpStav.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).Stav.PropertyName
        ' The lookup collection is created on Panel.Uow, so the objects offered come from the same
        ' unit of work as the panel. The lookup shows the Stav column of tStavKontaktu records.
        SpolFun.BindXpoLookup(UcZmenaLookUpStav.bLookUp, "Stav", New XPCollectionSun(Panel.Uow, GetType(tStavKontaktu)), "Stav!", {"Stav"}, Nothing, 0)

        UcZmenaLookUpDolezitost.bLabel.Text = ml_string(2513, "Dôležitosť")
        UcZmenaLookUpDolezitost.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).Dolezitost.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpDolezitost.bLookUp, "Nazov", New XPCollectionSun(Panel.Uow, GetType(tDolezitostKontaktu)), "Dolezitost!", {"Nazov"}, Nothing, 0)

        UcZmenaLookUpZdroj.bLabel.Text = ml_string(460, My.Resources.Pro_HromadnaZmenaOrganizacia_Zdroj)
        UcZmenaLookUpZdroj.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).ZdrojKontaktu.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpZdroj.bLookUp, "Zdroj", New XPCollectionSun(Panel.Uow, GetType(tZdrojKontaktu)), "ZdrojKontaktu!", {"Zdroj"}, Nothing, 0)

        ' Unlike the status, importance and source labels, the category, unit and assignee labels
        ' are read straight from resources, without an ml_string call.
        UcZmenaLookUpKat1.bLabel.Text = My.Resources.Pro_HromadnaZmenaOrganizacia_Kategoria1
        UcZmenaLookUpKat1.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).Kategoria1.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpKat1.bLookUp, "Nazov", New XPCollectionSun(Panel.Uow, GetType(tKategoriaKontaktu1)), "Kategoria1!", {"Nazov"}, Nothing, 0)

        UcZmenaLookUpKat2.bLabel.Text = My.Resources.Pro_HromadnaZmenaOrganizacia_Kategoria2
        UcZmenaLookUpKat2.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).Kategoria2.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpKat2.bLookUp, "Nazov", New XPCollectionSun(Panel.Uow, GetType(tKategoriaKontaktu2)), "Kategoria2!", {"Nazov"}, Nothing, 0)

        UcZmenaLookUpKat3.bLabel.Text = My.Resources.Pro_HromadnaZmenaOrganizacia_Kategoria3
        UcZmenaLookUpKat3.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).Kategoria3.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpKat3.bLookUp, "Nazov", New XPCollectionSun(Panel.Uow, GetType(tKategoriaKontaktu3)), "Kategoria3!", {"Nazov"}, Nothing, 0)

        UcZmenaLookUpOrgJednotka.bLabel.Text = My.Resources.Pro_HromadnaZmenaOrganizacia_OrgJednotka
        UcZmenaLookUpOrgJednotka.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).OrganizacnaJednotka.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpOrgJednotka.bLookUp, "OrgJed", New XPCollectionSun(Panel.Uow, GetType(tOrganizacnaJednotka)), "OrganizacnaJednotka!", {"OrgJed"}, Nothing, 0)

        UcZmenaLookUpPriradeny.bLabel.Text = My.Resources.Pro_HromadnaZmenaOrganizacia_Priradeny
        UcZmenaLookUpPriradeny.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).Priradeny.PropertyName
        ' The assignee lookup lists tUzivatel records by their LoginMeno.
        SpolFun.BindXpoLookup(UcZmenaLookUpPriradeny.bLookUp, "LoginMeno", New XPCollectionSun(Panel.Uow, GetType(tUzivatel)), "Priradeny!", {"LoginMeno"}, Nothing, 0)

        UcZmenaOASIS.bLabel.Text = ml_string(415, "Aktualizovať OASIS")
        UcZmenaOASIS.Member = CType(tOrganizacia.Fields, tOrganizaciaBase.FieldsClass).AktualizujDodod.PropertyName
        ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun. When
        ' the setting is off, the control is disabled but still shown.
        If Not CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VfpEcoSunAktualizovatDodod Then
            UcZmenaOASIS.Enabled = False
        End If

    End Sub


End Class
