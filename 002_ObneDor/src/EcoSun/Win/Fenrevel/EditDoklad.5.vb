' Sets up all the controls of the document edit form in one pass. It gives Led a callback and sets
' the discount toolbar items from the movement kind. It then builds the document-type filter step
' by step in CriteriaTypDokladu, where each block narrows what the earlier blocks produced, and
' binds the type lookup once the filter is final. Every other lookup, search, combo, text and
' check editor is bound only when that control exists on the form. Its data source and filter
' depend on EditMod, the concrete document class, and application flags such as Obvofen,
' AsTrading, Tormero, Kaktus and Rallevik. The method ends with numbering of edited records,
' add-mode checks, date resets for copies and the visibility of the order-link button.
Option Compare Text

Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.XtraRichEdit.Model
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

Partial Public Class EditDoklad
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Every control block is guarded by a Nothing check, so forms that share this method need not
    ''' declare every editor. The block order matters where CriteriaTypDokladu is built up, because
    ''' the type lookup collection is created from whatever value it holds when the binding is
    ''' reached.
    ''' </summary>
    Protected Overridable Sub InitBaseControls()

        ' The delegate to this form's VypisInfoZmenaTypu is handed to Led first, before any
        ' binding below runs.
        Led.VypisInfoZmenaTypu = AddressOf VypisInfoZmenaTypu

        InitpuPanelGridPol()

        MoveBarButtons()

        ' Only non-sale kinds are changed here. Purchases always show the three discount items,
        ' other kinds hide them outside customizing, and all non-sale kinds hide the turnover
        ' discount button. Sale kinds keep the visibility set in the designer.
        If Not Led.TpohPredaj Then
            If Led.TpohNakup Then
                BarSubItemZlavy.Visibility = BarItemVisibility.Always
                BarButtonIndZlavaNaDoklad.Visibility = BarItemVisibility.Always
                BarButtonZrusAllZlavy.Visibility = BarItemVisibility.Always

            Else
                BarSubItemZlavy.Visibility = BarItemVisibility.OnlyInCustomizing
                BarButtonIndZlavaNaDoklad.Visibility = BarItemVisibility.OnlyInCustomizing
                BarButtonZrusAllZlavy.Visibility = BarItemVisibility.OnlyInCustomizing
            End If

            BarButtonObratZlava.Visibility = BarItemVisibility.OnlyInCustomizing
        End If
        ' The customer discount button keeps its designer visibility only for sale kinds and kind
        ' N. For example, a purchase document hides it.
        If Not (Led.TpohPredaj Or Led.Tpoh = eTpoh.N) Then
            BarButtonZakaznickaZlava.Visibility = BarItemVisibility.OnlyInCustomizing
        End If

        ' InicializujZlavaBar is called after the visibility settings above.
        InicializujZlavaBar()

        RokVisible = False

        ' A new CenyNaKarte is created on every call, and PotlacitNastavenieGridu switches off its
        ' grid setup.
        Led.CenyNaKarte = New CenyNaKarte(False)
        Led.CenyNaKarte.PotlacitNastavenieGridu = True

        'Nastovanie criteria na typy dokladov

        'Typ dokladu
        If Not pbLookUpTypDokladu Is Nothing Then
            pbLookUpTypDokladu.DajLenPrezeranie = True
            ' In add mode, or always under Obvofen, the movement-kind filter is rebuilt. Only in
            ' invoice mode does it also drop codes 201 and 101.
            If EditMod = EditMod.Pridat Or AplikaciaData.SpolocneAppData.Obvofen Then
                ' Example: on an add-mode lSomFA form the filter reads "TypPohybu.Tpoh = Led.Tpoh
                ' AND Kod <> 201 AND Kod <> 101". The other forms filter on the kind alone.
                If lSomFA Then
                    CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh=? AND TypPohybu.Kod<>? AND TypPohybu.Kod<>?)", Led.Tpoh, 201, 101) 'odstránenie dobropisov a zduvodu #2079
                Else
                    CriteriaTypDokladu = CriteriaOperator.Parse("TypPohybu.Tpoh=?", Led.Tpoh)
                End If
            Else
                ' When neither add mode nor Obvofen applies, a non-lSomFA form gets the plain kind
                ' filter. An lSomFA form rebuilds the filter only when the Zaz_hpr or Zaz_hov test
                ' holds; otherwise CriteriaTypDokladu keeps the value it already had.
                If lSomFA Then
                    If EditDokladFS?.Zaz_hpr.IsEmpty Or EditDokladOPF?.Zaz_hov.IsEmpty Then
                        CriteriaTypDokladu = CriteriaOperator.Parse("(TypPohybu.Tpoh=? AND TypPohybu.Kod<>? AND TypPohybu.Kod<>?)", Led.Tpoh, 201, 101) 'odstránenie dobropisov a zduvodu #2079
                    End If
                Else
                    CriteriaTypDokladu = CriteriaOperator.Parse("TypPohybu.Tpoh=?", Led.Tpoh)
                End If
            End If

            ' For kind IM, turning on VpPovolitPrijemHVbezPrevodu also removes code 702 from the
            ' offered types, on top of the filter built above.
            If Led.Tpoh = eTpoh.IM Then
                If ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
                    Dim XCriteria As CriteriaOperator
                    XCriteria = CriteriaOperator.Parse("TypPohybu.Kod<>?", 702)
                    CriteriaTypDokladu = CriteriaOperator.And(CriteriaTypDokladu, XCriteria)
                End If
            End If


            ' The HS narrowing runs only when the form has an FS or an OPF document and the user
            ' settings enable FiltrovatTypyPodlaHS. The user must also have an HS assigned; a user
            ' without an HS gets no HS restriction at all.
            If Not (EditDokladFS Is Nothing) Or Not EditDokladOPF Is Nothing Then
                If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.FiltrovatTypyPodlaHS AndAlso CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS IsNot Nothing Then
                    Dim XCriteria As CriteriaOperator
                    If AplikaciaData.SpolocneAppData.Obvofen And Not Led.TpohInterny Then
                        ' For Obvofen documents that are not internal, types with no branch
                        ' assigned are offered alongside the user's own branch. Otherwise the
                        ' branch must match exactly.
                        XCriteria = CriteriaOperator.Parse(String.Format("{0}=? or isnull({1})", "HS", "HS"), CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS.Oid)
                    Else
                        XCriteria = CriteriaOperator.Parse(String.Format("{0}=?", "HS"), CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS.Oid)
                    End If
                    CriteriaTypDokladu = CriteriaOperator.And(CriteriaTypDokladu, XCriteria)
                End If
            End If


            ' When editing, a document whose type has code 102 may only choose between codes 102
            ' and 100, and one with code 203 may only keep 203. For any other code Cr2 stays
            ' Nothing, and CriteriaOperator.And ignores a null operand, so the filter is
            ' unchanged.
            If EditMod = EditMod.Editovat Then
                If Not Led.Typ Is Nothing Then
                    'Povolia sa iba tie doklady ktoré sú v príjme
                    Dim Cr2 As CriteriaOperator = Nothing
                    If Led.Typ.TypPohybu.Kod = 102 Then
                        Cr2 = CriteriaOperator.Parse("TypPohybu.Kod=? or TypPohybu.Kod=?", Led.Typ.TypPohybu.Kod, 100)
                    ElseIf Led.Typ.TypPohybu.Kod = 203 Then
                        Cr2 = CriteriaOperator.Parse("TypPohybu.Kod=?", Led.Typ.TypPohybu.Kod)
                    End If
                    CriteriaTypDokladu = CriteriaOperator.And(CriteriaTypDokladu, Cr2)
                End If
            End If

            ' With HodnotaAutomatickyPamatat set, the type picker remembers its value.
            pbLookUpTypDokladu.HodnotaAutomatickyPamatat = True


            Dim XCr As CriteriaOperator
            ' DajCriteriaPrePovoleneTypyDokladu returns a per-user restriction for this kind,
            ' applied to the type's Oid. When it returns Nothing, no extra condition is added.
            XCr = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.DajCriteriaPrePovoleneTypyDokladu(Led.Tpoh, NameOf(tDokladTyp.Oid))
            If Not XCr Is Nothing Then
                CriteriaTypDokladu = CriteriaOperator.And(CriteriaTypDokladu, XCr)
            End If

            ' The collection is created only here, after every narrowing step, and it also drops
            ' types flagged Neplatny, where a null flag counts as valid. Reassigning
            ' CriteriaTypDokladu after this line does not change the filter of this collection.
            pXPCollectioPreTypDokladu = New XPCollectionSun(EditUnitOfWork, GetType(tDokladTyp), CriteriaOperator.And(CriteriaTypDokladu, CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False)")))
            ' The picker displays KodNazov and lists the Kod and Nazov columns under the layout
            ' key "Typ!".
            BindXpoLookup(pbLookUpTypDokladu, "KodNazov", pXPCollectioPreTypDokladu, "Typ!", "Kod", "Nazov")
        End If
        If Not pBSearchLookUpEditPracovnik Is Nothing Then
            Dim XCriter As CriteriaOperator
            ' The worker list always starts from the persons of the global own organization, not
            ' from the document's partner.
            XCriter = CriteriaOperator.Parse($"{eNames.Organizacia}.Oid = ? ", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)

            ' Only under AsTrading, and only for VI, ODPFV and OVPFD documents, the list is
            ' narrowed further. It keeps persons whose Kategoria1 name is "Skladník", and of those
            ' only the ones in VlastneHS when VlastneHS is set.
            If AplikaciaData.SpolocneAppData.AsTrading And (TypeOf Led Is tDokladVI Or TypeOf Led Is tDokladODPFV Or TypeOf Led Is tDokladOVPFD) Then
                XCriter = CriteriaOperator.And(XCriter, CriteriaOperator.Parse("Kategoria1.Nazov=?", "Skladník"))
                If Not VlastneHS Is Nothing Then XCriter = CriteriaOperator.And(XCriter, CriteriaOperator.Parse($"{NameOf(tOsoba.HS)}.Oid = ?", VlastneHS.Oid))
            End If

            Dim Hlp As Fw.Data.QueryHelper

            Hlp = New Fw.Data.QueryHelper(New XPQuery(Of tOsoba)(EditUnitOfWork), XCriter, "New(Oid)", "", "")
            BindSearchLookUpEditLinq(pBSearchLookUpEditPracovnik, "CeleMeno", Hlp, "Zamestnanec!", New String() {"Priezvisko", "Meno", "$CeleMeno"}, 750, 0)
        End If

        Dim QueryVC As IQueryable(Of tOsoba)
        If Not pBSearchLookUpEditOsoba Is Nothing Then

            ' This uses the same AsTrading and document-class test as the worker lookup, written
            ' as LINQ. All other documents list the persons of the edited document's own
            ' Organizacia rather than those of the global own organization.
            If AplikaciaData.SpolocneAppData.AsTrading And (TypeOf Led Is tDokladVI Or TypeOf Led Is tDokladODPFV Or TypeOf Led Is tDokladOVPFD) Then
                QueryVC = From osoba In GetQuery(Of tOsoba)()
                          Where osoba.Organizacia.Oid = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid And osoba.Kategoria1.Nazov = "Skladník"
                ' The query is built in two steps, so the VlastneHS condition is simply added on
                ' top when VlastneHS is present.
                If Not VlastneHS Is Nothing Then
                    QueryVC = From x In QueryVC
                              Where x.HS.Oid = VlastneHS.Oid
                End If
            Else
                QueryVC = From osoba In GetQuery(Of tOsoba)()
                          Where osoba.Organizacia.Oid = CType(EditObject, tDoklad).Organizacia.Oid
            End If

            ' The person search uses a 250-pixel popup, narrower than the 750 used by the worker
            ' and organization searches.
            BindSearchLookUpEditLinq(pBSearchLookUpEditOsoba, "CeleMeno", QueryVC, "Osoba!", New String() {"Priezvisko", "Meno", "CeleMeno"}, 250, 0)

        End If

        InitPanelOsoba()

        Dim Crit As CriteriaOperator
        Dim HSO As tHS

        ' With Crit left as Nothing, every HS is listed. Under Dates with FiltrovatTypyPodlaHS, a
        ' user who has an HS sees only that record and the editor becomes read-only, while a user
        ' without one gets an editable picker. Without those flags ReadOnly is not touched.
        If Not pBLookUpEditXpcHS Is Nothing Then
            Crit = Nothing
            If ADE.SpolocneAppDataEcoSun.Dates Then
                If ADE.Nastavenia.UzivatelOasis.FiltrovatTypyPodlaHS Then
                    HSO = ADE.Nastavenia.Uzivatel.HS
                    If Not HSO Is Nothing Then
                        Crit = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHSBase.FieldsClass.Oid)), HSO.Oid)
                        pBLookUpEditXpcHS.ReadOnly = True
                    Else
                        pBLookUpEditXpcHS.ReadOnly = False
                    End If
                End If
            End If
            ' Only ODPFV documents under Kaktus display the combined CisloNazov text. All other
            ' cases display Cislo and list only the Cislo and Nazov columns.
            If TypeOf Led Is tDokladODPFV AndAlso ADE.SpolocneAppDataEcoSun.Kaktus Then
                BindXpoLookupView(pBLookUpEditXpcHS, "CisloNazov", GetView(Of tHS)(Crit, Nothing), "HS!", New String() {"Cislo", "Nazov", "CisloNazov"}, 0)
            Else
                BindXpoLookupView(pBLookUpEditXpcHS, "Cislo", GetView(Of tHS)(Crit, Nothing), "HS!", New String() {"Cislo", "Nazov"}, 0)
            End If

            ' Under Kaktus the HS picker does not remember its last value; everywhere else it
            ' does.
            If ADE.SpolocneAppDataEcoSun.Kaktus Then
                pBLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
            Else
                pBLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
            End If
        End If

        'Nastavenie zpracovania DPH
        If Not pBImageComboDphVypocet Is Nothing Then
            BindImageComboBoxEditEnum(pBImageComboDphVypocet, GetType(eDphVypocet), "DphVypocet", False)
        End If

        If Not pBImageComboBoxEditFormaUhrady Is Nothing Then
            ' The payment-form combo is bound only for the VE, OPF and PE document classes; for
            ' other classes it stays unbound. After binding, the PP, SlovenskaPostaSPZuctovanim,
            ' Postou and RegistrovaneStvrdeniePoste items are removed from the list.
            If TypeOf (EditObject) Is tDokladVE Or TypeOf (EditObject) Is tDokladOPF OrElse TypeOf (EditObject) Is tDokladPE Then
                BindImageComboBoxEditEnum(pBImageComboBoxEditFormaUhrady, GetType(eFormaUhrady), "FormaUhrady", False)
                pBImageComboBoxEditFormaUhrady.OdstranItem(eFormaUhrady.PP, eFormaUhrady.SlovenskaPostaSPZuctovanim, eFormaUhrady.Postou, eFormaUhrady.RegistrovaneStvrdeniePoste)
            End If
        End If

        If Not pBImageComboxKontrola Is Nothing Then
            BindImageComboBoxEditEnum(pBImageComboxKontrola, GetType(EnumKontrolaPrevzalMaterial), "KontrolaPrevzatiaMaterialu", False)
        End If

        Dim XCrKlapka As CriteriaOperator
        ' Users with a zero extension are excluded, but only from the Tormero responsible-user
        ' picker.
        XCrKlapka = CriteriaOperator.FromLambda(Of tUzivatel)(Function(f) f.Klapka <> 0)

        If Not Me.pbLookUpEditVytvoril Is Nothing Then
            ' Vytvoril and VytvorilFA both list XpViewPlatniUzivatelia without an extra filter and
            ' display LoginMeno.
            BindXpoLookupView(pbLookUpEditVytvoril, tUzivatel.Fields.LoginMeno.PropertyName, XpViewPlatniUzivatelia(Nothing), "Vytvoril!", New String() {tUzivatel.Fields.LoginMeno.PropertyName}, 0)
        End If

        If Not Me.pbLookUpEditVytvorilFA Is Nothing Then
            BindXpoLookupView(pbLookUpEditVytvorilFA, tUzivatel.Fields.LoginMeno.PropertyName, XpViewPlatniUzivatelia(Nothing), "VytvorilFA!", New String() {tUzivatel.Fields.LoginMeno.PropertyName}, 0)
        End If

        If Not Me.pbLookUpEditZodpovedny Is Nothing Then
            If AplikaciaData.SpolocneAppData.Tormero Then
                ' Under Tormero a new record starts with no responsible user. Existing records keep
                ' theirs.
                If Led.NovyZaznam Then Led.Zodpovedny = Nothing
                ' Under Tormero the responsible-user picker displays Klapka instead of LoginMeno.
                BindXpoLookupView(pbLookUpEditZodpovedny, tUzivatel.Fields.Klapka.PropertyName, XpViewPlatniUzivatelia(XCrKlapka), "Zodpovedny!", New String() {tUzivatel.Fields.Klapka.PropertyName}, 0)
            Else
                BindXpoLookupView(pbLookUpEditZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, XpViewPlatniUzivatelia(Nothing), "Zodpovedny!", New String() {tUzivatel.Fields.LoginMeno.PropertyName}, 0)
            End If
        End If


        ' The partner lookup takes every tOrganizacia with no filter, unlike the organization
        ' lookup below.
        If Not Me.pbSearchLookUpPartner Is Nothing Then
            'Bind partnera
            BindSearchLookUpEditLinq(Me.pbSearchLookUpPartner, eNames.Nazov, GetQuery(Of tOrganizacia)(), "Partner!", GetStlpceOrganizacia(AplikaciaData), 750, 0)
        End If

        If Not Me.pBSearchLookUpEditOrganizacia Is Nothing Then
            'Bind partnera
            If EditMod = EditMod.Pridat Or EditMod = EditMod.Kopirovat Then
                ' Adding or copying offers only organizations with Neplatny = False. Editing
                ' offers all of them, so a document that already refers to a flagged organization
                ' still finds that value in the list.
                Dim QueryVCO As IQueryable(Of tOrganizacia) = From z In GetQuery(Of tOrganizacia)()
                                                              Where z.Neplatny = False
                BindSearchLookUpEditLinq(Me.pBSearchLookUpEditOrganizacia, eNames.Nazov, QueryVCO, "Organizacia!", GetStlpceOrganizacia(AplikaciaData), 750, 0)
            Else
                BindSearchLookUpEditLinq(Me.pBSearchLookUpEditOrganizacia, eNames.Nazov, GetQuery(Of tOrganizacia)(), "Organizacia!", GetStlpceOrganizacia(AplikaciaData), 750, 0)
            End If
        End If

        If Not pBSearchLookUpEditPrevadzka Is Nothing Then
            ' The operating-site picker is pick-only: the edit and three-dot buttons are off and
            ' typing is disabled. Nothing is passed as its layout name.
            pBSearchLookUpEditPrevadzka.VypniEditTlacitka = True
            pBSearchLookUpEditPrevadzka.VypniTriBodkyTlacitka = True
            pBSearchLookUpEditPrevadzka.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            BindSearchLookUpEditLinq(Me.pBSearchLookUpEditPrevadzka, eNames.Nazov, GetQuery(Of tPrevadzka)(), Nothing, New String() {eNames.IdPrevadzky, eNames.Nazov, eNames.Organizacia & "." & eNames.Nazov, eNames.PostovaAdresa & "." & eNames.Mesto}, 750, 0)
        End If

        If Not Me.pBTextEditICO Is Nothing Then BindXpoTextEdit(Me.pBTextEditICO, eNames.Organizacia & "." & eNames.ICO)

        'Faktúrační adresa
        If Not Me.pBLookUpEditFaktAdresa Is Nothing Then
            pBLookUpEditFaktAdresa.VypniEditTlacitka = True
            pBLookUpEditFaktAdresa.VypniTriBodkyTlacitka = True
            ' The billing address comes from Adresy and hides its edit button. The delivery
            ' address below comes from AdresyAll and keeps its edit button.
            BindXpoLookupView(pBLookUpEditFaktAdresa, eNames.CelaAdresa, Adresy, "FakturacnaAdresa!", New String() {eNames.CelaAdresa, eNames.Stat & "." & eNames.Stat}, 0)
        End If

        'Adresa doručenia - aj zákazníkova aj vlastna
        If Not Me.pBLookUpEditAdresaDorucenia Is Nothing Then
            pBLookUpEditAdresaDorucenia.VypniEditTlacitka = False
            pBLookUpEditAdresaDorucenia.VypniTriBodkyTlacitka = True
            BindXpoLookupView(pBLookUpEditAdresaDorucenia, eNames.OsobaAleboAdresa, AdresyAll, "AdresaDorucenia!", New String() {"$" & eNames.OsobaAleboAdresa, eNames.CelaAdresa, eNames.Prevadzka & "." & eNames.IdPrevadzky,
                                          eNames.Prevadzka & "." & eNames.Nazov, eNames.Osoba & "." & eNames.CeleMenoBezFunkcie, eNames.Stat & "." & eNames.Stat}, 0)
            ' Columns(1) is addressed by position, so the caption depends on the column order that
            ' the bind call above produces. Reordering that field array moves the caption to
            ' another column.
            pBLookUpEditAdresaDorucenia.Properties.Columns(1).Caption = "ID prevádzky"
        End If

        If Not Me.pBLookUpEditVlastnaAdresa Is Nothing Then
            pBLookUpEditVlastnaAdresa.VypniEditTlacitka = True
            pBLookUpEditVlastnaAdresa.VypniTriBodkyTlacitka = True
            ' The own-address list is taken from Led.VlastnaOrganizacia, not from the partner. Its
            ' caption line below relies on the same column position as the delivery picker.
            BindXpoLookupView(pBLookUpEditVlastnaAdresa, eNames.OsobaAleboAdresa, Led.VlastnaOrganizacia.AdresyAll, "VlastnaAdresa!", New String() {"$" & eNames.OsobaAleboAdresa, eNames.CelaAdresa,
                  eNames.Prevadzka & "." & eNames.IdPrevadzky, eNames.Prevadzka & "." & eNames.Nazov, eNames.Osoba & "." & eNames.CeleMenoBezFunkcie, eNames.Stat & "." & eNames.Stat}, 0)
            pBLookUpEditVlastnaAdresa.Properties.Columns(1).Caption = "ID prevádzky"
        End If

        ' The production-order picker is bound only when FenrevelModulyRozsirenaVyroba is on;
        ' otherwise the control stays unbound even if it exists.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            If Not Me.pBSearchLookUpEditVyrobnyPrikaz Is Nothing Then
                ' ParentObject is set to the edited object before binding, and
                ' GetVyrobnePrikazyWhere narrows the query.
                pBSearchLookUpEditVyrobnyPrikaz.ParentObject = EditObject
                pBSearchLookUpEditVyrobnyPrikaz.VypniEditTlacitka = False
                Dim QueryVP = DataSpolfunEcoSun.GetVyrobnePrikazyWhere(GetQuery(Of tVyrobnyPrikaz)())
                BindSearchLookUpEditLinq(pBSearchLookUpEditVyrobnyPrikaz, eNames.Cislo, QueryVP, eLayout.VyrobnyPrikaz & "!", New String() {eNames.Cislo, eNames.Popis, eNames.Datum}, 750, 0)
            End If
        End If

        If Not Me.pBSearchLookUpEditZakazka Is Nothing Then
            pBSearchLookUpEditZakazka.ParentObject = EditObject
            pBSearchLookUpEditZakazka.VypniEditTlacitka = False
            Dim QueryZ = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad)())
            BindSearchLookUpEditLinq(pBSearchLookUpEditZakazka, GetDisplayMemberPripad(AplikaciaData), QueryZ, eLayout.Zakazka & "!", GetStlpcePripad(AplikaciaData), 750, 0)
            ' NastavKolekciuNaZakazke is called after the bind and receives the bound control
            ' together with the document's Organizacia and Led.
            NastavKolekciuNaZakazke(CType(EditObject, tDoklad).Organizacia, pBSearchLookUpEditZakazka, Led)
        End If

        If Not Me.pBTextEditCisloExternejObj Is Nothing Then
            BindXpoTextEdit(Me.pBTextEditCisloExternejObj, eNames.CisloExternejOBJ)
        End If


        'Bankový účet zákazníka
        If Not pBLookUpEditBankovyUcet Is Nothing Then
            BindXpoLookupView(pBLookUpEditBankovyUcet, eNames.IBANformat, BankUcty, eLayout.BankovyUcet & "!", New String() {eNames.IBANformat, eNames.NeplatnyUcet, eNames.Popis, eNames.BankUstav & "." & eNames.Nazov}, 0)
            ' ParentObject takes Led.Organizacia as it is when this method runs.
            pBLookUpEditBankovyUcet.ParentObject = Led.Organizacia
        End If

        'Bankové účty pre vlastnú organizáciu
        NastavFilterAdries(CType(EditObject, tDoklad).Organizacia)
        If Not pBLookUpEditVlBankovyUcet Is Nothing Then
            BindXpoLookupView(pBLookUpEditVlBankovyUcet, eNames.IBANformat, VlastneBankUcty, eLayout.VlastnyBU & "!", New String() {eNames.IBANformat, eNames.NeplatnyUcet, eNames.Popis, eNames.BankUstav & "." & eNames.Nazov}, 0)
            ' The own accounts belong to the global own organization, read through
            ' EditUnitOfWork.AplikaciaData. The picker is view-only and has no edit button.
            pBLookUpEditVlBankovyUcet.ParentObject = CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            pBLookUpEditVlBankovyUcet.VypniEditTlacitka = True
            pBLookUpEditVlBankovyUcet.DajLenPrezeranie = True
        End If

        If Not (Me.pBLookUpEditUcet Is Nothing) Then
            ' Under the AppJU licence only tDokladFS documents get this lookup, listing
            ' tPohybCleneniePenaznyDennik rows of the opposite direction. A document with
            ' TpohPrijem lists Výdaj rows and any other lists Príjem rows. Other classes leave it
            ' unbound. Without AppJU the picker lists analytic accounts filtered by
            ' DajCriteriaAnalytUcet.
            If ADE.Licencie.AppJU Then
                If TypeOf Led Is tDokladFS Then
                    Dim ZOcriteria As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPohybCleneniePenaznyDennik.PV)} = ?", If(Led.TpohPrijem, eJUPV.Výdaj, eJUPV.Príjem))
                    BindXpoLookupView(pBLookUpEditUcet, NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), GetView(Of tPohybCleneniePenaznyDennik)(ZOcriteria, Nothing), "PohybClenenie!", New String() {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, 0)
                End If
            Else
                BindXpoLookupView(pBLookUpEditUcet, NameOf(tUcetAnalytika.FieldsClass.Ucet), GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), NameOf(tUcetAnalytika.Ucet) & "!", New String() {NameOf(tUcetAnalytika.FieldsClass.Ucet), NameOf(tUcetAnalytika.FieldsClass.Nazov)}, 0)
            End If

        End If

        'Nastavenie ERB
        '----------------------------------

        'Dopravý zpusob pre ERB
        If Not pBLookUpEditXpcDopravaIntrastat Is Nothing Then
            ' The three-dot button is shown only in ServisnyMod. The same rule is repeated for
            ' every Intrastat picker below.
            If Systemove.ServisnyMod Then
                pBLookUpEditXpcDopravaIntrastat.VypniTriBodkyTlacitka = False
            Else
                pBLookUpEditXpcDopravaIntrastat.VypniTriBodkyTlacitka = True
            End If
            ' Each Intrastat picker gets its own unfiltered XPCollectionSun on EditUnitOfWork.
            BindXpoLookup(pBLookUpEditXpcDopravaIntrastat, eNames.Nazov, New XPCollectionSun(EditUnitOfWork, GetType(tDopravaIntrastat)), eLayout.DopravaIntrastat & "!", eNames.Nazov)
        End If

        If Not pBLookUpEditXpcIntraRegion Is Nothing Then
            If Systemove.ServisnyMod Then
                pBLookUpEditXpcIntraRegion.VypniTriBodkyTlacitka = False
            Else
                pBLookUpEditXpcIntraRegion.VypniTriBodkyTlacitka = True
            End If
            ' The region picker displays Kraj and lists the KrajKod and Kraj columns.
            BindXpoLookup(pBLookUpEditXpcIntraRegion, "Kraj", New XPCollectionSun(EditUnitOfWork, GetType(tKraj)), eLayout.IntrastatRegion & "!", eNames.KrajKod, "Kraj")
        End If


        If Not pBLookUpEditXpcIntraDodacie Is Nothing Then
            If Systemove.ServisnyMod Then
                pBLookUpEditXpcIntraDodacie.VypniTriBodkyTlacitka = False
            Else
                pBLookUpEditXpcIntraDodacie.VypniTriBodkyTlacitka = True
            End If
            ' Under Rallevik the delivery terms picker displays the code, elsewhere the name. The
            ' list columns are the same in both cases.
            If AplikaciaData.SpolocneAppData.Rallevik Then
                BindXpoLookup(pBLookUpEditXpcIntraDodacie, eNames.Kod, New XPCollectionSun(EditUnitOfWork, GetType(tIntrastatDodaciePodmienky)), eLayout.IntrastatDodaciePodmienky & "!", eNames.Kod, eNames.Nazov)
            Else
                BindXpoLookup(pBLookUpEditXpcIntraDodacie, eNames.Nazov, New XPCollectionSun(EditUnitOfWork, GetType(tIntrastatDodaciePodmienky)), eLayout.IntrastatDodaciePodmienky & "!", eNames.Kod, eNames.Nazov)
            End If

        End If

        If Not pBLookUpEditXpcIntraDruhObchodu Is Nothing Then
            If Systemove.ServisnyMod Then
                pBLookUpEditXpcIntraDruhObchodu.VypniTriBodkyTlacitka = False
            Else
                pBLookUpEditXpcIntraDruhObchodu.VypniTriBodkyTlacitka = True
            End If
            ' The trade-kind list also shows PlatnostOd as a column, but the rows are not filtered
            ' by it.
            BindXpoLookup(pBLookUpEditXpcIntraDruhObchodu, eNames.Nazov, New XPCollectionSun(EditUnitOfWork, GetType(tIntrastatDruhObchodu)), eLayout.IntrastatDruhObchodu & "!", eNames.Kod, eNames.PlatnostOd, eNames.Nazov)
        End If

        If Not pBLookUpEditXpcKrajinaPovodu Is Nothing Then
            If Systemove.ServisnyMod Then
                pBLookUpEditXpcKrajinaPovodu.VypniTriBodkyTlacitka = False
            Else
                pBLookUpEditXpcKrajinaPovodu.VypniTriBodkyTlacitka = True
            End If
            ' The country of origin and the EU member state pickers both list tStat and display
            ' Skratka2.
            BindXpoLookup(pBLookUpEditXpcKrajinaPovodu, eNames.Skratka2, New XPCollectionSun(EditUnitOfWork, GetType(tStat)), eLayout.IntrastatKrajinaPovodu & "!", eNames.Skratka2, eNames.Stat)
        End If

        If Not pBLookUpEditXpcClenskyStatEU Is Nothing Then
            If Systemove.ServisnyMod Then
                pBLookUpEditXpcClenskyStatEU.VypniTriBodkyTlacitka = False
            Else
                pBLookUpEditXpcClenskyStatEU.VypniTriBodkyTlacitka = True
            End If
            BindXpoLookup(pBLookUpEditXpcClenskyStatEU, eNames.Skratka2, New XPCollectionSun(EditUnitOfWork, GetType(tStat)), eLayout.IntrastatClenskyStatEU & "!", eNames.Skratka2, eNames.Stat)
        End If

        If Not pBTextEditIntrastatObdobie Is Nothing Then
            BindXpoTextEdit(Me.pBTextEditIntrastatObdobie, eNames.IntrastatObdobie)
        End If

        If Not pBDateEditDatum Is Nothing Then
            ' The date editor is bound through BindXpoTextEdit, the same call used for the plain
            ' text fields.
            BindXpoTextEdit(Me.pBDateEditDatum, eNames.Datum)
        End If

        If Not Me.pbTextEditPopis Is Nothing Then BindXpoTextEdit(Me.pbTextEditPopis, eNames.Popis)

        '---
        If Not Me.pbTextEditDopravcaMeno Is Nothing Then BindXpoTextEdit(Me.pbTextEditDopravcaMeno, eNames.DopravcaMeno)
        If Not Me.pbTextEditDopravcaMobil Is Nothing Then BindXpoTextEdit(Me.pbTextEditDopravcaMobil, eNames.DopravcaMobil)
        If Not Me.pbTextEditSPZ Is Nothing Then BindXpoTextEdit(Me.pbTextEditSPZ, eNames.SPZ)

        If Not Me.pbLookUpEditKat1 Is Nothing Then
            ' PomocnyObjekt gets the same category slot and kind that the criteria on the next
            ' line use, so the two must be changed together. The same pairing holds for categories
            ' 2 to 6.
            pbLookUpEditKat1.PomocnyObjekt = New PomKateDokl(eKategoriaDokladu.Kat1, Led.Tpoh)
            BindXpoLookupView(pbLookUpEditKat1, NameOf(tKategoriaDokladu.FieldsClass.Nazov), GetView(Of tKategoriaDokladu)(tKategoriaDokladu.GetCriteriaKategorieDokladu(Led.Tpoh, eKategoriaDokladu.Kat1), Nothing), eLayout.Kategoria1 & "!", New String() {NameOf(tKategoriaDokladu.FieldsClass.Nazov)}, 0)
        End If

        If Not Me.pbLookUpEditKat2 Is Nothing Then
            pbLookUpEditKat2.PomocnyObjekt = New PomKateDokl(eKategoriaDokladu.Kat2, Led.Tpoh)
            BindXpoLookupView(pbLookUpEditKat2, NameOf(tKategoriaDokladu.FieldsClass.Nazov), GetView(Of tKategoriaDokladu)(tKategoriaDokladu.GetCriteriaKategorieDokladu(Led.Tpoh, eKategoriaDokladu.Kat2), Nothing), eLayout.Kategoria2 & "!", New String() {NameOf(tKategoriaDokladu.FieldsClass.Nazov)}, 0)
        End If

        If Not Me.pbLookUpEditKat3 Is Nothing Then
            pbLookUpEditKat3.PomocnyObjekt = New PomKateDokl(eKategoriaDokladu.Kat3, Led.Tpoh)
            BindXpoLookupView(pbLookUpEditKat3, NameOf(tKategoriaDokladu.FieldsClass.Nazov), GetView(Of tKategoriaDokladu)(tKategoriaDokladu.GetCriteriaKategorieDokladu(Led.Tpoh, eKategoriaDokladu.Kat3), Nothing), eLayout.Kategoria3 & "!", New String() {NameOf(tKategoriaDokladu.FieldsClass.Nazov)}, 0)
        End If

        If Not Me.pbLookUpEditKat4 Is Nothing Then
            pbLookUpEditKat4.PomocnyObjekt = New PomKateDokl(eKategoriaDokladu.Kat4, Led.Tpoh)
            BindXpoLookupView(pbLookUpEditKat4, NameOf(tKategoriaDokladu.FieldsClass.Nazov), GetView(Of tKategoriaDokladu)(tKategoriaDokladu.GetCriteriaKategorieDokladu(Led.Tpoh, eKategoriaDokladu.Kat4), Nothing), eLayout.Kategoria4 & "!", New String() {NameOf(tKategoriaDokladu.FieldsClass.Nazov)}, 0)
        End If

        If Not Me.pbLookUpEditKat5 Is Nothing Then
            pbLookUpEditKat5.PomocnyObjekt = New PomKateDokl(eKategoriaDokladu.Kat5, Led.Tpoh)
            BindXpoLookupView(pbLookUpEditKat5, NameOf(tKategoriaDokladu.FieldsClass.Nazov), GetView(Of tKategoriaDokladu)(tKategoriaDokladu.GetCriteriaKategorieDokladu(Led.Tpoh, eKategoriaDokladu.Kat5), Nothing), eLayout.Kategoria5 & "!", New String() {NameOf(tKategoriaDokladu.FieldsClass.Nazov)}, 0)
        End If

        If Not Me.pbLookUpEditKat6 Is Nothing Then
            Dim dok As eTpoh = Led.Tpoh
            ' Under Obvofen, R documents take their category 6 list from movement kind O. The
            ' other categories still use Led.Tpoh.
            If AplikaciaData.SpolocneAppData.Obvofen And dok = eTpoh.R Then dok = eTpoh.O
            ' dok feeds both PomocnyObjekt and the criteria, so the substituted kind O stays
            ' consistent between them.
            pbLookUpEditKat6.PomocnyObjekt = New PomKateDokl(eKategoriaDokladu.Kat6, dok)
            BindXpoLookupView(pbLookUpEditKat6, NameOf(tKategoriaDokladu.FieldsClass.Nazov), GetView(Of tKategoriaDokladu)(tKategoriaDokladu.GetCriteriaKategorieDokladu(dok, eKategoriaDokladu.Kat6), Nothing), eLayout.Kategoria6 & "!", New String() {NameOf(tKategoriaDokladu.FieldsClass.Nazov)}, 0)
        End If

        'Organizacna jednotka
        If Not Me.pBLookUpEditXpcOrgJednotka Is Nothing Then BindXpoLookupView(pBLookUpEditXpcOrgJednotka, NameOf(tOrganizacnaJednotka.OrgJed), GetView(Of tOrganizacnaJednotka)(Nothing, Nothing), "Organizacia.OrganizacnaJednotka!", New String() {NameOf(tOrganizacnaJednotka.OrgJed)}, 0)

        'Nezobrazovat skagane doklady
        If Not pCheckNezobrazitSkener Is Nothing Then
            ' The check box is bound to NezobrazitVSkeneri.
            BindXpoCheckEdit(pCheckNezobrazitSkener, NameOf(tDoklad.NezobrazitVSkeneri))
        End If

        If Not pbtnObjednavky Is Nothing Then
            ' EnterMoveNextControl makes Enter move focus from the orders button to the next
            ' control.
            pbtnObjednavky.EnterMoveNextControl = True
        End If

        'Povody objemových faktúr
        If EditMod = EditMod.Editovat And Not Led.Typ Is Nothing Then
            If Not EditDokladFS Is Nothing Then
                ' When editing a typed document, an FS record whose Cislo is still 0 gets a number
                ' from its type with eNastav.Vsetky, but only if SkladovyDoklad() returns true.
                ' Records that already have a number are left as they are.
                If EditDokladFS?.Cislo = 0 And SkladovyDoklad() Then EditDokladFS.SetCislo(EditDokladFS.Typ, eNastav.Vsetky)
            End If
        End If

        If EditMod = EditMod.Pridat Then
            'Ak sa pridava poriadne tak sa dokontrolujú väsobky
            ZakazPrvkyZOrganizacie()
        End If

        If Not Me.pSearchLookUpEditLinqZariadenie Is Nothing Then
            ' The equipment search lists EvidencneCislo and Nazov in a 350-pixel popup.
            BindSearchLookUpEditLinq(pSearchLookUpEditLinqZariadenie, eNames.Nazov, GetQuery(Of tZariadenie)(), eLayout.Zariadenie & "!", New String() {eNames.EvidencneCislo, eNames.Nazov}, 350, 0)
        End If

        If Not Me.pBCheckEditKatalog Is Nothing Then
            BindXpoCheckEdit(Me.pBCheckEditKatalog, eNames.PonukaZKatalogu)
        End If

        'Vytvorenie a naviazanie koeficientov
        If Not Me.pBCalcEditKoeficient1 Is Nothing Then BindXpoTextEdit(Me.pBCalcEditKoeficient1, eNames.Koeficient1)
        ' Both coefficient editors are bound through BindXpoTextEdit to Koeficient1 and
        ' Koeficient2.
        If Not Me.pBCalcEditKoeficient2 Is Nothing Then BindXpoTextEdit(Me.pBCalcEditKoeficient2, eNames.Koeficient2)

        ' ZahodDatumKopia is true only when the record is a Klon and KopiaAktualnyDatum is false.
        Dim Aktualny As Boolean = Led.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KopiaAktualnyDatum
        Dim ZahodDatumKopia As Boolean = False
        If Led.Klon AndAlso Not Aktualny Then ZahodDatumKopia = True


        ' Trace: Klon with KopiaAktualnyDatum False gives ZahodDatumKopia True, so the copied
        ' dates stay. With KopiaAktualnyDatum True, or a NovyCopy that is not a Klon, Datum and
        ' DatumV are set to Now, which includes the time of day, and so is DatumP for a tDokladPE.
        If NovyCopy AndAlso Not ZahodDatumKopia Then
            Led.Datum = Now
            Led.DatumV = Now
            If TypeOf Led Is tDokladPE Then
                CType(Led, tDokladPE).DatumP = Now
            End If
        End If

        ' ExistujeVazba is true only when this form is an EditVE and EditDokladFS holds a
        ' tDokladVE. Then the order-link button is always shown; otherwise it appears only in
        ' customizing.
        Dim ExistujeVazba As Boolean = TypeOf Me Is EditVE AndAlso TypeOf EditDokladFS Is tDokladVE

        BarButtonItemSpravitVazbuNaObj.Visibility = If(ExistujeVazba, BarItemVisibility.Always, BarItemVisibility.OnlyInCustomizing)
    End Sub

End Class

End Namespace
