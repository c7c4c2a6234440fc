' Builds the edit form for one tKartaSkupina record, with each editor bound to a property of the
' edited object. The parameterised constructor creates the designer controls first, then runs
' InitProperties, then keeps EditObject in oPomocnyObjekt. InitProperties picks lookup sources,
' columns and visible fields from licence and application flags (AppJU, Pelvino, Duty, Drarolin,
' Roofing, Mini). After the bindings it applies field formats and design, the organisation filter,
' the two child discount grids and the panels, with NastavMini and InitPanels called last.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditKartaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Only creates the designer controls, so a form built this way has no editor bound to any
    ''' object.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitProperties comes after InitializeComponent because it configures controls that the
    ''' designer code creates.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()

        ' oPomocnyObjekt is given the same reference as EditObject once every binding is in place.
        Me.oPomocnyObjekt = Me.EditObject
    End Sub

    ''' <summary>
    ''' All bindings are made before NastavFormatPoli and NastavDizajnPoli, and the Prevadzka and
    ''' HlavnyDodavatel lookups are bound before NastavFilterPodlaOrganizacie gets them.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(Me.BTextEditCislo, tKartaSkupina.Fields.Skupina.PropertyName)
        BindXpoTextEdit(Me.BTextEditNazov, tKartaSkupina.Fields.Nazov.PropertyName)
        ' HS lookup shows tHS rows in Cislo and Nazov columns, displays Cislo, and writes the
        ' chosen row to the HS! binding.
        BindXpoLookupView(Me.BLookUpEditHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!",
                          New String() {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, 0)
        BindXpoLookupView(Me.BLookUpEditXnoKategoria, "Nazov",
                          GetView(Of tKartaSkupinaKategoria)(Nothing, Nothing), "Kategoria!", New String() {"Nazov"}, 0)

        ' One view of analytic accounts, restricted by DajCriteriaAnalytUcet, serves all four
        ' account lookups in the non-AppJU branch.
        Dim oViewTrzby As XpViewSun = GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing)

        ' With the AppJU licence, the revenue and acquisition lookups list
        ' tPohybCleneniePenaznyDennik movements instead of accounts, each filtered on PV through a
        ' parameterised criterion.
        If (CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU) Then
            BindXpoLookupView(Me.BLookUpEditUcetTrzieb, "DruhPohybu",
                              GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", eJUPV.PrijemPenazPriVydajiTovarov), Nothing),
                              "PohybCleneniePrijem!",
                              New String() {"DruhPohybu", "NazovPohybu"}, 0)
            ' The acquisition lookup takes the PV value for cash paid on goods purchases, the
            ' revenue lookup the value for cash received on goods sales.
            BindXpoLookupView(Me.BLookUpEditUcetObstarania, "DruhPohybu",
                              GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", eJUPV.VydajPenazPriNakupeTovarov), Nothing),
                              "PohybClenenieVydaj!",
                              New String() {"DruhPohybu", "NazovPohybu"}, 0)

            Me.SimpleLabelItem2.Text = "Pohyb PD"

            Me.LayoutControlItem3.Text = "Príjem"
            Me.LayoutControlItem7.Text = "Výdavok"
            ' The cost and stock account lookups are not bound in this branch, so their content is
            ' hidden and the editors disabled.
            Me.LayoutControlItem6.ContentVisible = False
            Me.LayoutControlItem18.ContentVisible = False
            Me.BLookUpEditUcetNakladovy.Enabled = False
            Me.BLookUpEditUcetSkladu.Enabled = False

        Else
            ' Without AppJU, revenue, acquisition, cost and stock accounts all choose from the
            ' shared oViewTrzby view, listed by Ucet and Nazov.
            BindXpoLookupView(Me.BLookUpEditUcetTrzieb, "Ucet", oViewTrzby, "UcetTrzieb" & "!",
                              New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(Me.BLookUpEditUcetObstarania, "Ucet", oViewTrzby, "UcetObstarania" & "!",
                              New String() {"Ucet", "Nazov"}, 0)

            BindXpoLookupView(Me.BLookUpEditUcetNakladovy, "Ucet", oViewTrzby, "UcetNakladovy" & "!",
                              New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(Me.BLookUpEditUcetSkladu, "Ucet", oViewTrzby, "UcetSkladovy" & "!",
                              New String() {"Ucet", "Nazov"}, 0)


        End If

        BindXpoLookupView(Me.BLookUpEditOddelenie, "Nazov", GetView(Of tOddelenie)(Nothing, Nothing), "Oddelenie" & "!", New String() {"Nazov"}, 0)
        BindXpoLookupView(Me.BLookUpEditDph, "Percento", GetView(Of tDphSadzba)(Nothing, Nothing), "DphSadzba!", New String() {"Percento"}, 0)
        ' The eight price editors map one to one onto Prirazka1 to Prirazka8.
        BindXpoTextEdit(Me.BCalcEditCena1, "Prirazka1")
        BindXpoTextEdit(Me.BCalcEditCena2, "Prirazka2")
        BindXpoTextEdit(Me.BCalcEditCena3, "Prirazka3")
        BindXpoTextEdit(Me.BCalcEditCena4, "Prirazka4")
        BindXpoTextEdit(Me.BCalcEditCena5, "Prirazka5")
        BindXpoTextEdit(Me.BCalcEditCena6, "Prirazka6")
        BindXpoTextEdit(Me.BCalcEditCena7, "Prirazka7")
        BindXpoTextEdit(Me.BCalcEditCena8, "Prirazka8")

        ' MinimalnaPrirazka is bound only under Pelvino. Otherwise this form neither shows nor
        ' writes it.
        If AplikaciaData.SpolocneAppData.Pelvino Then
            Me.BLayoutControlItemMinimalnaPrirazka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(Me.BCalcEditMinimalnaPrirazka, "MinimalnaPrirazka")

        Else
            ' Both the editor and its layout item are hidden, so no empty slot is left in the
            ' layout.
            Me.BCalcEditMinimalnaPrirazka.Visible = False
            Me.BLayoutControlItemMinimalnaPrirazka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

        BindXpoTextEdit(Me.BTextEditJazykNazov1, "JazykNazov1")
        BindXpoTextEdit(Me.BTextEditJazykNazov2, "JazykNazov2")
        BindXpoTextEdit(Me.BTextEditJazykNazov3, "JazykNazov3")
        BindXpoTextEdit(Me.BTextEditJazykNazov4, "JazykNazov4")
        BindXpoTextEdit(Me.BTextEditPoradieSkladov, "PoradieSkladov")
        BindXpoTextEdit(Me.BCalcEditMaxZlava, "MaximalnaTOZlava")
        BindXpoCheckEdit(Me.BCheckEditVyziadaneMnozstvo, "VyziadaneMnozstvo")
        BindXpoCheckEdit(Me.BCheckEditVyziadanaCena, "VyziadanaCena")
        BindXpoCheckEdit(Me.BCheckEditPocitatPriemCenuNaNeskl, "PocitatPriemCenuNesklad")
        BindXpoCheckEdit(Me.BCheckEditWebObchod, "WebObchod")

        '-- hlavny dodavatel
        If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NepouzivatIDOrganizacie Then
            ' With NepouzivatIDOrganizacie set, the supplier search has no IdOrganizacie column
            ' and starts with Nazov.
            BindSearchLookUpEditLinq(Me.BSearchLookUpHlavnyDodovatel, "Nazov",
                                     GetQuery(Of tOrganizacia)(),
                                     "HlavnyDodavatel!",
                                     New String() {tOrganizacia.Fields.Nazov.PropertyName,
                                                   tOrganizacia.Fields.ICO.PropertyName,
                                                   tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName},
                                      750, 0)
        Else
            ' Otherwise IdOrganizacie is the first searchable column, ahead of name, ICO and town.
            BindSearchLookUpEditLinq(Me.BSearchLookUpHlavnyDodovatel, "Nazov",
                                     GetQuery(Of tOrganizacia)(),
                                     "HlavnyDodavatel!",
                                     New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName,
                                                   tOrganizacia.Fields.Nazov.PropertyName,
                                                   tOrganizacia.Fields.ICO.PropertyName,
                                                   tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName},
                                     750, 0)
        End If

        '-- prevadzka
        BindXpoLookupView(Me.BLookUpEditXnoPrevadzka, "Nazov", GetView(Of tPrevadzka)(Nothing, Nothing),
                              "Prevadzka" & "!",
                              New String() {"Nazov",
                                            "$Organizacia"}, 0)

        '-- AT
        If Me.AplikaciaData.SpolocneAppData.Duty Then
            ' Under Duty the excise report type item is shown and bound to TypPreVykazSD as an
            ' eTypPreVykazSD enum; otherwise the item is hidden.
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {Me.BLayoutControlItemTypPreVykazSpotrebnejDane}, True)
            SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane, GetType(eTypPreVykazSD), "TypPreVykazSD", Me.EditObject, False)
        Else
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {Me.BLayoutControlItemTypPreVykazSpotrebnejDane}, False, False)
        End If
        '--

        NastavFormatPoli()
        NastavDizajnPoli()

        ' Runs only after both organisation-related lookups have their data sources, because it
        ' receives those two controls.
        NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoPrevadzka, Me.BSearchLookUpHlavnyDodovatel)

        ' MaximalnaTOZlava is bound in every case. Only Drarolin decides whether it is shown, and
        ' it is disabled unless the user has Editovat_Povoleny on OPR_FENREVEL_ZmenaMaxTOZlavy.
        Me.BLayoutControlItemMaxZlava.Visibility = If(AplikaciaData.SpolocneAppData.Drarolin, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        If Not AplikaciaData.AktualnyUzivatel.Pristup("OPR_FENREVEL_ZmenaMaxTOZlavy") = ePristup.Editovat_Povoleny Then Me.BLayoutControlItemMaxZlava.Enabled = False

        ' Organisation discounts open in EditTovarOdberatelZlava and category discounts in
        ' EditZlavaKategoriaZlava, both as children of the edited object.
        Me.UPanelGridZlavy.InitAsChildEdit(Me.EditObject, "OdberatelskeZlavyOrganizacia", GetType(ObneDor.EcoSun.Win.Fenrevel.EditTovarOdberatelZlava), Me.AplikaciaWin, True, Nothing, True)
        ' DC_Postfix is set before InitAsChildEdit so the category grid is initialised with it.
        Me.UPanelGridKategZlavy.DC_Postfix = "Kateg"
        Me.UPanelGridKategZlavy.InitAsChildEdit(Me.EditObject, "OdberatelskeZlavyKategoria", GetType(ObneDor.EcoSun.Win.Fenrevel.EditZlavaKategoriaZlava), Me.AplikaciaWin, True, Nothing, True)

        If AplikaciaData.SpolocneAppData.Roofing Then
            ' The mask is set before the binding. SaveLiteral False keeps the literal characters
            ' out of the stored VyrobokMaska, and IgnoreMaskBlank accepts an empty field.
            With Me.BTextEditMaskaPreObjednavky.Properties.Mask
                .MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
                .EditMask = "00RR\C\C\C\C"
                .UseMaskAsDisplayFormat = True
                .ShowPlaceHolders = True
                .PlaceHolder = "_"c
                .SaveLiteral = False
                .IgnoreMaskBlank = True
            End With
            BindXpoTextEdit(Me.BTextEditMaskaPreObjednavky, "VyrobokMaska")
        Else
            ' Without Roofing the mask item is hidden and VyrobokMaska is never bound, so this
            ' form leaves it unchanged.
            Me.BLayoutControlItemMaskaPreObjednavky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        NastavMini()

        ' Panels are set up last, after every binding and visibility change above.
        InitPanels()

    End Sub

    ''' <summary>
    ''' Under the Mini licence both layout groups get Never; without it they are not touched and
    ''' keep their designer visibility.
    ''' </summary>
    Private Sub NastavMini()

        Dim layout As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        If Fw.Base.Licencie.Mini Then layout = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        If Fw.Base.Licencie.Mini Then
            Me.LayoutControlGroup3.Visibility = layout
            Me.BLayoutControlGroup1.Visibility = layout
        End If


    End Sub

End Class
End Namespace
