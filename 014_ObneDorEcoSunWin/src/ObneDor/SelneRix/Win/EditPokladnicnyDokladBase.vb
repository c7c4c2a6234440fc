' Provides the shared editing form for a cash document header (tPokladnicnyDoklad) and its items
' (tPokladnicnyDokladPol). When the form is an EditPokladnicnyDokladCM, the CM property switches
' the layout to Mena, Kurz and the CM amounts. The edited object may be either the header or a
' single item: EditObjectDoklad and EditObjectPol resolve both cases, and all item controls bind
' through one BindingContext entry over the header's Polozky, so the current position decides
' which item is shown. InitBaseControls has to run before the Shown handler, because NastavPrvky
' and its chain into NastavSaldo, NastavPodlaUhrady and NastavDphPlnenie rely on SaldoHelper and
' on the bindings it creates. String comparisons in this file ignore case because of Option
' Compare Text.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports System.Xml.Serialization

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo

Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base


Namespace Global.ObneDor.SelneRix.Win
Public Class EditPokladnicnyDokladBase
    Inherits _frmEditDetail

#Region "Vlastnosti"


    Public EditCollectionDoklad As XPCollectionSun
    ''' <summary>
    ''' Created in InitBaseControls and Nothing before that. NastavPodlaUhrady and the
    ''' PolozkaChanged handler both dereference it, so neither may run earlier.
    ''' </summary>
    Public SaldoHelper As ZapisSaldoHelper

    ''' <summary>
    ''' When True, NastavPodlaUhrady disables the write button and unlocks the amount, number and
    ''' date editors, even after a settlement has locked them.
    ''' </summary>
    Public ZapisZoNorritec As Boolean = False
    ''' <summary>
    ''' Set only by the parameterized constructor. The parameterless constructor leaves it False.
    ''' </summary>
    Protected VolanieZoNorritec As Boolean = False


    ''' <summary>
    ''' True when either the header or the current item reports changes. A missing header or item
    ''' counts as False through If(…, False), and Or evaluates both sides.
    ''' </summary>
    Public Overrides ReadOnly Property EditObjectMaZmenyPoShown As Boolean
        Get

            Return If(EditObjectDoklad?.MaZmenyPoShown, False) Or
                   If(EditObjectPol?.MaZmenyPoShown, False)

        End Get
    End Property


    ''' <summary>
    ''' Decided by the runtime type alone, so it is also True for any class derived from
    ''' EditPokladnicnyDokladCM.
    ''' </summary>
    Public ReadOnly Property CM As Boolean
        Get
            Return TypeOf Me Is EditPokladnicnyDokladCM
        End Get
    End Property


    ''' <summary>
    ''' Returns the header itself when the header is being edited. Otherwise the edited object is
    ''' assumed to be an item; a cast of any other type throws.
    ''' </summary>
    Public ReadOnly Property EditObjectDoklad As tPokladnicnyDoklad
        Get
            If TypeOf EditObject Is tPokladnicnyDoklad Then
                Return CType(EditObject, tPokladnicnyDoklad)
            End If

            'Pri uprave polozky sa vrati hlavicka, ktora je naviazana v upravovanej polozke (EditObject)
            'Toto je dolezite, pretoze ak sa v DetailEdite pouzije Clone polozky, tak sa aj hlavicka naklonuje,
            'dalo by sa povedat navyse. Nakloni sa kvoli tomu, pretoze v EditObject je ovplyvneny Uow pouzity
            'pri klonovani. A tento Uow sa v klone pouzije aj pri klonovani hlavicky.
            Dim pok = CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad

            ' This getter has a side effect: the first read on an item without a header attaches
            ' ParentObject to that item.
            If pok Is Nothing Then
                CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad = ParentObject
            End If

            Return CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad
        End Get
    End Property


    ''' <summary>
    ''' Returns Nothing only when the edited header has no items. In every other case it returns the
    ''' current row of the Polozky binding manager, which the constructor positions on the edited
    ''' item.
    ''' </summary>
    Public ReadOnly Property EditObjectPol As tPokladnicnyDokladPol
        Get
            If TypeOf EditObject Is tPokladnicnyDoklad Then
                If CType(EditObject, tPokladnicnyDoklad).Polozky.Count = 0 Then
                    Return Nothing
                End If
            End If

            Return CType(BindingContext(BindingColPol).Current, tPokladnicnyDokladPol)
        End Get
    End Property


    ''' <summary>
    ''' Header controls bind to EditCollection when the header is edited, and to the item's header
    ''' object when an item is edited. NastavPrvky and the other helpers flush this same key.
    ''' </summary>
    Public ReadOnly Property BindingColDoklad As Object
        Get
            If TypeOf EditObject Is tPokladnicnyDoklad Then
                Return EditCollection
            End If

            Return CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad
        End Get
    End Property


    ''' <summary>
    ''' All item controls and the EndCurrentEdit calls use this key, so they share one position and
    ''' one pending-edit buffer over Polozky.
    ''' </summary>
    Public ReadOnly Property BindingColPol As Object
        Get
            Return EditObjectDoklad.Polozky
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' After the base constructor has set EditObject and EditMod, a new item receives a fresh
    ''' header in the same unit of work. The binding position is then moved onto the item, so
    ''' EditObjectPol returns it.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre, pVolanieZoNorritec As Boolean)
        MyBase.New(EDP)
        InitializeComponent()

        VolanieZoNorritec = pVolanieZoNorritec

        If TypeOf EditObject Is tPokladnicnyDokladPol Then
            If EditMod = EditMod.IdemNovy Then
                Dim novyDoklad As New tPokladnicnyDoklad(EditUnitOfWork)
                CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad = novyDoklad
            End If

            ' Without this step the position would stay at the first item, and EditObjectPol would
            ' show a different row from the one being edited.
            BindingContext(BindingColPol).Position = EditObjectDoklad.Polozky.IndexOf(EditObject)
        End If
    End Sub


    ''' <summary>
    ''' Binds every header and item editor and wires the callbacks. Derived forms call or override
    ''' it; the bindings capture EditObjectPol as it stands when they are made.
    ''' </summary>
    Protected Overridable Sub InitBaseControls()

        ' Guarantees a current item, so the bindings below and SaldoHelper never receive Nothing
        ' from EditObjectPol.
        If EditObjectDoklad.Polozky.Count = 0 Then
            Dim polozka As New tPokladnicnyDokladPol(EditUnitOfWork)
            EditObjectDoklad.Polozky.Add(polozka)
        End If

        ' NastavPodlaUhrady is handed to the helper as a callback, so the helper can reapply the
        ' field locks after it changes a settlement.
        SaldoHelper = New ZapisSaldoHelper(EditObjectPol, AplikaciaWin, pbtnZapisatDoNorritec, pbtnZrusitUhradu, AddressOf NastavPodlaUhrady)

        pbtnZapisatDoNorritec.EnterMoveNextControl = True
        pbtnZrusitUhradu.EnterMoveNextControl = True

        ' Lets the header trigger a full UI refresh. The Closed handler detaches it again.
        EditObjectDoklad.FuncAktualizujUI = AddressOf NastavPrvky

        ' Sorting by Polozka can reorder the rows. Positions, IndexOf in the caption and the
        ' Position - 1 lookup in PolozkaChanged all refer to this sorted order.
        Dim sort As New SortingCollection
        sort.Add(New SortProperty(NameOf(tPokladnicnyDokladPol.Polozka), DevExpress.Xpo.DB.SortingDirection.Ascending))
        EditObjectDoklad.Polozky.Sorting = sort

        'hlavicka
        SpolFun.BindXpoTextEdit(pBDateEditDatum, NameOf(tPokladnicnyDoklad.Datum), BindingColDoklad, EditObjectDoklad, False)

        'Toto je potreba v pripade, ze uzivatel meni napriklad Datum, a potom hned to vyplni (Ulozit+Vytvorit s dalsim rokom)
        'Lebo vtedy sa zoznam na povodnom Datume nevykona a nezmeni edita hodnotu
        'Aby sa zmenil edit (uvedomil pBDateEditDatum_EditValueChanged + Comboalfa_EditValueChanged v bUcUHChangeParams) musi sa uplatnit callback ktory je v EndCurrentEdit
        Me.BindingContext(EditCollection).EndCurrentEdit()

        ' Only one branch binds its editors. Standard documents get the VAT rate, the base and VAT
        ' amounts and the header totals. CM documents get Mena, Kurz and the CM amounts instead.
        If Not CM Then  'Standardny doklad
            SpolFun.BindXpoLookup(pBLookUpEditDphSadzba, NameOf(tDphSadzba.Percento), New XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba)), "DphSadzba!", {NameOf(tDphSadzba.Percento), tDphSadzba.Fields.TypDph.PropertyName},
                                  BindingColPol, 0)

            ' The DphSadzba lookup receives the date editor and the names of the dependent item
            ' properties. Its EditObject is refreshed on every button click, so it follows the
            ' current item.
            pBLookUpEditDphSadzba.init(EditUnitOfWork, Nothing, pBDateEditDatum, BindingColPol, EditObjectPol, NameOf(tPokladnicnyDokladPol.DphPlnenie),
                                       NameOf(tPokladnicnyDokladPol.Koeficient),
                                       NameOf(tPokladnicnyDokladPol.PomernyOdpocet),
                                       NameOf(tPokladnicnyDokladPol.PomernyOdpocetZaklad),
                                       NameOf(tPokladnicnyDokladPol.BezKrateniaZakladu))

            ' The criteria of this view are replaced in NastavDphPlnenie according to the VAT type
            ' and the movement direction.
            SpolFun.BindXpoLookupView(pBLookUpEditDphPlnenie, NameOf(tDphPlnenie.Kod), GetView(Of tDphPlnenie)(Nothing, Nothing), BindProperty(NameOf(tPokladnicnyDokladPol.DphPlnenie)),
                                     {NameOf(tDphPlnenie.Kod), NameOf(tDphPlnenie.Popis)},
               BindingColPol, 0, -1, "EditValueObject")

            SpolFun.BindXpoLookupView(pBLookUpEditUcetDPH, NameOf(tUcetAnalytika.Ucet), GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet, Nothing), BindProperty(NameOf(tPokladnicnyDokladPol.UcetDPH)),
                                     {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)},
                                     BindingColPol, 0, -1, "EditValueObject")

            SpolFun.BindXpoTextEdit(pBCalcEditPrijemZaklad, NameOf(tPokladnicnyDokladPol.PrijemZaklad), BindingColPol, EditObjectPol, False)
            ' Each amount editor is set to round to cents right after it is bound.
            pBCalcEditPrijemZaklad.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditPrijemDPH, NameOf(tPokladnicnyDokladPol.PrijemDPH), BindingColPol, EditObjectPol, False)
            pBCalcEditPrijemDPH.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditVydajZaklad, NameOf(tPokladnicnyDokladPol.VydajZaklad), BindingColPol, EditObjectPol, False)
            pBCalcEditVydajZaklad.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditVydajDPH, NameOf(tPokladnicnyDokladPol.VydajDPH), BindingColPol, EditObjectPol, False)
            pBCalcEditVydajDPH.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditPrijemDoklad, NameOf(tPokladnicnyDoklad.Prijem), BindingColDoklad, EditObjectDoklad, False)
            pBCalcEditPrijemDoklad.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditVydajDoklad, NameOf(tPokladnicnyDoklad.Vydaj), BindingColDoklad, EditObjectDoklad, False)
            pBCalcEditVydajDoklad.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")
        Else 'CM
            ' Mena is a header field, so it binds through BindingColDoklad, not through the item
            ' collection.
            SpolFun.BindXpoLookupView(pBLookUpEditMena, "KodMeny", GetView(Of tMena)(Nothing, Nothing), "Mena!", {"KodMeny", "Nazov"}, BindingColDoklad, 0, -1, "EditValueObject")

            SpolFun.BindXpoTextEdit(pButtonEditKurz, NameOf(tPokladnicnyDoklad.Kurz), BindingColDoklad, EditObjectDoklad, False)

            'FuncNastavPrvky slui na to aby sa zavolal po zmene kruzu, nema tam ziadny vplyv, iba je tam povinny
            pButtonEditKurz.Init(pBLookUpEditMena, Nothing, Nothing, pBDateEditDatum, AddressOf NastavPrvky, Nothing, Nothing)

            SpolFun.BindXpoTextEdit(pBCalcEditPrijemCM, NameOf(tPokladnicnyDokladPol.PrijemCM), BindingColPol, EditObjectPol, False)
            pBCalcEditPrijemCM.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditVydajCM, NameOf(tPokladnicnyDokladPol.VydajCM), BindingColPol, EditObjectPol, False)
            pBCalcEditVydajCM.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditPrijemDokladCM, NameOf(tPokladnicnyDoklad.PrijemCM), BindingColDoklad, EditObjectDoklad, False)
            pBCalcEditPrijemDokladCM.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            SpolFun.BindXpoTextEdit(pBCalcEditVydajDokladCM, NameOf(tPokladnicnyDoklad.VydajCM), BindingColDoklad, EditObjectDoklad, False)
            pBCalcEditVydajDokladCM.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

            ' In the CM layout, the base Prijem and Vydaj editors are still bound further down but
            ' cannot be typed into. The user enters only the CM amounts.
            pBCalcEditPrijem.SetReadOnly()
            pBCalcEditVydaj.SetReadOnly()
        End If

        SpolFun.BindXpoLookupView(pBLookUpEditXpcDruh, tDruhUctDokladu.Fields.Druh.PropertyName, GetView(Of tDruhUctDokladu)(Nothing, Nothing), BindProperty(NameOf(tPokladnicnyDoklad.DruhDokladu)),
             {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, BindingColDoklad, 0, -1, "EditValueObject")

        SpolFun.BindXpoTextEdit(pBCalcEditCislo, NameOf(tPokladnicnyDoklad.CisloDokladu), BindingColDoklad, EditObjectDoklad, False)
        ' The document number is shown without decimals.
        pBCalcEditCislo.SetFormatInteger()

        'polozky
        SpolFun.BindXpoTextEdit(pBCalcEditPrijem, NameOf(tPokladnicnyDokladPol.Prijem), BindingColPol, EditObjectPol, False)
        pBCalcEditPrijem.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

        SpolFun.BindXpoTextEdit(pBCalcEditVydaj, NameOf(tPokladnicnyDokladPol.Vydaj), BindingColPol, EditObjectPol, False)
        pBCalcEditVydaj.NastavZaokruhlenie(eZaokruhlenie.NaCenty, "")

        ' The organization lookup queries tOrganizacia through LINQ with a popup width of 750. Its
        ' changes drive the Komu editor in pBSearchLookUpOrg_EditValueChanged.
        SpolFun.BindSearchLookUpEditLinq(pBSearchLookUpOrg, tOrganizacia.Fields.Nazov.PropertyName, GetQuery(Of tOrganizacia)(), BindProperty(NameOf(tPokladnicnyDokladPol.Organizacia)), SpolFunES.GetStlpceOrganizacia(AplikaciaData), BindingColPol, 0, 750)

        SpolFun.BindXpoTextEdit(pBcalcEditPolozka, NameOf(tPokladnicnyDokladPol.Polozka), BindingColPol, EditObjectPol, False)
        pBcalcEditPolozka.SetFormatInteger()


        ' Offers only templates whose Modul is Prijemka or Vydajka. The third column follows the
        ' path Ucet.Ucet to show the template's account number.
        SpolFun.BindXpoLookupView(pBLookUpEditPredkont, NameOf(tPredkontaciaPU.Kod), GetView(Of tPredkontaciaPU)(
                                  CriteriaOperator.Parse($"{NameOf(tPredkontaciaPU.Modul)}=? or {NameOf(tPredkontaciaPU.Modul)}=?", eModulPredkontPu.Prijemka, eModulPredkontPu.Vydajka), Nothing), BindProperty(NameOf(tPokladnicnyDokladPol.PredkontaciaPU)),
                                  {NameOf(tPredkontaciaPU.Kod), NameOf(tPredkontaciaPU.Nazov), NameOf(tPredkontaciaPU.Ucet) & "." & NameOf(tUcetAnalytika.Ucet)},
                                  BindingColPol, 0, -1, "EditValueObject")


        SpolFun.BindXpoLookupView(pBLookUpEditXpcProtiUcet, NameOf(tUcetAnalytika.Ucet), GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet, Nothing), BindProperty(NameOf(tPokladnicnyDokladPol.Ucet)),
                                  {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)},
                                  BindingColPol, 0, -1, "EditValueObject")


        SpolFun.BindXpoLookupView(pBLookUpEditXpcHS, tHS.Fields.Cislo.PropertyName, GetView(Of tHS)(Nothing, Nothing), BindProperty(NameOf(tPokladnicnyDokladPol.HS)),
                                  {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName},
                                  BindingColPol, 0, -1, "EditValueObject")

        Dim zakazkyXpo = DataSpolfunSelneRix.GetZakazkyWhere(GetQuery(Of tPripad)())

        SpolFun.BindSearchLookUpEditLinq(pBLookUpEditXpcZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), zakazkyXpo, BindProperty(NameOf(tPokladnicnyDokladPol.Zakazka)), SpolFunES.GetStlpcePripad(AplikaciaData), BindingColPol, 0, 750)
        ' Turns off the editing buttons of the job lookup.
        pBLookUpEditXpcZakazka.VypniEditTlacitka = True

        SpolFun.BindXpoTextEdit(pBTextEditPoznamka, NameOf(tPokladnicnyDokladPol.Poznamka), BindingColPol, EditObjectPol, False)
        ' Sets the Poznamka picker to list tKartaNeskladova rows by catalogue name. The chosen
        ' card is read back through Vyber in pBTextEditPoznamka_ButtonClick.
        pBTextEditPoznamka.SetParams(GetType(tKartaNeskladova), NameOf(tKartaNeskladova.Katalog) & "." & NameOf(tKatalog.Nazov), Nothing)

        SpolFun.BindXpoTextEdit(pBTextEditKomu, NameOf(tPokladnicnyDokladPol.Komu), BindingColPol, EditObjectPol, False)
        ' The visibility of this person-picker button is switched on and off by the organization
        ' and Komu handlers.
        pBTextEditKomu.Properties.Buttons(0).ToolTip = "Výber z osôb vybranej organizácie"

        SpolFun.BindXpoTextEdit(pBTextEditVS, NameOf(tPokladnicnyDokladPol.VS), BindingColPol, EditObjectPol, False)

        ' After a new item is added through these buttons, InicializujPrvky runs to refresh the
        ' fields and move focus.
        pUcPolozkyTlacitka1.Init(Me, EditObjectDoklad.Polozky, EditObjectPol, Nothing, True)
        pUcPolozkyTlacitka1.FuncNastavPrvkyPoNovom = AddressOf InicializujPrvky

        InitPanels()

    End Sub


#End Region

#Region "Properties - pomocne"


    ''' <summary>
    ''' With items present, all of them are checked, not only the current one. For example, if one
    ''' item has Prijem 10 and another has Vydaj 5, both JePrijem and JeVydaj are True, and
    ''' NastavPrvky disables both amount editors.
    ''' </summary>
    Private ReadOnly Property JePrijem As Boolean
        Get
            If EditObjectDoklad?.Polozky?.Count > 0 Then
                ' => edit viacerych poloziek, cize zobrazujem prijem, ak prave jedna z poloziek je prijem
                Return EditObjectDoklad.Polozky.Cast(Of tPokladnicnyDokladPol)().Any(Function(x) x.Prijem <> 0 OrElse x.PrijemDPH <> 0 OrElse x.PrijemZaklad <> 0 OrElse x.PrijemCM <> 0)
            End If

            ' Used only when the header has no items. It checks the current item's four receipt
            ' fields.
            Return EditObjectPol.Prijem <> 0 Or EditObjectPol.PrijemDPH <> 0 Or EditObjectPol.PrijemZaklad <> 0 Or EditObjectPol.PrijemCM <> 0
        End Get
    End Property


    ''' <summary>
    ''' The mirror of JePrijem for the expense fields. If every item is all zeros, both properties
    ''' are False and both sides stay enabled.
    ''' </summary>
    Private ReadOnly Property JeVydaj As Boolean
        Get
            If EditObjectDoklad?.Polozky?.Count > 0 Then
                ' => edit viacerych poloziek, cize zobrazujem vydaj, ak prave jedna z poloziek je vydaj
                Return EditObjectDoklad.Polozky.Cast(Of tPokladnicnyDokladPol)().Any(Function(x) x.Vydaj <> 0 OrElse x.VydajDPH <> 0 OrElse x.VydajZaklad <> 0 OrElse x.VydajCM <> 0)
            End If

            Return EditObjectPol.Vydaj <> 0 OrElse EditObjectPol.VydajDPH <> 0 OrElse EditObjectPol.VydajZaklad <> 0 OrElse EditObjectPol.VydajCM <> 0
        End Get
    End Property

#End Region

#Region "Procedury"


    ''' <summary>
    ''' Acts as the central refresh, registered as the header's FuncAktualizujUI and as the Kurz
    ''' callback. It returns False only when there is no current item, and True after the whole
    ''' chain has run.
    ''' </summary>
    Private Function NastavPrvky() As Boolean
        ' Pending editor values are pushed into the objects first, so JePrijem, JeVydaj and the
        ' captions read the values just typed.
        BindingContext(BindingColDoklad).EndCurrentEdit()
        BindingContext(BindingColPol).EndCurrentEdit()

        If EditObjectPol Is Nothing Then Return False

        ' A side is disabled as soon as any item uses the opposite side. For example, an item with
        ' Prijem 100 leaves Prijem enabled and disables Vydaj.
        pBCalcEditPrijem.Enabled = Not JeVydaj
        pBCalcEditVydaj.Enabled = Not JePrijem

        NastavZjednodusenyERP()

        If Not CM Then
            pBCalcEditPrijemDPH.Enabled = Not JeVydaj
            pBCalcEditPrijemZaklad.Enabled = Not JeVydaj
            pBCalcEditVydajDPH.Enabled = Not JePrijem
            pBCalcEditVydajZaklad.Enabled = Not JePrijem

        Else
            pBCalcEditPrijemCM.Enabled = Not JeVydaj
            pBCalcEditVydajCM.Enabled = Not JePrijem


        End If

        ' Builds the position suffix from the sorted index. For example, the second of three items
        ' gives "(2/3)", followed by the cash desk's CisloNazov.
        Dim jePolozka = $"({EditObjectDoklad.Polozky.IndexOf(EditObjectPol) + 1}/{EditObjectDoklad.Polozky.Count})   Pokladňa: {EditObjectDoklad.Pokladna.CisloNazov}"

        If pgrpDoklad IsNot Nothing Then
            If EditObjectDoklad.PV = ePoklPohyb.Príjem Then
                pgrpDoklad.Text = $"Príjmový pokladničný doklad {jePolozka}"
            ElseIf EditObjectDoklad.PV = ePoklPohyb.Výdaj Then
                pgrpDoklad.Text = $"Výdavkový pokladničný doklad {jePolozka}"
            Else
                pgrpDoklad.Text = $"Pokladničný doklad {jePolozka}"
            End If

            ' The bar caption is copied before the user setting below may replace the group title.
            ' The bar therefore always keeps the full document title.
            BarStaticItemNadpis.Caption = pgrpDoklad.Text

            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis Then
                pgrpDoklad.Text = "Základné údaje"
            End If
        End If

        ' Only disables adding and deleting items. Nothing here re-enables them when DokladFS is
        ' Nothing.
        If EditObjectDoklad.DokladFS IsNot Nothing Then
            pUcPolozkyTlacitka1.btnNovy.Enabled = False
            pUcPolozkyTlacitka1.btnVymaz.Enabled = False
        End If

        NastavSaldo()
        NastavDphPlnenie()

        Return True

    End Function

    ''' <summary>
    ''' Both panels are hidden without a VAT rate or for a non-payer. Otherwise, a rate above 0
    ''' shows playZjednoduseny, and playERP also needs a receipt. For example, a 20 rate on an
    ''' expense shows only playZjednoduseny.
    ''' </summary>
    Private Sub NastavZjednodusenyERP()

        If playZjednoduseny IsNot Nothing Then

            If EditObjectPol.DphSadzba Is Nothing OrElse
                           Not AplikaciaData.PlatcaDPH Then

                playZjednoduseny.ContentVisible = False
                playERP.ContentVisible = False

            Else
                playZjednoduseny.ContentVisible = True And EditObjectPol.DphSadzba.Percento > 0
                playERP.ContentVisible = JePrijem And EditObjectPol.DphSadzba.Percento > 0

            End If

        End If

    End Sub


    ''' <summary>
    ''' Later assignments override earlier ones: settlement locks the fields, ZapisZoNorritec unlocks
    ''' amount, number and date, Efn unlocks the number, and view mode disables the buttons last.
    ''' </summary>
    Private Function NastavPodlaUhrady() As Boolean

        ' The current item's pending edits are flushed so that Saldo and the amounts are current
        ' before the locks are computed.
        BindingContext(BindingColPol).EndCurrentEdit()

        Dim jeUhradeneFaktury As Boolean = (EditObjectPol.Saldo IsNot Nothing)

        ' The helper sets the write button first. The ZapisZoNorritec and view-mode checks below
        ' may still disable it.
        SaldoHelper.NastavBtnZapisDoNorritec()

        pBCalcEditPrijem.Properties.ReadOnly = jeUhradeneFaktury
        pBCalcEditVydaj.Properties.ReadOnly = jeUhradeneFaktury

        ' The VAT editors are locked only when the rate lookup exists.
        If pBLookUpEditDphSadzba IsNot Nothing Then
            pBCalcEditPrijemDPH.Properties.ReadOnly = jeUhradeneFaktury
            pBCalcEditPrijemZaklad.Properties.ReadOnly = jeUhradeneFaktury
            pBCalcEditVydajDPH.Properties.ReadOnly = jeUhradeneFaktury
            pBCalcEditVydajZaklad.Properties.ReadOnly = jeUhradeneFaktury
            pBLookUpEditDphSadzba.Properties.ReadOnly = jeUhradeneFaktury
        End If

        pBSearchLookUpOrg.Properties.ReadOnly = jeUhradeneFaktury
        pBLookUpEditPredkont.Properties.ReadOnly = jeUhradeneFaktury
        pBLookUpEditXpcHS.Properties.ReadOnly = jeUhradeneFaktury
        pBLookUpEditXpcProtiUcet.Properties.ReadOnly = jeUhradeneFaktury
        pBLookUpEditXpcZakazka.Properties.ReadOnly = jeUhradeneFaktury

        pBDateEditDatum.Properties.ReadOnly = jeUhradeneFaktury

        ' Cancelling a settlement needs an existing settlement and no DokladFS. The next check
        ' then vetoes it when the header is UctovaneInde or missing, regardless of this value.
        pbtnZrusitUhradu.Enabled = jeUhradeneFaktury And EditObjectDoklad.DokladFS Is Nothing

        If EditObjectPol.PokladnaDoklad IsNot Nothing AndAlso EditObjectPol.PokladnaDoklad.UctovaneInde Then
            pbtnZrusitUhradu.Enabled = False
        ElseIf EditObjectPol.PokladnaDoklad Is Nothing Then
            pbtnZrusitUhradu.Enabled = False
        End If

        If ZapisZoNorritec Then
            pbtnZapisatDoNorritec.Enabled = False
            pBCalcEditPrijem.Properties.ReadOnly = False
            pBCalcEditVydaj.Properties.ReadOnly = False
            pBCalcEditCislo.Properties.ReadOnly = False
            pBDateEditDatum.Properties.ReadOnly = False

        End If

        If AplikaciaData.SpolocneAppData.Efn Then
            pBCalcEditCislo.Properties.ReadOnly = False
        End If

        ' View mode is applied last, so it wins over every earlier enable.
        If EditMod = EditMod.Prezeranie Then
            pbtnZapisatDoNorritec.Enabled = False
            pUcPolozkyTlacitka1.Enabled = False
        End If

        Return True

    End Function

#End Region

#Region "Udalosti prvkov formulara"

    ''' <summary>
    ''' The tooltip is assigned only at run time, when button 1 of the Poznamka editor exists. The
    ''' initial refresh and focus follow.
    ''' </summary>
    Private Sub EditPokladnicnyDoklad_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Not Systemove.IsDesignMode Then
            pBTextEditPoznamka.Properties.Buttons(1).ToolTip = $"Výber položky z neskladových kariet (prepíše analytický účet) <F3>"
        End If

        InicializujPrvky()

    End Sub


    ''' <summary>
    ''' Returns True to fit the delegate signature of FuncNastavPrvkyPoNovom. In the CM layout,
    ''' focus goes to the CM amount that matches the header's PV.
    ''' </summary>
    Private Function InicializujPrvky() As Boolean

        If Not Systemove.IsDesignMode Then

            NastavPrvky()

            If Not CM Then
                ActiveControl = pBDateEditDatum
            Else
                If EditObjectDoklad.PV = ePoklPohyb.Výdaj Then
                    ActiveControl = pBCalcEditVydajCM
                Else
                    ActiveControl = pBCalcEditPrijemCM
                End If
            End If
        End If

        Return True

    End Function


    ''' <summary>
    ''' The helper is told about the newly current item before anything else reads it.
    ''' </summary>
    Private Sub UcPolozkyTlacitka1_PolozkaChanged(polozka As Fw.Data.XPObjectObneDor, Funkcia As Fw.Win.ucPolozkyTlacitka.eFunkcia) Handles pUcPolozkyTlacitka1.PolozkaChanged

        SaldoHelper.NastavDokladPol(polozka)

        If Funkcia = Fw.Win.ucPolozkyTlacitka.eFunkcia.Nový Then
            ' A new item takes the VAT rate and Komu from the row one position before it in the
            ' sorted list.
            Dim poslednaPol As tPokladnicnyDokladPol = CType(EditObjectDoklad.Polozky(BindingContext(BindingColPol).Position - 1), tPokladnicnyDokladPol)

            EditObjectPol.DphSadzba = poslednaPol.DphSadzba
            EditObjectPol.Komu = poslednaPol.Komu
        End If

        ' The refresh runs only after the copied values are set, so the enabled state and the VAT
        ' settings reflect them.
        NastavPrvky()

    End Sub


    ''' <summary>
    ''' Detaching the callback stops the header from calling NastavPrvky on a form that has already
    ''' closed.
    ''' </summary>
    Private Sub EditPokladnicnyDoklad_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        'Je to dolezite, napriklad pre bLookUpEditDphSadzba, kt. sa vola pri validated z uOrganizacie (vznikne sedite ku kt. sme sa nedostali)

        EditObjectDoklad.FuncAktualizujUI = Nothing

    End Sub


    ''' <summary>
    ''' Both button events hand the lookup the item that is current at that moment, because the item
    ''' captured during InitBaseControls may no longer be the current one.
    ''' </summary>
    Private Sub BLookUpEditDphSadzba_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBLookUpEditDphSadzba.ButtonClick
        pBLookUpEditDphSadzba.EditObject = EditObjectPol
    End Sub


    Private Sub BLookUpEditDphSadzba_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBLookUpEditDphSadzba.ButtonPressed
        pBLookUpEditDphSadzba.EditObject = EditObjectPol
    End Sub


    ''' <summary>
    ''' Used with BeginInvoke to post NastavSaldo to the message queue, so it runs after the current
    ''' event handler has finished.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()


    ''' <summary>
    ''' Deferring the call lets the new template reach the binding before NastavSaldo flushes and
    ''' reads it.
    ''' </summary>
    Private Sub BLookUpEditPredkont_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditPredkont.EditValueChanged
        'Invoke musi byt aj kvoli callbacku z poslednejPol.Komu
        BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))
    End Sub


    Private Sub pBLookUpEditXpcProtiUcet_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcProtiUcet.EditValueChanged
        'Invoke musi byt aj kvoli callbacku z poslednejPol.Komu
        BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))

    End Sub


    ''' <summary>
    ''' Because this can run deferred, it first returns if the form is disposed, being disposed or
    ''' has no edited object.
    ''' </summary>
    Private Sub NastavSaldo()

        If IsDisposed OrElse Disposing OrElse EditObject Is Nothing Then Exit Sub

        BindingContext(BindingColPol).EndCurrentEdit()

        'Nemamtrvat na tom aby existoval account...
        If EditObjectPol Is Nothing Then Exit Sub

        ' For example, with no template and both VAT amounts 0, podlaPU is True. A template whose
        ' ZapisDoNorritec is 0, or any nonzero VAT amount, makes it False.
        Dim podlaPU = (EditObjectPol.PredkontaciaPU Is Nothing OrElse EditObjectPol.PredkontaciaPU.ZapisDoNorritec <> 0) And EditObjectPol.PrijemDPH = 0 And EditObjectPol.VydajDPH = 0

        pbtnZapisatDoNorritec.Enabled = podlaPU Or EditObjectPol.Saldo IsNot Nothing   'ak je, tak uz je niekam naviazana

        'Cast kodu je z EditPokladnicnyDoklad_EditValueChanged.
        'Kvoli zrychleniu hned prepinat EnterMoveNextControl ak je disabled
        If pbtnZapisatDoNorritec.Enabled And EditObjectPol.PredkontaciaPU IsNot Nothing And EditObjectPol.Saldo Is Nothing Then
            ' Enter moves past the button only when the template type is ZapisZoNorritec.
            pbtnZapisatDoNorritec.EnterMoveNextControl = EditObjectPol.PredkontaciaPU.ZapisDoNorritec = eSaldoPolTyp.ZapisZoNorritec
        Else
            ' When the button is disabled, settled or has no template, Enter always moves on to
            ' the next control.
            pbtnZapisatDoNorritec.EnterMoveNextControl = True
        End If

        ' The locks are reapplied last, so ZapisZoNorritec and view mode can still override the
        ' button state set above.
        NastavPodlaUhrady()

    End Sub


    ''' <summary>
    ''' With an organization chosen, the Komu picker is filtered to that organization's persons. The
    ''' Loaded check keeps the initial binding from overwriting Komu when the form opens.
    ''' </summary>
    Private Sub pBSearchLookUpOrg_EditValueChanged(sender As Object, e As EventArgs) Handles pBSearchLookUpOrg.EditValueChanged

        If DataSpolFun.MaHodnotu(pBSearchLookUpOrg.EditValue) Then
            pBTextEditKomu.Properties.Buttons(0).Visible = True

            pBTextEditKomu.SetParams(GetType(tOsoba), tOsoba.Fields.CeleMenoBezFunkcie.PropertyName,
            CriteriaOperator.Parse($"{tOsoba.Fields.Organizacia.PropertyName}=?", pBSearchLookUpOrg.EditValue))

            If Loaded Then
                If Not pBSearchLookUpOrg.EditValue.Equals(pBSearchLookUpOrg.OldEditValue) Then
                    ' The organization name is cut to the maximum size of the Komu property. For
                    ' example, with a limit of 50 a 60-character name keeps its first 50
                    ' characters. The value is then copied to every item.
                    Dim novaKomu As String = Strings.Left(CType(pBSearchLookUpOrg.EditValueObject, tOrganizacia).Nazov, EditObjectPol.AplikaciaDataSelneRix.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), "Komu", False))
                    pBTextEditKomu.EditValue = novaKomu
                    NastavKomuNaVsetkychPolozkach(novaKomu)
                End If
            End If
        Else
            ' Clearing the organization hides the picker button and, once the form is loaded,
            ' clears Komu on all items.
            pBTextEditKomu.Properties.Buttons(0).Visible = False
            If Loaded Then
                pBTextEditKomu.EditValue = Nothing
                NastavKomuNaVsetkychPolozkach(Nothing)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Repeats the picker setup from the organization handler. When the organization's value
    ''' differs from its old value, it writes the organization's Oid back into that editor.
    ''' </summary>
    Private Sub pBTextEditKomu_EditValueChanged(sender As Object, e As EventArgs) Handles pBTextEditKomu.EditValueChanged

        If DataSpolFun.MaHodnotu(pBSearchLookUpOrg.EditValue) Then
            pBTextEditKomu.Properties.Buttons(0).Visible = True

            pBTextEditKomu.SetParams(GetType(tOsoba), tOsoba.Fields.CeleMenoBezFunkcie.PropertyName,
            CriteriaOperator.Parse($"{tOsoba.Fields.Organizacia.PropertyName}=?", pBSearchLookUpOrg.EditValue))

            If Loaded Then
                If Not pBSearchLookUpOrg.EditValue.Equals(pBSearchLookUpOrg.OldEditValue) Then
                    pBSearchLookUpOrg.EditValue = CType(pBSearchLookUpOrg.EditValueObject, tOrganizacia).Oid
                End If
            End If
        Else
            pBTextEditKomu.Properties.Buttons(0).Visible = False

        End If

    End Sub


    Private Sub pBTextEditPoznamka_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBTextEditPoznamka.ButtonClick

        ' Vyber is set only after a card has been picked, so a button press that picks nothing
        ' leaves the account alone.
        If pBTextEditPoznamka.Vyber IsNot Nothing Then

            BindingContext(BindingColPol).EndCurrentEdit()

            Dim ucet As tUcetAnalytika

            ' An expense takes the card's UcetNeskladovy. Every other PV, including Neurcene,
            ' takes UcetVynosovy. A card without that account leaves Ucet unchanged.
            If EditObjectDoklad.PV = ePoklPohyb.Výdaj Then
                ucet = EditUnitOfWork.GetObjectByOid(Of tKartaNeskladova)(pBTextEditPoznamka.Vyber).UcetNeskladovy
            Else
                ucet = EditUnitOfWork.GetObjectByOid(Of tKartaNeskladova)(pBTextEditPoznamka.Vyber).UcetVynosovy
            End If

            If ucet IsNot Nothing Then EditObjectPol.Ucet = ucet

        End If

    End Sub


    Private Sub pBLookUpEditDphSadzba_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles pBLookUpEditDphSadzba.EditValueChanged
        'Invoke musi byt kvoli callbacku z poslednejPol.Komu

        Dim jeNacitany As Boolean = Loaded

        BeginInvoke(New InvokeDelegate(Sub()

                                           NastavDphPlnenie()

                                           Dim dphSaz = EditObjectPol?.DphSadzba

                                           ' Only sets ZjednodusenyDoklad to True, for an expense
                                           ' with a nonzero rate. Nothing here resets it to False.
                                           If jeNacitany AndAlso JeVydaj AndAlso dphSaz IsNot Nothing AndAlso dphSaz.Percento <> 0 Then
                                               EditObjectDoklad.ZjednodusenyDoklad = True
                                           End If
                                       End Sub))

    End Sub


    ''' <summary>
    ''' Chooses the VAT rate and performance code for the current item. Documents where
    ''' JeZavierkovyKR is True get only their VAT editors disabled, and their rate is left alone.
    ''' </summary>
    Private Sub NastavDphPlnenie()

        BindingContext(BindingColPol).EndCurrentEdit()

        Dim pv As eDphPV

        If JeZavierkovyKR() Then
            If pBLookUpEditDphSadzba IsNot Nothing Then
                pBLookUpEditDphSadzba.Enabled = False
                pBCalcEditPrijemDPH.Enabled = False
                pBCalcEditVydajDPH.Enabled = False
            End If
        Else
            Select Case EditObjectPol.PokladnaDoklad.PV
                Case ePoklPohyb.Príjem
                    pv = eDphPV.Prijem
                Case ePoklPohyb.Výdaj
                    pv = eDphPV.Vydaj
                Case ePoklPohyb.Neurcene
                    pv = eDphPV.Neurcene
            End Select

            If AplikaciaData.PlatcaDPH Then
                If EditObjectPol.DphSadzba Is Nothing Then
                    ' A VAT payer's item without a rate gets the MaloobchodPF rate whose validity
                    ' period contains the current moment. FindObject yields Nothing when no rate
                    ' matches.
                    EditObjectPol.DphSadzba = EditObject.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"({tDphSadzba.Fields.TypDph.PropertyName} = ?) And ({NameOf(tDphSadzba.PlatnostOd)} <= ?) And ({NameOf(tDphSadzba.PlatnostDo)} >= ?)", eDphTyp.MaloobchodPF, Now, Now))
                End If

                If pBLookUpEditDphPlnenie IsNot Nothing Then
                    ' Any VAT type other than Zahranicny is filtered as Tuzemsko. For example, a
                    ' domestic reduced rate lists the Tuzemsko codes for the current direction.
                    CType(pBLookUpEditDphPlnenie.Properties.DataSource, XpViewSun).Criteria = CriteriaOperator.Parse("TypDph=? and PV=?", If(CType(EditObjectPol.DphSadzba.TypDph, eDphTyp1) = eDphTyp1.Zahranicny, eDphTyp1.Zahranicny, eDphTyp1.Tuzemsko), pv)
                End If
            Else
                ' Non-payers always get the unit of work's DphSadzbaNeplatca, which replaces any
                ' rate chosen earlier.
                EditObjectPol.DphSadzba = CType(EditObject.Uow, UnitOfWorkSelneRix).DphSadzbaNeplatca
            End If

            ' The performance code is always recomputed from the item after the rate has been
            ' settled.
            EditObjectPol.DphPlnenie = EditObjectPol.DajDphPlnenie()

            If Loaded Then
                NastavZjednodusenyERP()
            End If
        End If

    End Sub


    ''' <summary>
    ''' The conditions check only the header totals; the current item must merely exist.
    ''' </summary>
    Private Function JeZavierkovyKR() As Boolean
        ' Pokladnicny doklad s kurzom je zavierkovy prijem alebo vydaj, ak su splnene podmienky


        If EditObjectDoklad Is Nothing Then Return False
        If EditObjectPol Is Nothing Then Return False

        ' For example, Kurz 2 with Prijem 100 and both CM totals at 0 gives True. Any nonzero CM
        ' total gives False.
        Dim je As Boolean = EditObjectDoklad.Kurz <> 0 And (EditObjectDoklad.Prijem <> 0 Or EditObjectDoklad.Vydaj <> 0) And EditObjectDoklad.PrijemCM = 0 And EditObjectDoklad.VydajCM = 0

        If je Then
            JeZavierkovyKR = True
        Else
            JeZavierkovyKR = False
        End If

    End Function


    ''' <summary>
    ''' After Kurz is validated, the item's CM movement methods are re-run for each side that has a
    ''' nonzero CM amount. Sides with zero are skipped.
    ''' </summary>
    Private Sub pButtonEditKurz_Validated(sender As Object, e As EventArgs) Handles pButtonEditKurz.Validated

        If EditObjectPol Is Nothing Then Exit Sub

        If EditObjectPol.PrijemCM <> 0 Then
            EditObjectPol.NastavPohybyPrijemCM()
        End If

        If EditObjectPol.VydajCM <> 0 Then
            EditObjectPol.NastavPohybyVydajCM()
        End If

    End Sub


    Private Sub pBDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles pBDateEditDatum.EditValueChanged

        ' The date goes straight to the header only when the editor remembers values
        ' automatically, and an empty value is ignored.
        If pBDateEditDatum.HodnotaAutomatickyPamatat Then
            If DataSpolFun.MaHodnotu(pBDateEditDatum.EditValue) Then
                EditObjectDoklad.Datum = pBDateEditDatum.EditValue
            End If
        End If

    End Sub


    ''' <summary>
    ''' In new or repeated-search mode, the numeric-keypad plus acts as cmdDalsi; in update mode it
    ''' acts as cmdUlozit. In any other mode nothing happens and the flag stays False.
    ''' </summary>
    Private Sub BoloStlacenePlus(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False

        If EditMod = EditMod.IdemNovy Or EditMod = EditMod.HladamOpakovane Then
            VyprazdnitBuffer = True
            UcStyriEditTlacitka1.cmdDalsi.PerformClick()
        ElseIf EditMod = EditMod.Aktualizacia Then
            VyprazdnitBuffer = True
            UcStyriEditTlacitka1.cmdUlozit.PerformClick()
        End If
    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case System.Windows.Forms.Keys.Add
                BoloStlacenePlus(VyprazdnitBuffer)
        End Select

        ' After a button was clicked, the base handler receives an empty Message in place of the
        ' original key message.
        If VyprazdnitBuffer Then msg = New System.Windows.Forms.Message

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function


    ''' <summary>
    ''' Runs after the template is validated and reads any notice the item holds in oznam.
    ''' </summary>
    Private Sub pBLookUpEditPredkont_Validated(sender As System.Object, e As System.EventArgs) Handles pBLookUpEditPredkont.Validated

        Dim textOznamu As String = String.Empty
        textOznamu = EditObjectPol.oznam

        ' The notice is shown once and then cleared; with WelvaTor it is neither shown nor cleared.
        If textOznamu.IsNotEmpty AndAlso Not AplikaciaData.SpolocneAppData.WelvaTor Then
            Oznam(textOznamu)
            EditObjectPol.oznam = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Flushes the typed value first, so the current item's Komu is the one copied to all items.
    ''' </summary>
    Private Sub pBTextEditKomu_Validated(sender As System.Object, e As System.EventArgs) Handles pBTextEditKomu.Validated

        BindingContext(BindingColPol).EndCurrentEdit()
        NastavKomuNaVsetkychPolozkach(EditObjectPol.Komu)

    End Sub


    Private Sub NastavKomuNaVsetkychPolozkach(komuOd As String)

        For Each pol As tPokladnicnyDokladPol In EditObjectDoklad.Polozky
            ' Only items that differ are assigned. Because of Option Compare Text, the check
            ' ignores case: with komuOd "A", an item holding "a" is left unchanged.
            If pol.Komu <> komuOd Then pol.Komu = komuOd
        Next

    End Sub

#End Region

End Class

End Namespace
