' Provides the shared edit form for a journal document and its items, and it can be opened on
' either the document or one item. EditObjectDoklad, EditObjectPol and the two Binding properties
' turn both cases into one document plus the item at the current binding position of its Polozky
' list. InitBaseControls does the setup: it binds each editor either to the item list or to the
' document, creates SaldoHelper, and registers NastavPrvky as the document's UI refresh callback.
' After Shown, InicializujPrvky runs NastavPrvky, which chains NastavSaldo, NastavPodlaUhrady and
' NastavDphPlnenie to recompute editor states. Several editor handlers defer these through
' BeginInvoke. Before save, cash-desk documents may receive an extra rounding item.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' EditObject is either a tPenaznyDennikDoklad or a tPenaznyDennik. In the second case ParentObject
''' supplies the document when the item has none attached yet.
''' </summary>
Public Class EditPenaznyDennikBase
    Inherits Fw.Win._frmEditDetail

    Public EditCollectionDoklad As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' Created in InitBaseControls. UcPolozkyTlacitka1_PolozkaChanged uses it without a null check,
    ''' while NastavPodlaUhrady checks for Nothing first, so item navigation must not happen before
    ''' InitBaseControls has run.
    ''' </summary>
    Private SaldoHelper As ZapisSaldoHelper
    ''' <summary>
    ''' Not assigned in this class. CudziaMena treats Nothing as a domestic-currency journal, but
    ''' InitBaseControls dereferences it through GetObjectByOid for new documents.
    ''' </summary>
    Protected Agenda As tAgendaPenaznyDennik

    ''' <summary>
    ''' When True, NastavPodlaUhrady unlocks the amount, rate, number and date editors that a saldo
    ''' would otherwise lock. BeforeEditObjectSave then also leaves ValidujSaldo untouched on the
    ''' items.
    ''' </summary>
    Public ZapisZoNorritec As Boolean = False
    Protected VolanieZoNorritec As Boolean = False
    ''' <summary>
    ''' Stays False until the Shown handler has finished its first InicializujPrvky pass.
    ''' NastavSaldo checks it so that switching to the allocation tab happens only on later user
    ''' changes, not during initial setup.
    ''' </summary>
    Private AfterShown As Boolean = False
    ''' <summary>
    ''' One-shot flag set when the item navigator adds, copies or switches an item.
    ''' NastavPredkontaciuJU reads it to skip applying a template on the lookup change caused by the
    ''' switch itself, then always clears it.
    ''' </summary>
    Private _zmenenaPolozka As Boolean = False

    Public ReadOnly Property CudziaMena As Boolean
        Get
            Return Agenda IsNot Nothing AndAlso Agenda.Devizova
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Overrides ReadOnly Property EditObjectMaZmenyPoShown As Boolean
        Get
            ' Uses the non-short-circuit Or, so both sides are evaluated. A missing document or
            ' item counts as having no changes.
            Return If(EditObjectDoklad?.MaZmenyPoShown, False) Or If(EditObjectPol?.MaZmenyPoShown, False)
        End Get
    End Property

    Public ReadOnly Property EditObjectDoklad As tPenaznyDennikDoklad
        Get
            ' In document mode EditObject is returned as is. In item mode the item's DennikDoklad
            ' is returned, and this getter has the side effect of attaching ParentObject to it
            ' when it is still empty.
            If TypeOf EditObject Is tPenaznyDennikDoklad Then
                Return CType(EditObject, tPenaznyDennikDoklad)
            Else
                If CType(EditObject, tPenaznyDennik).DennikDoklad Is Nothing Then CType(EditObject, tPenaznyDennik).DennikDoklad = CType(ParentObject, tPenaznyDennikDoklad)
                Return CType(EditObject, tPenaznyDennik).DennikDoklad
            End If
        End Get
    End Property

    Public ReadOnly Property EditObjectPol As tPenaznyDennik
        Get
            If TypeOf EditObject Is tPenaznyDennikDoklad Then
                ' Nothing is returned only for a document-mode form whose document has no items
                ' yet. InitBaseControls adds an empty item, so after it runs this does not happen.
                If CType(EditObject, tPenaznyDennikDoklad).Polozky.Count = 0 Then Return Nothing
            End If
            ' The current item is taken from the BindingContext position over the document's
            ' Polozky. Moving that position (the navigator, or the constructor in item mode)
            ' changes which item every item-bound editor shows.
            Return CType(Me.BindingContext(BindingColPol).Current, tPenaznyDennik)
        End Get
    End Property

    Public ReadOnly Property BindingColDoklad As Object
        Get
            ' Document-level editors bind to the form's EditCollection in document mode, but
            ' directly to the document object in item mode, so the same binding calls work for
            ' both entry points.
            If TypeOf EditObject Is tPenaznyDennikDoklad Then
                Return EditCollection
            Else
                Return CType(EditObject, tPenaznyDennik).DennikDoklad
            End If
        End Get
    End Property

    Public ReadOnly Property BindingColPol As Object
        Get
            ' All item-level bindings share this one collection. InitBaseControls casts it to
            ' XPCollectionSun when passing it to the rate lookups.
            Return EditObjectDoklad.Polozky
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Item-mode constructor. It ensures the item has a document, then points the item binding
    ''' position at the edited item so that EditObjectPol returns it.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre, ByVal pVolanieZoNorritec As Boolean)
        ' Call the form designer's routine to construct controls added to the form surface
        MyBase.New(EDP)
        InitializeComponent()
        VolanieZoNorritec = pVolanieZoNorritec
        If TypeOf EditObject Is tPenaznyDennik Then
            ' A brand new item that is not a copy gets a fresh document in the same unit of work.
            ' Copied or existing items keep the document they already reference.
            If EditMod = Fw.Win.EditMod.eNovy AndAlso Not NovyCopy Then
                Dim dok As New tPenaznyDennikDoklad(EditUnitOfWork)
                CType(EditObject, tPenaznyDennik).DennikDoklad = dok
            End If
            ' The list is sorted by Polozka before IndexOf, so the binding position matches the
            ' displayed order. For example, the item with Polozka 3 of five sits at index 2.
            EditObjectDoklad.Polozky.Sorting = New DevExpress.Xpo.SortingCollection(New SortProperty("Polozka", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Me.BindingContext(Me.BindingColPol).Position = EditObjectDoklad.Polozky.IndexOf(EditObject)
        End If
    End Sub

    ''' <summary>
    ''' Performs the full binding setup and must run before the form is shown, because later
    ''' handlers use SaldoHelper and the bindings made here. Order matters: the agenda and at least
    ''' one item are set up before anything reads EditObjectPol.
    ''' </summary>
    Protected Overridable Sub InitBaseControls()
        pBLookUpEditPredkont.EnterMoveNextControl = True
        playPovolitUpravuDPH.ContentVisible = False
        ' A new document is attached to the agenda reloaded by Oid into EditUnitOfWork, so the
        ' document and its agenda share one unit of work.
        If EditMod = Fw.Win.EditMod.eNovy Then EditObjectDoklad.AgendaDennik = EditUnitOfWork.GetObjectByOid(Of tAgendaPenaznyDennik)(CType(Agenda, XPObjectObneDor))
        ' Guarantees at least one item, so EditObjectPol is not Nothing for the remaining
        ' bindings.
        If EditObjectDoklad.Polozky.Count = 0 Then
            Dim pp As New tPenaznyDennik(EditUnitOfWork)
            EditObjectDoklad.Polozky.Add(pp)
        End If

        ' The date is remembered per user. A copy gets a new type and number and stores its date.
        ' A new item takes the stored date, or Now if none was stored (Date.MinValue). An edited
        ' item stores its own date. For example, after editing an item dated 15 March, the next
        ' new item starts at 15 March.
        If EditMod = Fw.Win.EditMod.eNovy Then
            If NovyCopy Then
                EditObjectDoklad.NastavDruhCislo()
                ADE.Nastavenia.Uzivatel.JuPenaznyDennikDatum = EditObjectPol.Datum
            Else
                EditObjectPol.Datum = If(ADE.Nastavenia.Uzivatel.JuPenaznyDennikDatum = Date.MinValue, Now, ADE.Nastavenia.Uzivatel.JuPenaznyDennikDatum)
            End If
        Else
            ADE.Nastavenia.Uzivatel.JuPenaznyDennikDatum = EditObjectPol.Datum
        End If

        ' The helper receives the current item, the write and cancel-payment buttons, and
        ' NastavPodlaUhrady as its callback. PolozkaChanged later repoints it to whichever item
        ' becomes current.
        SaldoHelper = New ZapisSaldoHelper(CType(EditObjectPol, iPolSaldo),
                                           CType(AplikaciaWin, AplikaciaWinEcoSun),
                                           pbtnZapisatDoNorritec,
                                           pbtnZrusitUhradu, AddressOf NastavPodlaUhrady)

        pbtnZapisatDoNorritec.EnterMoveNextControl = True
        pbtnZrusitUhradu.EnterMoveNextControl = True
        pBDateEditDatum.EnterMoveNextControl = True
        pBLookUpEditPredkont.EnterMoveNextControl = True

        ' Lets the document ask this form to refresh its editor states. The Closed handler clears
        ' it again so that the document does not call into a closed form.
        EditObjectDoklad.FuncAktualizujUI = AddressOf NastavPrvky
        ' The sort is repeated here because the constructor sorts only in item mode, and
        ' document-mode forms need the same Polozky order for positions to match.
        Dim s As New SortingCollection
        s.Add(New SortProperty("Polozka", DevExpress.Xpo.DB.SortingDirection.Ascending))
        EditObjectDoklad.Polozky.Sorting = s

        ' The date editor is bound first because each rate lookup's init below receives
        ' pBDateEditDatum. Pending edits on EditCollection are then committed before the lookups
        ' are bound.
        SpolFun.BindXpoTextEdit(pBDateEditDatum, "Datum", BindingColPol, EditObjectPol)
        Me.BindingContext(EditCollection).EndCurrentEdit()
        ' Each rate lookup lists only tDphSadzba rows of one TypDph. Its init receives the item
        ' list, the current item and the names of the item's matching plnenie, coefficient,
        ' proportional-deduction and no-reduction properties for that rate group.
        SpolFun.BindXpoLookup(pBLookUpEditDphSadzbaZakladna, "Percento",
                             New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba),
                                                DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "TypDph"),
                                                                                                eDphTyp.Základná)),
                             "DphSadzbaZakladna!",
                             {"Percento", "TypDph"}, BindingColPol, 0)
        pBLookUpEditDphSadzbaZakladna.init(EditUnitOfWork, Nothing, pBDateEditDatum, CType(BindingColPol, XPCollectionSun), EditObjectPol,
                                           "DphPlnenieZakladna",
                                           "KoeficientZakladna",
                                           "PomernyOdpocetZakladna",
                                           "PomernyOdpocetZakladZakladna", "BezKrateniaZakladuZakladna")

        SpolFun.BindXpoLookup(pBLookUpEditDphSadzbaZnizena, "Percento", _
                             New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba), _
                                                DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "TypDph"), _
                                                                                                eDphTyp.Znížená)), _
                             "DphSadzbaZnizena!", _
                             {"Percento", "TypDph"}, BindingColPol, 0)
        pBLookUpEditDphSadzbaZnizena.init(EditUnitOfWork, Nothing, pBDateEditDatum, CType(BindingColPol, Fw.Data.XPCollectionSun), EditObjectPol, _
                                           "DphPlnenieZnizena", _
                                           "KoeficientZnizena", _
                                           "PomernyOdpocetZnizena", _
                                           "PomernyOdpocetZakladZnizena", "BezKrateniaZakladuZnizena")

        ' The second reduced-rate lookup uses the same Znížená filter as the first.
        ' NastavPredkontaciuJU decides which of the two a template rate fills by its Uroven.
        SpolFun.BindXpoLookup(pBLookUpEditDphSadzbaZnizena2, "Percento", _
                             New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba), _
                                                DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "TypDph"), _
                                                                                                eDphTyp.Znížená)), _
                             "DphSadzbaZnizena2!", _
                             {"Percento", "TypDph"}, BindingColPol, 0)
        pBLookUpEditDphSadzbaZnizena2.init(EditUnitOfWork, Nothing, pBDateEditDatum, CType(BindingColPol, Fw.Data.XPCollectionSun), EditObjectPol, _
                                           "DphPlnenieZnizena2", _
                                           "KoeficientZnizena2", _
                                           "PomernyOdpocetZnizena2", _
                                           "PomernyOdpocetZakladZnizena2", "BezKrateniaZakladuZnizena2")

        SpolFun.BindXpoLookup(pBLookUpEditDphSadzbaNulova, "Percento", _
                             New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba), _
                                                DevExpress.Data.Filtering.CriteriaOperator.Parse("TypDph=?",
                                                                                                eDphTyp.Nulová)), _
                             "DphSadzbaNulova!", _
                             {"Percento", "TypDph"}, BindingColPol, 0)
        pBLookUpEditDphSadzbaNulova.init(EditUnitOfWork, Nothing, pBDateEditDatum, CType(BindingColPol, Fw.Data.XPCollectionSun), EditObjectPol, _
                                           "DphPlnenieNulova", _
                                           "KoeficientNulova", _
                                           "PomernyOdpocetNulova", _
                                           "PomernyOdpocetNulova", _
                                           "BezKrateniaZakladuNulova")


        ' Every base, VAT and total editor below is bound to the current item and rounded with the
        ' ProCeny setting.
        SpolFun.BindXpoTextEdit(Me.pBCalcEditZakladZakladna, "ZakladZakladna", BindingColPol, EditObjectPol)
        pBCalcEditZakladZakladna.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditZakladZnizena, "ZakladZnizena", BindingColPol, EditObjectPol)
        pBCalcEditZakladZnizena.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditZakladZnizena2, "ZakladZnizena2", BindingColPol, EditObjectPol)
        pBCalcEditZakladZnizena2.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditZakladNulova, "ZakladNulova", BindingColPol, EditObjectPol)
        pBCalcEditZakladNulova.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditDphZakladna, "DphZakladna", BindingColPol, EditObjectPol)
        pBCalcEditDphZakladna.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditDphZnizena, "DphZnizena", BindingColPol, EditObjectPol)
        pBCalcEditDphZnizena.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditDphZnizena2, "DphZnizena2", BindingColPol, EditObjectPol)
        pBCalcEditDphZnizena2.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditSpoluZakladna, "SpoluZakladna", BindingColPol, EditObjectPol)
        pBCalcEditSpoluZakladna.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditSpoluZnizena, "SpoluZnizena", BindingColPol, EditObjectPol)
        pBCalcEditSpoluZnizena.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditSpoluZnizena2, "SpoluZnizena2", BindingColPol, EditObjectPol)
        pBCalcEditSpoluZnizena2.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditSpoluNulova, "ZakladNulova", BindingColPol, EditObjectPol)
        pBCalcEditSpoluNulova.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditCelkomZaklad, "Zaklad", BindingColPol, EditObjectPol)
        pBCalcEditCelkomZaklad.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditCelkomDPH, "Dph", BindingColPol, EditObjectPol)
        pBCalcEditCelkomDPH.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        ' These two editors can be Nothing on a given form, so they are bound only when present.
        ' One shows the current item's PreplatokUhrady and the other shows the document's.
        If pBCalcEditPreplatokUhrady IsNot Nothing Then
            SpolFun.BindXpoTextEdit(Me.pBCalcEditPreplatokUhrady, "PreplatokUhrady", BindingColPol, EditObjectPol)
            pBCalcEditPreplatokUhrady.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        End If
        If pBCalcEditPreplatokDoklad IsNot Nothing Then
            SpolFun.BindXpoTextEdit(Me.pBCalcEditPreplatokDoklad, "PreplatokUhrady", BindingColDoklad, EditObjectDoklad)
            pBCalcEditPreplatokDoklad.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        End If
        SpolFun.BindXpoTextEdit(Me.pBCalcEditCelkom, "CelkomRozpisUhrady", BindingColPol, EditObjectPol)
        pBCalcEditCelkom.NastavZaokruhlenie(eZaokruhlenie.ProCeny)

        ' Rozdiel is shown blank when zero, and NastavPrvky also hides its layout items when it
        ' rounds to zero at two decimals.
        SpolFun.BindXpoTextEdit(Me.pBCalcEditRozdiel, "Rozdiel", BindingColPol, EditObjectPol)
        pBCalcEditRozdiel.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        pBCalcEditRozdiel.NezobrazovatNulu = True

        ' Document totals bind through BindingColDoklad, so they show the sums over all items
        ' rather than the current item.
        SpolFun.BindXpoTextEdit(Me.pBCalcEditDokladZaklad, "Zaklad", BindingColDoklad, EditObjectDoklad)
        pBCalcEditDokladZaklad.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditDokladDPH, "Dph", BindingColDoklad, EditObjectDoklad)
        pBCalcEditDokladDPH.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditDokladCelkom, "CelkomRozpisUhrady", BindingColDoklad, EditObjectDoklad)
        pBCalcEditDokladCelkom.NastavZaokruhlenie(eZaokruhlenie.ProCeny)

        SpolFun.BindXpoCheckEdit(Me.pBCheckEditERP, "ERP", BindingColPol)
        ' For a foreign-currency journal, the rate is bound on the document and the CM amounts on
        ' the item. The domestic Prijem and Vydaj editors become read-only, and
        ' EnableDisablePrijemVydaj also disables them.
        If CudziaMena Then
            SpolFun.BindXpoTextEdit(pButtonEditKurz, "Kurz", BindingColDoklad, CType(EditObjectDoklad, XPObjectObneDor))
            pButtonEditKurz.MenaKurzu = EditObjectDoklad.AgendaDennik.Mena
            pButtonEditKurz.Init(Me.pBLookUpEditMena, Nothing, Nothing, Me.pBDateEditDatum, AddressOf NastavPrvky, Nothing, Nothing)
            SpolFun.BindXpoTextEdit(Me.pBCalcEditPrijemCM, "PrijemCM", BindingColPol, EditObjectPol)
            pBCalcEditPrijemCM.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
            SpolFun.BindXpoTextEdit(Me.pBCalcEditVydajCM, "VydajCM", BindingColPol, EditObjectPol)
            pBCalcEditVydajCM.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
            Me.pBCalcEditPrijem.SetReadOnly()
            Me.pBCalcEditVydaj.SetReadOnly()
        End If


        ' Document type and number are document-level values, unlike the remaining lookups, which
        ' bind to the item list.
        SpolFun.BindXpoLookupView(pBLookUpEditXpcDruh, "Druh", Me.GetView(Of Data.tDruhUctDokladu),
                                  _frmEditDetail.BindProperty("DruhDokladu"), {Data.tDruhUctDokladu.Fields.Druh.PropertyName, Data.tDruhUctDokladu.Fields.Nazov.PropertyName}, BindingColDoklad)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditCislo, "CisloDokladu", BindingColDoklad, EditObjectDoklad)
        pBCalcEditCislo.SetFormatInteger()
        SpolFun.BindXpoTextEdit(Me.pBCalcEditPrijem, "Prijem", BindingColPol, EditObjectPol)
        pBCalcEditPrijem.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditPrijemZaDoklad, "Prijem", BindingColDoklad, EditObjectDoklad)
        pBCalcEditPrijemZaDoklad.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditVydaj, "Vydaj", BindingColPol, EditObjectPol)
        pBCalcEditVydaj.NastavZaokruhlenie(eZaokruhlenie.ProCeny)
        SpolFun.BindXpoTextEdit(Me.pBCalcEditVydajZaDoklad, "Vydaj", BindingColDoklad, EditObjectDoklad)
        pBCalcEditVydajZaDoklad.NastavZaokruhlenie(eZaokruhlenie.ProCeny)

        SpolFun.BindSearchLookUpEditLinq(pBSearchLookUpOrg, "Nazov",
                               GetQuery(Of tOrganizacia),
                               _frmEditDetail.BindProperty("Organizacia"), SpolFunES.GetStlpceOrganizacia(AplikaciaData), BindingColPol)

        SpolFun.BindXpoTextEdit(Me.pBcalcEditPolozka, "Polozka", BindingColPol, EditObjectPol)
        pBcalcEditPolozka.SetFormatInteger()

        ' The template lookup lets the user type freely and filters the popup by substring. Its
        ' value changes go through BLookUpEditPredkont_EditValueChanged to NastavPredkontaciuJU.
        SpolFun.BindXpoLookupView(pBLookUpEditPredkont, "Nazov",
                                   Me.GetView(Of tPredkontaciaJU),
                                   _frmEditDetail.BindProperty("PredkontaciaJU"),
                                   {"Kod", "Nazov"}, BindingColPol)
        Me.pBLookUpEditPredkont.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.pBLookUpEditPredkont.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.Contains
        Me.pBLookUpEditPredkont.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard

        ' The movement lookup's XPView criteria are narrowed later by the Prijem and Vydaj
        ' Validated handlers to rows matching the entered direction or Oboje.
        SpolFun.BindXpoLookupView(pBLookUpEditXpcPohyb, "DruhNazov",
                                   Me.GetView(Of tPohybCleneniePenaznyDennik),
                                   _frmEditDetail.BindProperty("PohybClenenie"), {"DruhNazov"}, BindingColPol)
        Me.pBLookUpEditXpcPohyb.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.pBLookUpEditXpcPohyb.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.Contains
        Me.pBLookUpEditXpcPohyb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard

        SpolFun.BindXpoLookupView(pBLookUpEditXpcHS, "Cislo", Me.GetView(Of tHS),
                                   _frmEditDetail.BindProperty("HS"), {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, BindingColPol)
        ' Only cases passing GetZakazkyWhere are offered in the case lookup.
        Dim pdis As XPQuery(Of tPripad) = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad))

        SpolFun.BindSearchLookUpEditLinq(pBLookUpEditXpcZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), pdis,
                         _frmEditDetail.BindProperty("Zakazka"), SpolFunES.GetStlpcePripad(AplikaciaData), BindingColPol)
        pBLookUpEditXpcZakazka.VypniEditTlacitka = True

        SpolFun.BindXpoTextEdit(Me.pBTextEditPoznamka, "Poznamka", BindingColPol, EditObjectPol)
        ' The Poznamka editor picks from tKartaNeskladova. Its button handler then copies an
        ' account from the chosen card to the item.
        pBTextEditPoznamka.SetParams(GetType(tKartaNeskladova), "Katalog.Nazov", Nothing)

        SpolFun.BindXpoTextEdit(Me.pBTextEditKomu, "Komu", BindingColPol, EditObjectPol)
        ' Button 0 picks a person, and pBTextEditKomu_EditValueChanged shows it only while an
        ' organization is selected.
        CType(pBTextEditKomu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).ToolTip = "Výber z osôb vybranej organizácie"
        SpolFun.BindXpoTextEdit(Me.pBTextEditVS, "VS", BindingColPol, EditObjectPol)
        ' The item navigator works on the document's Polozky. After it creates an item, it calls
        ' InicializujPrvky so that the new item gets the usual date, movement and editor-state
        ' setup.
        pUcPolozkyTlacitka1.Init(Me, EditObjectDoklad.Polozky, EditObjectPol, pUPanelGridPol)
        pUcPolozkyTlacitka1.FuncNastavPrvkyPoNovom = AddressOf InicializujPrvky

        If Not ADE.Nastavenia.GlobalJu.SledovatHS Then playHS.ContentVisible = False
        ' InitPanels runs last, because the child grids take EditObjectDoklad and EditObjectPol as
        ' they stand after the setup above.
        InitPanels()
    End Sub
    ''' <summary>
    ''' The items grid and the VAT grid hang off the document, while the allocation grid hangs off
    ''' the current item. For that reason PolozkaChanged rebinds the allocation grid each time the
    ''' item changes. The items grid is set not to allow editing.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        Me.pUPanelGridPol.InitAsChildEdit(CType(EditObjectDoklad, XPObjectObneDor), "Polozky", Nothing, AplikaciaWin, True)
        Me.pUPanelGridDPH1.InitAsChildEdit(CType(EditObjectDoklad, XPObjectObneDor), "DphPolozky", Nothing, AplikaciaWin, True)
        Me.pUPanelGridRozuctovanie.InitAsChildEdit(EditObjectPol, "Rozuctovanie", GetType(EditPenaznyDennikRozuctovanie), AplikaciaWin, True)
        Fw.Win.bDateEditExtensions.EnableEnterAsTab(Me.pBDateEditDatum)
        Me.pUPanelGridPol.ZakazEdit = True
    End Sub

    Private ReadOnly Property JePrijem As Boolean
        Get
            ' An item counts as income when either the domestic or the foreign amount is nonzero.
            ' For example, Prijem 0 with PrijemCM 50 gives True.
            Return EditObjectPol.Prijem <> 0 Or EditObjectPol.PrijemCM <> 0
        End Get
    End Property

    Private ReadOnly Property JeVydaj As Boolean
        Get
            Return EditObjectPol.Vydaj <> 0 Or EditObjectPol.VydajCM <> 0
        End Get
    End Property

    ''' <summary>
    ''' Recomputes the form's editor states for the current item. It is used as the document's
    ''' FuncAktualizujUI, as the rate editor's callback and from InicializujPrvky. Both binding
    ''' sources are committed first so the item values read below match what the editors show. It
    ''' returns False only when there is no current item.
    ''' </summary>
    Protected Function NastavPrvky() As Boolean
        Me.BindingContext(BindingColDoklad).EndCurrentEdit()
        Me.BindingContext(BindingColPol).EndCurrentEdit()
        If EditObjectPol Is Nothing Then Return False
        EnableDisablePrijemVydaj(JePrijem, JeVydaj)
        NastavZjednodusenyERP()
        Dim topic As String = ""
        ' The position is 1-based over the sorted list. For example, the third of five items gives
        ' "(3/5)".
        Dim poradie As String = $"({EditObjectDoklad.Polozky.IndexOf(EditObjectPol) + 1}/{EditObjectDoklad.Polozky.Count})"
        ' Agenda codes not listed leave the caption empty.
        Select Case EditObjectDoklad.AgendaDennik.Kod
            Case eJUagenda.Pokladna
                topic = $"Pokladničný doklad {poradie}"
            Case eJUagenda.Banka
                topic = $"Výpis z banky {poradie}"
            Case eJUagenda.InyPrijem_InyVydaj
                topic = $"Iný príjem/výdaj {poradie}"
            Case eJUagenda.SocialnyFond
                topic = $"Sociálny fond {poradie}"
            Case eJUagenda.PriebeznaPolozka
                topic = $"Priebežná položka {poradie}"
        End Select
        Me.BarStaticItemNadpis.Caption = topic
        If pgrpDoklad IsNot Nothing Then
            ' When the user has a title bar enabled, the caption already shows the topic, so the
            ' group gets a generic title instead.
            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis <> ePruhNadpis.ZiadnyPruh Then
                pgrpDoklad.Text = "Základné údaje"
            Else
                pgrpDoklad.Text = topic
            End If
        End If
        ' Items of a document with DokladFS cannot be added or deleted. Nothing in this class
        ' re-enables these buttons.
        If EditObjectDoklad.DokladFS IsNot Nothing Then
            pUcPolozkyTlacitka1.btnNovy.Enabled = False
            pUcPolozkyTlacitka1.btnVymaz.Enabled = False
        End If

        ' NastavSaldo itself calls NastavPodlaUhrady, so the saldo and payment locks are settled
        ' before the VAT rates and plnenie are filled in.
        NastavSaldo()
        NastavDphPlnenie()

        ' The difference is rounded to two decimals before the test. For example, 0.004 rounds to
        ' 0.00 and stays hidden, while 0.006 rounds to 0.01 and is shown.
        playRozdiel.ContentVisible = Math.Round(EditObjectPol.Rozdiel, 2) <> 0
        plblRozdiel.ContentVisible = Math.Round(EditObjectPol.Rozdiel, 2) <> 0

        Return True
    End Function
    Private Sub NastavZjednodusenyERP()
    End Sub
    ''' <summary>
    ''' Locks or unlocks editors according to whether the current item is tied to a saldo record.
    ''' Blocks run in a fixed order and later assignments overwrite earlier ones, so moving a block
    ''' changes the result. It is also handed to SaldoHelper as its callback.
    ''' </summary>
    Protected Function NastavPodlaUhrady() As Boolean
        Me.BindingContext(BindingColPol).EndCurrentEdit()
        If EditObjectPol Is Nothing Then Return False
        ' maSaldo means a saldo is linked. maDoklad additionally requires that saldo to carry a
        ' document, and only the two together lock the VAT breakdown below.
        Dim maSaldo As Boolean = EditObjectPol?.Saldo IsNot Nothing
        Dim maDoklad As Boolean = EditObjectPol?.Saldo?.Doklad IsNot Nothing
        If SaldoHelper IsNot Nothing Then SaldoHelper.NastavBtnZapisDoNorritec()
        CType(pBCalcEditPrijem.Properties, RepositoryItem).ReadOnly = maSaldo
        CType(pBCalcEditVydaj.Properties, RepositoryItem).ReadOnly = maSaldo
        If CudziaMena Then
            CType(pBCalcEditPrijemCM.Properties, RepositoryItem).ReadOnly = maSaldo
            CType(pBCalcEditVydajCM.Properties, RepositoryItem).ReadOnly = maSaldo
        End If

        ' The VAT breakdown is read-only for own-allocation items, for items paid against a
        ' documented saldo, and for non-payer items. The override checkbox can still unlock it
        ' inside NastavEnabledRozpisDPH.
        NastavEnabledRozpisDPH(EditObjectPol.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Vlastny OrElse (maSaldo And maDoklad) OrElse EditObjectPol.UplatnenieDPH = eJuUplatnenieDPH.DPHneplatca)

        CType(Me.pBSearchLookUpOrg.Properties, RepositoryItem).ReadOnly = maSaldo
        CType(Me.pBTextEditVS.Properties, RepositoryItem).ReadOnly = maSaldo
        CType(Me.pBLookUpEditXpcHS.Properties, RepositoryItem).ReadOnly = maSaldo
        CType(Me.pBLookUpEditXpcZakazka.Properties, RepositoryItem).ReadOnly = maSaldo
        CType(Me.pBDateEditDatum.Properties, RepositoryItem).ReadOnly = maSaldo
        CType(Me.pButtonEditKurz.Properties, RepositoryItem).ReadOnly = maSaldo

        ' Cancelling the payment needs a saldo and a document without DokladFS, and the item must
        ' also reference its document.
        pbtnZrusitUhradu.Enabled = maSaldo And EditObjectDoklad.DokladFS Is Nothing
        If EditObjectPol.DennikDoklad IsNot Nothing Then
        Else
            pbtnZrusitUhradu.Enabled = False
        End If
        ' This overrides the enabled state that NastavSaldo set just before calling this method.
        If EditObjectPol.PriebeznaPolozka OrElse EditObjectPol.SocialnyFondNevykazovany Then
            pBTextEditVS.Enabled = False
        Else
            pBTextEditVS.Enabled = True
        End If
        ' Writing from the other side reopens amount, rate, number and date editing even when a
        ' saldo exists, and keeps the write button off.
        If ZapisZoNorritec Then
            pbtnZapisatDoNorritec.Enabled = False
            CType(pBCalcEditPrijem.Properties, RepositoryItem).ReadOnly = False
            CType(pBCalcEditVydaj.Properties, RepositoryItem).ReadOnly = False
            If CudziaMena Then
                CType(pBCalcEditPrijemCM.Properties, RepositoryItem).ReadOnly = False
                CType(pBCalcEditVydajCM.Properties, RepositoryItem).ReadOnly = False
                CType(pButtonEditKurz.Properties, RepositoryItem).ReadOnly = False
            End If
            CType(pBCalcEditCislo.Properties, RepositoryItem).ReadOnly = False
            CType(pBDateEditDatum.Properties, RepositoryItem).ReadOnly = False
            pBTextEditVS.Enabled = False
        End If

        If EditMod = EditMod.eView Then
            pbtnZapisatDoNorritec.Enabled = False
            pUcPolozkyTlacitka1.Enabled = False
        End If

        ' Items with NieJeDPH hide the simplified-document and ERP options.
        If EditObjectPol.NieJeDPH Then
            playZjednoduseny.ContentVisible = False
            playERP.ContentVisible = False
        Else
            playZjednoduseny.ContentVisible = True
            playERP.ContentVisible = True
        End If

        If EditObjectPol.PriebeznaPolozka OrElse EditObjectPol.SocialnyFondNevykazovany Then
            pBImageComboBoxUplatnenieDPH.Enabled = False
            pBImageComboBoxSposobVypoctuDPH.Enabled = False
            pbtnZapisatDoNorritec.Enabled = False
            pbtnParovanie.Enabled = False
            playDobropis.ContentVisible = False
            playPovodnaFA.ContentVisible = False
            pBLookUpEditXpcZakazka.Enabled = False
            pBSearchLookUpOrg.Enabled = False
            pGrpPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            pBImageComboBoxUplatnenieDPH.Enabled = True
            pBImageComboBoxSposobVypoctuDPH.Enabled = True
            pbtnZapisatDoNorritec.Enabled = True
            pbtnParovanie.Enabled = True
            playDobropis.ContentVisible = True
            playPovodnaFA.ContentVisible = True
            pBLookUpEditXpcZakazka.Enabled = True
            pBSearchLookUpOrg.Enabled = True
            pGrpPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' A document whose PlatcaDPH is False hides the VAT items group whatever the earlier
        ' branch decided.
        If Not CType(EditObjectDoklad, XpoEcoSun).PlatcaDPH Then
            pGrpPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Shown only for items with a saldo and only when the global setting allows VAT correction
        ' on payment. InitBaseControls hides it at first.
        playPovolitUpravuDPH.ContentVisible = maSaldo And ADE.Nastavenia.GlobalJu.PovolitOpravuDphPriUhrade
        Return True
    End Function
    ''' <summary>
    ''' Sets the read-only state of every VAT rate, base, VAT and total editor. A checked override
    ''' box forces them editable whatever is passed in. For example, passing True with the box
    ''' checked leaves them editable.
    ''' </summary>
    Protected Sub NastavEnabledRozpisDPH(ByVal pReadOnly As Boolean)
        If pBCheckEditPovolitZmenuDPH.Checked Then pReadOnly = False

        CType(Me.pBLookUpEditDphSadzbaZakladna.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditZakladZakladna.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditDphZakladna.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditSpoluZakladna.Properties, RepositoryItem).ReadOnly = pReadOnly

        CType(Me.pBLookUpEditDphSadzbaZnizena.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBLookUpEditDphSadzbaZnizena2.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditDphZnizena.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditDphZnizena2.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditZakladZnizena.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditZakladZnizena2.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditSpoluZnizena.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditSpoluZnizena2.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBLookUpEditDphSadzbaNulova.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditZakladNulova.Properties, RepositoryItem).ReadOnly = pReadOnly
        CType(Me.pBCalcEditSpoluNulova.Properties, RepositoryItem).ReadOnly = pReadOnly
    End Sub
    ''' <summary>
    ''' Runs once when the form is shown. It adds a button tooltip, forces DPHneplatca on a new item
    ''' of a bank journal, and colours the difference red in all appearance states. It then
    ''' initialises editor states and only afterwards sets AfterShown.
    ''' </summary>
    Private Sub EditPokladnicnyDoklad_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Exit Sub
        If Not Systemove.IsDesignMode Then
            CType(pBTextEditPoznamka.Properties, RepositoryItemButtonEdit).Buttons(1).ToolTip = "Výber položky z neskladových kariet (prepíše analytický účet) <F3>"
        End If
        If EditMod = Fw.Win.EditMod.eNovy Then
            If EditObjectDoklad.AgendaDennik.Kod = eJUagenda.Banka Then
                CType(EditObjectPol, tPenaznyDennik).UplatnenieDPH = eJuUplatnenieDPH.DPHneplatca
            End If
        End If

        CType(pBCalcEditRozdiel.Properties, RepositoryItem).Appearance.ForeColor = Color.Red
        CType(pBCalcEditRozdiel.Properties, RepositoryItem).AppearanceReadOnly.ForeColor = Color.Red
        CType(pBCalcEditRozdiel.Properties, RepositoryItem).AppearanceDisabled.ForeColor = Color.Red

        InicializujPrvky()
        AfterShown = True
    End Sub

    ''' <summary>
    ''' Shared by the Shown handler and the navigator's new-item callback. For a new item it first
    ''' lets the previous item hand over its date and movement, then recomputes editor states and
    ''' puts focus on the date.
    ''' </summary>
    Private Function InicializujPrvky() As Boolean
        If Not Systemove.IsDesignMode Then
            If EditMod = EditMod.eNovy AndAlso pUcPolozkyTlacitka1.PredchadzajucaPol IsNot Nothing Then
                CType(pUcPolozkyTlacitka1.PredchadzajucaPol, tPenaznyDennik).ZapisDatumPohybPreNovy()
            End If
            NastavPrvky()

            Me.ActiveControl = pBDateEditDatum
        End If
        Return True
    End Function
    ''' <summary>
    ''' Runs after the navigator adds, copies, changes or deletes an item. It keeps delete disabled
    ''' while only one item remains, repoints SaldoHelper, fills Komu for new or copied items, and
    ''' rebinds the allocation grid to the now-current item before refreshing saldo states.
    ''' </summary>
    Private Sub UcPolozkyTlacitka1_PolozkaChanged(polozka As XPObjectObneDor, Funkcia As ucPolozkyTlacitka.eFunkcia) Handles pUcPolozkyTlacitka1.PolozkaChanged
        If EditObjectDoklad Is Nothing OrElse EditObjectDoklad.Polozky.Count = 1 Then
            pUcPolozkyTlacitka1.btnVymaz.Enabled = False
        Else
            pUcPolozkyTlacitka1.btnVymaz.Enabled = True
        End If
        SaldoHelper.NastavDokladPol(CType(polozka, iPolSaldo))

        If Funkcia = ucPolozkyTlacitka.eFunkcia.NovyP OrElse Funkcia = ucPolozkyTlacitka.eFunkcia.KopirujP _
                    OrElse Funkcia = ucPolozkyTlacitka.eFunkcia.NovyP Then
            If Me.BindingContext(Me.BindingColPol).Position > 0 Then
                Dim pp As tPenaznyDennik = CType(EditObjectDoklad.Polozky(Me.BindingContext(Me.BindingColPol).Position - 1), tPenaznyDennik)
            End If

            ' Komu is filled from the organization name, cut to the column's maximum size. For
            ' example, a 60-character name with a 50-character limit keeps its first 50
            ' characters.
            If EditObjectPol.Organizacia IsNot Nothing AndAlso Not String.IsNullOrEmpty(EditObjectPol.Organizacia.Nazov) Then
                EditObjectPol.Komu = Strings.Left(CType(EditObjectPol.Organizacia, tOrganizacia).Nazov, CType(EditObjectPol, XpoEcoSun).AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPenaznyDennik), "Komu"))
            End If


        End If

        ' Marks the switch so that the template lookup change fired by rebinding does not
        ' overwrite the item with template values.
        Select Case Funkcia
            Case ucPolozkyTlacitka.eFunkcia.KopirujP, ucPolozkyTlacitka.eFunkcia.NovyP, ucPolozkyTlacitka.eFunkcia.ZmenaP
                _zmenenaPolozka = True
        End Select

        ' Both the panel and its inner grid get the new item's allocation list, and ParentObject
        ' is updated so that new allocation rows belong to the current item.
        Me.pUPanelGridRozuctovanie.DataSource = EditObjectPol.Rozuctovanie
        CType(pUPanelGridRozuctovanie.GridControl, DevExpress.XtraGrid.GridControl).DataSource = EditObjectPol.Rozuctovanie

        pUPanelGridRozuctovanie.ParentObject = EditObjectPol

        NastavSaldo()
    End Sub

    ''' <summary>
    ''' Detaches the document's UI callback so that it no longer refers to this form.
    ''' </summary>
    Private Sub EditPokladnicnyDoklad_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        EditObjectDoklad.FuncAktualizujUI = Nothing
    End Sub

    ''' <summary>
    ''' The lookup's init captured the item current at setup time. Each click rebinds it to the
    ''' current item so that its logic works on the item being edited.
    ''' </summary>
    Private Sub BLookUpEditDphSadzba_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBLookUpEditDphSadzbaZakladna.ButtonClick
        Me.pBLookUpEditDphSadzbaZakladna.EditObject = Me.EditObjectPol
    End Sub

    Private Sub BLookUpEditDphSadzba_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBLookUpEditDphSadzbaZakladna.ButtonPressed
        Me.pBLookUpEditDphSadzbaZakladna.EditObject = Me.EditObjectPol
    End Sub

    ''' <summary>
    ''' Deferred with BeginInvoke so that the lookup finishes pushing its value through the binding
    ''' before the template is applied.
    ''' </summary>
    Private Sub BLookUpEditPredkont_EditValueChanged(sender As Object, e As System.EventArgs) Handles pBLookUpEditPredkont.EditValueChanged
        Me.BeginInvoke(New InvokeDelegate(AddressOf NastavPredkontaciuJU))
    End Sub

    ''' <summary>
    ''' Copies the chosen template's movement, VAT rate, coefficients, organization and settings
    ''' onto the current item. It does nothing before the form is Loaded or on the change caused by
    ''' switching items. All VAT fields are zeroed first, so only the template's rate group keeps an
    ''' amount.
    ''' </summary>
    Private Sub NastavPredkontaciuJU()
        If Not Loaded Then Return
        ' The template is looked up by the Oid held in the lookup's EditValue, inside the edit
        ' unit of work.
        Dim pv As tPredkontaciaJU = EditUnitOfWork.FindObject(Of tPredkontaciaJU)(CriteriaOperator.Parse("(" & tPredkontaciaJU.Fields.Oid.PropertyName & " = ?)", CType(Me.pBLookUpEditPredkont.EditValue, Guid)))
        If Not _zmenenaPolozka AndAlso pv IsNot Nothing Then
            EditObjectPol.PohybClenenie = pv.PohybClenenie
            EditObjectPol.VynulujPoliaDPH()
            Select Case pv?.DphSadzba?.TypDph
                Case eDphTyp.Základná
                    EditObjectPol.DphSadzbaZakladna = pv.DphSadzba
                    ' The whole entered amount goes to the rate group's total. Because
                    ' EnableDisablePrijemVydaj keeps only one side enterable, the sum is just that
                    ' side. For example, Prijem 120 and Vydaj 0 give SpoluZakladna 120. For the
                    ' zero rate, the base field is filled instead.
                    EditObjectPol.SpoluZakladna = EditObjectPol.Vydaj + EditObjectPol.Prijem
                Case eDphTyp.Znížená
                    ' A reduced rate of the first level fills the first reduced group, and any
                    ' other level fills the second.
                    If pv.DphSadzba.Uroven = eDphUroven.Prvá Then
                        EditObjectPol.DphSadzbaZnizena = pv.DphSadzba
                        EditObjectPol.SpoluZnizena = EditObjectPol.Vydaj + EditObjectPol.Prijem
                    Else
                        EditObjectPol.DphSadzbaZnizena2 = pv.DphSadzba
                        EditObjectPol.SpoluZnizena2 = EditObjectPol.Vydaj + EditObjectPol.Prijem
                    End If
                Case eDphTyp.Nulová
                    EditObjectPol.DphSadzbaNulova = pv.DphSadzba
                    EditObjectPol.ZakladNulova = EditObjectPol.Vydaj + EditObjectPol.Prijem
                Case Else
            End Select
            ' Focus moves to the amount editor matching the template's direction, so that the
            ' amount can be typed next.
            If pv.PV = eJUPV.Výdaj Then
                pBCalcEditVydaj.Focus()
            Else
                pBCalcEditPrijem.Focus()
            End If
            If pv.DphSadzba IsNot Nothing Then
                ' ERP is taken from the template only for a nonzero rate on income, and the
                ' simplified flag only for a nonzero rate on expense, and only while the option's
                ' layout item is visible.
                If playERP.Visible Then If pv.DphSadzba.Percento <> 0 AndAlso pv.PV = eJUPV.Príjem Then EditObjectPol.ERP = pv.ERP
                If playZjednoduseny.Visible Then If pv.DphSadzba.Percento <> 0 AndAlso pv.PV = eJUPV.Výdaj Then EditObjectPol.ZjednodusenyDoklad = pv.ZjednodusenyDoklad
            End If
            ' Poznamka starts as the movement name and is replaced by the template name when that
            ' name is not empty.
            If pv.PohybClenenie IsNot Nothing Then EditObjectPol.Poznamka = pv.PohybClenenie.NazovPohybu

            ' The same template values are copied into every rate group, so whichever group
            ' carries the amount uses them.
            EditObjectPol.BezKrateniaZakladuZakladna = pv.BezKrateniaZakladu
            EditObjectPol.BezKrateniaZakladuZnizena = pv.BezKrateniaZakladu
            EditObjectPol.BezKrateniaZakladuZnizena2 = pv.BezKrateniaZakladu
            EditObjectPol.BezKrateniaZakladuNulova = pv.BezKrateniaZakladu

            EditObjectPol.KoeficientZakladna = pv.Koeficient
            EditObjectPol.KoeficientZnizena = pv.Koeficient
            EditObjectPol.KoeficientZnizena2 = pv.Koeficient
            EditObjectPol.KoeficientNulova = pv.Koeficient

            EditObjectPol.PomernyOdpocetZakladna = pv.PomernyOdpocet
            EditObjectPol.PomernyOdpocetZnizena = pv.PomernyOdpocet
            EditObjectPol.PomernyOdpocetZnizena2 = pv.PomernyOdpocet
            EditObjectPol.PomernyOdpocetNulova = pv.PomernyOdpocet

            EditObjectPol.PomernyOdpocetZakladZakladna = pv.PomernyOdpocetZaklad
            EditObjectPol.PomernyOdpocetZakladZnizena = pv.PomernyOdpocetZaklad
            EditObjectPol.PomernyOdpocetZakladZnizena2 = pv.PomernyOdpocetZaklad

            EditObjectPol.Organizacia = pv.Organizacia
            EditObjectPol.ERP = pv.ERP
            EditObjectPol.UplatnenieDPH = pv.UplatnenieDPH
            EditObjectPol.SposobVypoctuDPH = pv.SposobVypoctuDPH
            If Not String.IsNullOrEmpty(pv.Nazov) Then EditObjectPol.Poznamka = pv.Nazov
        End If
        ' Cleared whether or not the template was applied, so only the single change that follows
        ' an item switch is skipped.
        _zmenenaPolozka = False
    End Sub

    ''' <summary>
    ''' A change of movement can show or hide the allocation tab, so NastavSaldo is rerun once the
    ''' binding has committed.
    ''' </summary>
    Private Sub pBLookUpEditXpcProtiUcet_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcPohyb.EditValueChanged
        Me.BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))
    End Sub
    ''' <summary>
    ''' Sets the enabled state of the write button and its Enter behaviour, applies the payment
    ''' locks through NastavPodlaUhrady, and shows the allocation tab only for movements marked
    ''' Oboje.
    ''' </summary>
    Private Sub NastavSaldo()
        Me.BindingContext(BindingColPol).EndCurrentEdit()
        If EditObjectPol Is Nothing Then Exit Sub
        Dim vs As Boolean = (EditObjectPol.PredkontaciaPU Is Nothing OrElse EditObjectPol.PredkontaciaPU.ZapisDoNorritec <> eSaldoPolTyp.Nikdy) And EditObjectPol.Dph = 0
        vs = True
        pBTextEditVS.Enabled = vs

        ' NastavPodlaUhrady, called below, can still switch this button off again.
        pbtnZapisatDoNorritec.Enabled = vs Or Not EditObjectPol.Saldo Is Nothing

        ' For an unpaid item with a template, Enter moves past the button only when that template
        ' never writes to the other side. Otherwise focus stays on the button. In all other cases
        ' Enter moves on.
        If pbtnZapisatDoNorritec.Enabled And EditObjectPol.PredkontaciaJU IsNot Nothing And EditObjectPol.Saldo Is Nothing Then
            pbtnZapisatDoNorritec.EnterMoveNextControl = EditObjectPol.PredkontaciaJU.ZapisDoNorritec = eSaldoPolTyp.Nikdy
        Else
            pbtnZapisatDoNorritec.EnterMoveNextControl = True
        End If
        NastavPodlaUhrady()
        ' When the item has no movement, the nullable comparison gives Nothing, which counts as
        ' False, so the tab is hidden.
        If CType(EditObjectPol?.PohybClenenie?.PrijemVydaj, eJUprijmyVydavky?) = eJUprijmyVydavky.Oboje Then
            pGrpRozuctovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' The tab is selected automatically only after the form has been shown.
            If AfterShown Then pBTabbedGroup1.SelectedTabPage = pGrpRozuctovanie
        Else
            pGrpRozuctovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' While an organization is selected, the Komu picker button is shown and limited to that
    ''' organization's persons.
    ''' </summary>
    Private Sub pBTextEditKomu_EditValueChanged(sender As Object, e As EventArgs) Handles pBTextEditKomu.EditValueChanged
        If Fw.Data.DataSpolFun.MaHodnotu(pBSearchLookUpOrg.EditValue) Then
            CType(pBTextEditKomu.Properties, RepositoryItemButtonEdit).Buttons(0).Visible = True

            pBTextEditKomu.SetParams(GetType(tOsoba), "CeleMenoBezFunkcie",
                            CriteriaOperator.Parse(String.Format("{0}=?", "Organizacia"), pBSearchLookUpOrg.EditValue))
            ' Once loaded, a changed organization value is replaced with the Oid of the selected
            ' tOrganizacia object.
            If Me.Loaded Then If Not pBSearchLookUpOrg.EditValue.Equals(pBSearchLookUpOrg.OldEditValue) Then pBSearchLookUpOrg.EditValue = CType(pBSearchLookUpOrg.EditValueObject, tOrganizacia).Oid
        Else
            CType(pBTextEditKomu.Properties, RepositoryItemButtonEdit).Buttons(0).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Vyber holds the Oid of the chosen card. An expense document takes the card's UcetNeskladovy
    ''' and any other direction takes UcetVynosovy. The item's account changes only when the card
    ''' has one.
    ''' </summary>
    Private Sub pBTextEditPoznamka_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBTextEditPoznamka.ButtonClick
        If pBTextEditPoznamka.Vyber IsNot Nothing Then
            Me.BindingContext(Me.BindingColPol).EndCurrentEdit()
            Dim ua As tUcetAnalytika
            If EditObjectDoklad.PV = ePoklPohyb.Výdaj Then
                ua = CType(EditUnitOfWork.GetObjectByOid(Of tKartaNeskladova)(pBTextEditPoznamka.Vyber), tKarta).UcetNeskladovy
            Else
                ua = CType(EditUnitOfWork.GetObjectByOid(Of tKartaNeskladova)(pBTextEditPoznamka.Vyber), tKarta).UcetVynosovy
            End If
            If ua IsNot Nothing Then EditObjectPol.Ucet = ua
        End If
    End Sub

    Private Sub pBLookUpEditPredkont_EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean) Handles pBLookUpEditPredkont.EditValueChangedVyberZGridu

    End Sub

    ''' <summary>
    ''' Changing the standard rate re-derives rates and plnenie after the binding has committed.
    ''' </summary>
    Private Sub pBLookUpEditDphSadzba_EditValueChanged(sender As Object, e As System.EventArgs) Handles pBLookUpEditDphSadzbaZakladna.EditValueChanged
        Me.BeginInvoke(New InvokeDelegate(AddressOf NastavDphPlnenie))
    End Sub
    ''' <summary>
    ''' Fills missing VAT rates and the agenda's plnenie codes on the current item. It exits early
    ''' when there is no item or the item has NieJeDPH. Non-payer companies get the non-payer rate
    ''' in all four groups instead.
    ''' </summary>
    Private Sub NastavDphPlnenie()
        Me.BindingContext(Me.BindingColPol).EndCurrentEdit()
        If EditObjectPol Is Nothing Then Exit Sub
        If EditObjectPol.NieJeDPH Then Exit Sub

        Dim pv As eDphPV
        Select Case EditObjectPol.DennikDoklad.PV
            Case ePoklPohyb.Výdaj
                pv = eDphPV.Daň_na_vstupe

            Case ePoklPohyb.Príjem
                pv = eDphPV.Daň_na_výstupe

            Case ePoklPohyb.Prevod
                pv = eDphPV.neurcene

        End Select
        If AplikaciaData.PlatcaDPH Then
            Dim q1 As XPQuery(Of tDphSadzba) = EditUnitOfWork.Query(Of tDphSadzba)()
            ' Rate validity is tested against the current clock time, not against the item's
            ' Datum, so a rate is valid when PlatnostOd <= Now <= PlatnostDo.
            Dim dzoz As List(Of tDphSadzba) = (From d As tDphSadzba In q1
                                               Where d.TypDph = eDphTyp.Znížená _
                               And (d.PlatnostOd <= Now) _
                               And (d.PlatnostDo >= Now)).ToList()
            Dim q2 As XPQuery(Of tDphSadzba) = EditUnitOfWork.Query(Of tDphSadzba)()
            Dim dzo As List(Of tDphSadzba) = (From d As tDphSadzba In q2
                                              Where (d.TypDph = eDphTyp.Základná _
                               And (d.PlatnostOd <= Now) _
                               And (d.PlatnostDo >= Now))).ToList()


            ' The zero rate is filled whenever it is empty, while the other groups are filled only
            ' when DoplnitSadzbuDphAkPrazdna allows it.
            If EditObjectPol.DphSadzbaNulova Is Nothing Then
                EditObjectPol.DphSadzbaNulova = EditObject.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} <= ?) And ({2} >= ?)", "TypDph", "PlatnostOd", "PlatnostDo"), eDphTyp.Nulová, Now, Now))
            End If
            If EditObjectPol.DphSadzbaZnizena Is Nothing And EditObjectPol.DoplnitSadzbuDphAkPrazdna Then
                ' The valid reduced rate with Percento 19 is preferred. If there is none, any
                ' reduced rate valid now is used. For example, when only a 10 rate is valid, that
                ' one is taken.
                EditObjectPol.DphSadzbaZnizena = (From z As tDphSadzba In dzoz Where z.Percento = 19).Select(Function(z) z).FirstOrDefault()
                If EditObjectPol.DphSadzbaZnizena Is Nothing Then EditObjectPol.DphSadzbaZnizena = EditObject.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} <= ?) And ({2} >= ?)", "TypDph", "PlatnostOd", "PlatnostDo"), eDphTyp.Znížená, Now, Now))
            End If
            If EditObjectPol.DphSadzbaZnizena2 Is Nothing And EditObjectPol.DoplnitSadzbuDphAkPrazdna Then
                EditObjectPol.DphSadzbaZnizena2 = (From z As tDphSadzba In dzoz Where z.Percento = 5).Select(Function(z) z).FirstOrDefault()
                If EditObjectPol.DphSadzbaZnizena2 Is Nothing Then EditObjectPol.DphSadzbaZnizena2 = EditObject.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} <= ?) And ({2} >= ?)", "TypDph", "PlatnostOd", "PlatnostDo"), eDphTyp.Znížená, Now, Now))
            End If
            If EditObjectPol.DphSadzbaZakladna Is Nothing And EditObjectPol.DoplnitSadzbuDphAkPrazdna Then
                EditObjectPol.DphSadzbaZakladna = (From z As tDphSadzba In dzo Where z.Percento = 23).Select(Function(z) z).FirstOrDefault()
                If EditObjectPol.DphSadzbaZakladna Is Nothing Then EditObjectPol.DphSadzbaZakladna = EditObject.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} <= ?) And ({2} >= ?)", "TypDph", "PlatnostOd", "PlatnostDo"), eDphTyp.Základná, Now, Now))
            End If

            ' Plnenie is set only for cash, bank and other income/expense journals, from the
            ' agenda's settings for the document's direction. Transfers leave it unchanged.
            If EditObjectDoklad.AgendaDennik.Kod = eJUagenda.Pokladna Or EditObjectDoklad.AgendaDennik.Kod = eJUagenda.Banka Or EditObjectDoklad.AgendaDennik.Kod = eJUagenda.InyPrijem_InyVydaj Then
                If EditObjectPol.DennikDoklad.PV = ePoklPohyb.Výdaj Then
                    ' Each plnenie is fetched by Kod from EditObject.Uow rather than taken from
                    ' the agenda object directly. The zero group uses the agenda's separate
                    ' zero-rate code.
                    EditObjectPol.DphPlnenieZakladna = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlnenieVydaj?.Kod))
                    EditObjectPol.DphPlnenieZnizena = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlnenieVydaj?.Kod))
                    EditObjectPol.DphPlnenieZnizena2 = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlnenieVydaj?.Kod))
                    EditObjectPol.DphPlnenieNulova = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlnenieNulovaVydaj?.Kod))

                End If
                If EditObjectPol.DennikDoklad.PV = ePoklPohyb.Príjem Then
                    EditObjectPol.DphPlnenieZakladna = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlneniePrijem?.Kod))
                    EditObjectPol.DphPlnenieZnizena = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlneniePrijem?.Kod))
                    EditObjectPol.DphPlnenieZnizena2 = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlneniePrijem?.Kod))
                    EditObjectPol.DphPlnenieNulova = EditObject.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("({0} = ?)", "Kod"), EditObjectDoklad.AgendaDennik.DphPlnenieNulovaPrijem?.Kod))
                End If
            End If
        Else
            ' All four groups receive the same non-payer rate, so the breakdown carries no real
            ' rates.
            EditObjectPol.DphSadzbaNulova = CType(EditObject.Uow, UnitOfWorkEcoSun).DphSadzbaNeplatca
            EditObjectPol.DphSadzbaZnizena = CType(EditObject.Uow, UnitOfWorkEcoSun).DphSadzbaNeplatca
            EditObjectPol.DphSadzbaZnizena2 = CType(EditObject.Uow, UnitOfWorkEcoSun).DphSadzbaNeplatca
            EditObjectPol.DphSadzbaZakladna = CType(EditObject.Uow, UnitOfWorkEcoSun).DphSadzbaNeplatca
        End If
        If Loaded Then NastavZjednodusenyERP()
    End Sub

    Private Function JeZavierkovyKR() As Boolean
        If EditObjectDoklad Is Nothing Then Return False
        If EditObjectPol Is Nothing Then Return False
        If EditObjectDoklad.Kurz <> 0 And (EditObjectDoklad.Prijem <> 0 Or EditObjectDoklad.Vydaj <> 0) And EditObjectDoklad.PrijemCM = 0 And EditObjectDoklad.Vydaj = 0 Then Return True
        Return False
    End Function

    Private Sub pButtonEditKurz_Validated(sender As Object, e As EventArgs) Handles pButtonEditKurz.Validated
        If EditObjectPol Is Nothing Then Exit Sub
        If EditObjectPol.PrijemCM <> 0 Then
        End If
        If EditObjectPol.VydajCM <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' The document date follows the date editor only when that editor is set to remember its value
    ''' and holds one.
    ''' </summary>
    Private Sub pBDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles pBDateEditDatum.EditValueChanged
        If pBDateEditDatum.HodnotaAutomatickyPamatat Then
            If Fw.Data.DataSpolFun.MaHodnotu(pBDateEditDatum.EditValue) Then EditObjectDoklad.Datum = CType(pBDateEditDatum.EditValue, Date)
        End If
    End Sub
    ''' <summary>
    ''' The plus key saves the form: in new or copy mode it clicks the next-record button, and in
    ''' change mode it clicks save. VyprazdnitBuffer reports whether the key was consumed, and it
    ''' stays False in other modes.
    ''' </summary>
    Private Sub BoloStlacenePlus(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        If EditMod = EditMod.eNovy Or EditMod = EditMod.eNovyCopy Then
            VyprazdnitBuffer = True
            UcStyriEditTlacitka1.cmdDalsi.PerformClick()
        ElseIf EditMod = EditMod.eZmena Then
            VyprazdnitBuffer = True
            UcStyriEditTlacitka1.cmdUlozit.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Enter inside an amount editor clicks the write button when the item's template always writes
    ''' to the other side. The key then still reaches the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Return
                If pBCalcEditPrijem.IsEditorActive Then
                    ' Without a template the nullable comparison gives Nothing, so no click
                    ' happens.
                    If CType(EditObjectPol?.PredkontaciaJU?.ZapisDoNorritec, eSaldoPolTyp?) = eSaldoPolTyp.Vzdy Then
                        pbtnZapisatDoNorritec.PerformClick()
                    End If
                End If
                If pBCalcEditVydaj.IsEditorActive Then
                    If CType(EditObjectPol?.PredkontaciaJU?.ZapisDoNorritec, eSaldoPolTyp?) = eSaldoPolTyp.Vzdy Then
                        pbtnZapisatDoNorritec.PerformClick()
                    End If
                End If
            Case Keys.Add
                Dim VyprazdnitBuffer As Boolean
                BoloStlacenePlus(VyprazdnitBuffer)
                ' A consumed plus key is replaced with an empty Message before the base class sees
                ' it.
                If VyprazdnitBuffer Then msg = Nothing

        End Select


        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Once an income amount exists, the movement lookup offers only income or Oboje movements. The
    ''' user's default income movement is filled in only when no template is chosen and the amount
    ''' was empty or zero before. For example, going from 0 to 100 sets it, but going from 100 to
    ''' 150 does not.
    ''' </summary>
    Private Sub pBCalcEditPrijem_Validated(sender As Object, e As EventArgs) Handles pBCalcEditPrijem.Validated, pBCalcEditPrijemCM.Validated
        If EditObjectPol.Prijem <> 0 Or EditObjectPol.PrijemCM <> 0 Then
            CType(CType(pBLookUpEditXpcPohyb.Properties, RepositoryItemLookUpEditBase).DataSource, XPView).Criteria = CriteriaOperator.Parse(String.Format("{0}=? or {1}=?", "PV", "PV"), eJUPV.Príjem, eJUPV.Oboje)
            If pBLookUpEditPredkont.EditValue Is Nothing AndAlso (BolaPredtymNula(pBCalcEditPrijem) Or BolaPredtymNula(pBCalcEditPrijemCM)) Then
                EditObjectPol.PohybClenenie = EditUnitOfWork.FindObjectByOid(Of tPohybCleneniePenaznyDennik)(ADE.Nastavenia.Uzivatel.JuPohybCleneniePrijem, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the expense counterpart of the income handler, using the user's default expense
    ''' movement.
    ''' </summary>
    Private Sub pBCalcEditVydaj_Validated(sender As Object, e As EventArgs) Handles pBCalcEditVydaj.Validated, pBCalcEditVydajCM.Validated
        If EditObjectPol.Vydaj <> 0 Or EditObjectPol.VydajCM <> 0 Then
            CType(CType(pBLookUpEditXpcPohyb.Properties, RepositoryItemLookUpEditBase).DataSource, XPView).Criteria = CriteriaOperator.Parse(String.Format("{0}=? or {1}=?", "PV", "PV"), eJUPV.Výdaj, eJUPV.Oboje)
            If pBLookUpEditPredkont.EditValue Is Nothing AndAlso (BolaPredtymNula(pBCalcEditVydaj) Or BolaPredtymNula(pBCalcEditVydajCM)) Then
                EditObjectPol.PohybClenenie = EditUnitOfWork.FindObjectByOid(Of tPohybCleneniePenaznyDennik)(ADE.Nastavenia.Uzivatel.JuPohybClenenieVydaj, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the editor's previous value was empty or zero, and False for a missing
    ''' editor or a nonzero value.
    ''' </summary>
    Private Function BolaPredtymNula(ByVal ce As bCalcEdit) As Boolean
        If ce Is Nothing Then Return False
        If Not Fw.Data.DataSpolFun.MaHodnotu(ce.OldEditValue) Then Return True
        If CDec(ce.OldEditValue) = 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' When there is no item, the null-propagated test counts as False and the VAT group is shown.
    ''' </summary>
    Private Sub pBImageComboBoxUplatnenieDPH_EditValueChanged(sender As Object, e As EventArgs) Handles pBImageComboBoxUplatnenieDPH.EditValueChanged
        If EditObjectPol?.NieJeDPH Then
            Me.pGrpPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.pGrpPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub
    ''' <summary>
    ''' The income editor's uncommitted value is used while expense is read from the item, so the
    ''' opposite editor locks as soon as a nonzero value is typed. An empty value changes nothing.
    ''' </summary>
    Private Sub pBCalcEditPrijem_EditValueChanged(sender As Object, e As EventArgs) Handles pBCalcEditPrijem.EditValueChanged
        If Not Fw.Data.DataSpolFun.MaHodnotu(pBCalcEditPrijem.EditValue) Then Exit Sub
        Dim lJePrijem As Boolean = CDec(pBCalcEditPrijem.EditValue) <> 0
        EnableDisablePrijemVydaj(lJePrijem, JeVydaj)
    End Sub

    Private Sub pBCalcEditVydaj_EditValueChanged(sender As Object, e As EventArgs) Handles pBCalcEditVydaj.EditValueChanged
        If Not Fw.Data.DataSpolFun.MaHodnotu(pBCalcEditVydaj.EditValue) Then Exit Sub
        Dim lJeVydaj As Boolean = CDec(pBCalcEditVydaj.EditValue) <> 0
        EnableDisablePrijemVydaj(JePrijem, lJeVydaj)
    End Sub
    ''' <summary>
    ''' A nonzero amount on one side disables the other side. For example, Prijem 100 with Vydaj 0
    ''' disables Vydaj, and both stay enabled while both are zero. In foreign currency this applies
    ''' to the CM editors, and the domestic editors are always disabled.
    ''' </summary>
    Private Sub EnableDisablePrijemVydaj(ByVal lJePrijem As Boolean, ByVal lJeVydaj As Boolean)
        If CudziaMena Then
            pBCalcEditPrijemCM.Enabled = Not lJeVydaj
            pBCalcEditVydajCM.Enabled = Not lJePrijem
            pBCalcEditPrijem.Enabled = False
            pBCalcEditVydaj.Enabled = False
        Else
            pBCalcEditPrijem.Enabled = Not lJeVydaj
            pBCalcEditVydaj.Enabled = Not lJePrijem
        End If
    End Sub
    ''' <summary>
    ''' Only warns and leaves the date as typed. A calendar year requires the same year number, and
    ''' a non-calendar year requires the date to fall inside its start and end.
    ''' </summary>
    Private Sub pBDateEditDatum_Validated(sender As Object, e As EventArgs) Handles pBDateEditDatum.Validated
        If Loaded AndAlso Fw.Data.DataSpolFun.MaHodnotu(pBDateEditDatum.EditValue) Then
            Dim d As Date = CType(pBDateEditDatum.EditValue, Date)
            If EditUnitOfWork.AplikaciaData.ROT.AppRok.JeKalendarny Then
                If Not d.Year = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) Then Fw.Win.Info.Vystraha("Rok dátumu musí byť zhodný s rokom nastaveného obdobia")
            Else
                If Not EditUnitOfWork.AplikaciaData.ROT.AppRok.ObsahujeDatum(d) Then Fw.Win.Info.Vystraha(String.Format("Dátum musí byť v rozsahu {0:d} - {1:d}", EditUnitOfWork.AplikaciaData.ROT.AppRok.RokuZaciatok, EditUnitOfWork.AplikaciaData.ROT.AppRok.RokuKoniec))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies only to cash journals. For domestic currency it sums all items' income and expense,
    ''' offers a rounding item for a nonzero cent difference, and then, unless writing from the
    ''' other side, clears ValidujSaldo on every item.
    ''' </summary>
    Private Sub EditDennik_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If EditObjectDoklad.AgendaDennik.Kod = eJUagenda.Pokladna Then
            With EditObjectDoklad.AgendaDennik
                If Not .Devizova Then
                    Dim lst = (From x As tPenaznyDennik In EditObjectDoklad.Polozky
                               Select New With {x.Prijem, x.Vydaj}).ToList()
                    Dim Prijem As Decimal = Aggregate x In lst Into Sum(x.Prijem)

                    Dim PrijemRozdiel As Decimal = Prijem.DajCentovyRozdiel
                    Dim DidCheckPrijemRozdiel As Boolean = PrijemRozdiel <> 0
                    Dim Vydaj As Decimal = Aggregate x In lst Into Sum(x.Vydaj)
                    Dim VydajRozdiel As Decimal = Vydaj.DajCentovyRozdiel
                    Dim DidCheckVydajRozdiel As Boolean = VydajRozdiel <> 0
                    ' For a negative income total the income difference changes sign, while the
                    ' expense difference is used as returned.
                    If Prijem < 0 Then PrijemRozdiel = PrijemRozdiel * -1
                    ' The user is asked once, and only when at least one side has a nonzero
                    ' difference.
                    If (DidCheckPrijemRozdiel Or DidCheckVydajRozdiel) AndAlso Fw.Win.Info.Yn("Urobiť centové vyrovnanie?") Then
                        ' Income takes precedence: when both sides differ, only the income
                        ' difference is booked in this save.
                        If DidCheckPrijemRozdiel Then
                            EditObjectDoklad.Prijem = Prijem + PrijemRozdiel
                            VytvorCenoveVyrovnanie(PrijemRozdiel, False, EditObjectDoklad.AgendaDennik)
                        ElseIf DidCheckVydajRozdiel Then
                            EditObjectDoklad.Vydaj = Vydaj + VydajRozdiel
                            VytvorCenoveVyrovnanie(VydajRozdiel, True, EditObjectDoklad.AgendaDennik)
                        End If
                    End If

                End If
            End With
            If Not ZapisZoNorritec Then
                For Each pp As tPenaznyDennik In EditObjectDoklad.Polozky
                    pp.ValidujSaldo = False
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds a rounding item to the current document in the cash agenda's unit of work. Its movement
    ''' is the agenda's rounding movement for the given direction. The amount is written while
    ''' AplikacnaLogikaVypnuta is True, and ZakladNulova is written only after the flag is set back
    ''' to False.
    ''' </summary>
    Private Sub VytvorCenoveVyrovnanie(ByVal rozdielCeny As Decimal, ByVal vydajovyDoklad As Boolean, ByVal pokladna As tAgendaPenaznyDennik)
        Dim mm As UnitOfWorkEcoSun = pokladna.Uow
        Dim novaPol As New tPenaznyDennik(mm) With {
            .DennikDoklad = EditObjectDoklad,
            .Poznamka = "centové vyrovnanie", .PohybClenenie = If(vydajovyDoklad, pokladna.PohybVydajCV, pokladna.PohybPrijemCV)
        }
        EditObjectDoklad.Polozky.Add(novaPol)
        If vydajovyDoklad Then
            novaPol.AplikacnaLogikaVypnuta = True
            novaPol.Vydaj = rozdielCeny
            novaPol.AplikacnaLogikaVypnuta = False
            novaPol.ZakladNulova = rozdielCeny
        Else
            novaPol.AplikacnaLogikaVypnuta = True
            novaPol.Prijem = rozdielCeny
            novaPol.AplikacnaLogikaVypnuta = False
            novaPol.ZakladNulova = rozdielCeny
        End If

    End Sub

    ''' <summary>
    ''' Checking the box unlocks the VAT breakdown, and unchecking it locks the breakdown again
    ''' whatever NastavPodlaUhrady decided earlier.
    ''' </summary>
    Private Sub pBCheckEditPovolitZmenuDPH_CheckedChanged(sender As Object, e As EventArgs) Handles pBCheckEditPovolitZmenuDPH.CheckedChanged
        If pBCheckEditPovolitZmenuDPH.Checked Then
            NastavEnabledRozpisDPH(False)
        Else
            NastavEnabledRozpisDPH(True)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate used by BeginInvoke to run the Nastav methods after the current
    ''' binding event finishes.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class
