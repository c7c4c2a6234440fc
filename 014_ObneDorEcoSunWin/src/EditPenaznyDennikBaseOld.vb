' Runs an editor form for a money-journal document: a header (tPenaznyDennikDoklad) and its items
' (tPenaznyDennik), where either one can be the EditObject. Both are resolved through
' EditObjectDoklad and EditObjectPol, and item-level controls follow the currency position over
' the header's Polozky collection. InitBaseControls binds the controls, creates the
' ZapisSaldoHelper and registers NastavPrvky as the header's UI-refresh callback. It must run
' before the form is shown, because the Shown handler calls InicializujPrvky, then NastavPrvky,
' then NastavSaldo and NastavPodlaUhrady, and these use the helper. Edit-value handlers defer
' those refreshes with BeginInvoke, and Closed removes the callback again.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo

Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class EditPenaznyDennikBaseOld
    Inherits Fw.Win._frmEditDetail


    Public EditCollectionDoklad As XPCollectionSun 'v detaile použité iba na volanie is POV
    ''' <summary>
    ''' Created in InitBaseControls and repointed to the current item in PolozkaChanged. It stays
    ''' Nothing until InitBaseControls has run, so NastavPodlaUhrady cannot be called before then.
    ''' </summary>
    Private SaldoHelper As ZapisSaldoHelper
    ''' <summary>
    ''' When True, NastavPodlaUhrady unlocks the amounts, document number and date even on a paid
    ''' item, and disables the write button and the VS field.
    ''' </summary>
    Public ZapisZoNorritec As Boolean = False
    Protected VolanieZoNorritec As Boolean = False

    ''' <summary>
    ''' The form counts as changed after it was shown if either the header or the current item
    ''' reports changes.
    ''' </summary>
    Public Overrides ReadOnly Property EditObjectMaZmenyPoShown As Boolean
        Get
            Return CType(Me.EditObjectDoklad, XPObjectObneDor).MaZmenyPoShown Or CType(Me.EditObjectPol, XPObjectObneDor).MaZmenyPoShown
        End Get
    End Property

    ''' <summary>
    ''' This property is a constant False, so every "If Not Me.CM" test below takes the
    ''' single-currency path and the currency/rate bindings are not set up.
    ''' </summary>
    Public ReadOnly Property CM As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' If the form edits an item, the item's header is returned. An item with no header is first
    ''' attached to ParentObject, so reading this property can change the item.
    ''' </summary>
    Public Overloads ReadOnly Property EditObjectDoklad() As tPenaznyDennikDoklad
        Get
            If TypeOf Me.EditObject Is tPenaznyDennikDoklad Then
                Return CType(Me.EditObject, tPenaznyDennikDoklad)
            Else
                If CType(Me.EditObject, tPenaznyDennik).DennikDoklad Is Nothing Then
                    CType(Me.EditObject, tPenaznyDennik).DennikDoklad = CType(Me.ParentObject, tPenaznyDennikDoklad)
                End If
                Return CType(Me.EditObject, tPenaznyDennik).DennikDoklad
            End If

        End Get

    End Property
    ''' <summary>
    ''' The current item is whatever the currency manager over Polozky points at. A header with zero
    ''' items yields Nothing, and callers such as NastavPrvky check for that.
    ''' </summary>
    Public Overloads ReadOnly Property EditObjectPol() As tPenaznyDennik
        Get
            If TypeOf Me.EditObject Is tPenaznyDennikDoklad Then
                If CType(Me.EditObject, tPenaznyDennikDoklad).Polozky.Count = 0 Then
                    Return Nothing
                End If
            End If

            Return BindingContext(BindingColPol).Current


        End Get

    End Property
    ''' <summary>
    ''' Kolekcia xpo objektov prepájaná na dataSource objektu
    ''' </summary>
    Public ReadOnly Property BindingColDoklad As Object
        Get
            ' In a header edit, header controls bind to EditCollection. In an item edit, they bind
            ' directly to the item's header object.
            If TypeOf Me.EditObject Is tPenaznyDennikDoklad Then
                Return Me.EditCollection
            Else
                Return CType(Me.EditObject, tPenaznyDennik).DennikDoklad
            End If
        End Get
    End Property
    ''' <summary>
    ''' Kolekcia xpo objektov prepájaná na dataSource objektu
    ''' </summary>
    Public ReadOnly Property BindingColPol As Object
        Get

            ' Both header and item editors share the currency manager of this one collection, so
            ' changing its Position changes which item every item control shows.
            Return Me.EditObjectDoklad.Polozky
        End Get
    End Property

    ''' <summary>
    ''' The parameterless constructor only builds the designer layout and does not set up any edit
    ''' parameters.
    ''' </summary>
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Konštruktor pre interné založenie pokladničného dokladu
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre, pVolanieZoNorritec As Boolean)


        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Stored as passed by the caller.
        Me.VolanieZoNorritec = pVolanieZoNorritec

        ' Add any initialization after the InitializeComponent() call.
        If TypeOf Me.EditObject Is tPenaznyDennik Then 'V Edit sa chce polozka pokladničného dokladu
            ' A brand-new item gets a fresh header in the same unit of work, so header and item
            ' are committed or discarded together.
            If Me.EditMod = EditMod.InsertDatabaze Then
                Dim Doklad As New tPenaznyDennikDoklad(Me.EditUnitOfWork)

                CType(Me.EditObject, tPenaznyDennik).DennikDoklad = Doklad
            End If
            ' This moves the currency manager to the edited item, so that EditObjectPol returns
            ' that item rather than the first one.
            Me.BindingContext(Me.BindingColPol).Position = Me.EditObjectDoklad.Polozky.IndexOf(Me.EditObject)
        End If
    End Sub

    ''' <summary>
    ''' Binds every control and wires up the helpers. The empty-item check and the EditObjectPol
    ''' reads come before any binding, because the bindings need a current item.
    ''' </summary>
    Protected Overridable Sub InitBaseControls()

        ' A header with no items would leave EditObjectPol as Nothing. One blank item is added so
        ' that the item bindings below have a target.
        If Me.EditObjectDoklad.Polozky.Count = 0 Then
            'Pridanie prazdnych poloziek
            Dim pdp As New tPenaznyDennik(Me.EditUnitOfWork)

            Me.EditObjectDoklad.Polozky.Add(pdp)
        End If

        ' A new record starts with the current date and time on the current item.
        If Me.EditMod = Fw.Win.EditMod.InsertDatabaze Then
            Me.EditObjectPol.Datum = Now
        End If

        ' The helper gets the current item, the two payment buttons and NastavPodlaUhrady as its
        ' callback for re-applying the paid/unpaid locks.
        SaldoHelper = New ZapisSaldoHelper(Me.EditObjectPol, Me.AplikaciaWin, Me.pbtnZapisatDoNorritec,
            Me.pbtnZrusitUhradu, AddressOf NastavPodlaUhrady)
        Me.pbtnZapisatDoNorritec.EnterMoveNextControl = True
        Me.pbtnZrusitUhradu.EnterMoveNextControl = True
        ' The header calls back into NastavPrvky when it wants the UI refreshed.
        ' EditPokladnicnyDoklad_Closed clears this again.
        Me.EditObjectDoklad.FuncAktualizujUI = AddressOf NastavPrvky

        'vzostupné zoradenie položiek dokumentu
        Dim Sorting As New SortingCollection
        ' Items are sorted ascending by Polozka, so the position used in the "(n/m)" title and by
        ' the navigation buttons follows item numbers.
        Sorting.Add(New SortProperty("Polozka", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me.EditObjectDoklad.Polozky.Sorting = Sorting


        BindXpoTextEdit(Me.pBDateEditDatum, "Datum", Me.BindingColPol, Me.EditObjectPol, False)
        ' Pending edits on EditCollection are committed before the header totals are bound.
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()
        If Not Me.CM Then
            ' The header receipt/expense totals are shown rounded to 2 decimals.
            BindXpoTextEdit(Me.pBCalcEditPrijemDoklad, "Prijem", Me.BindingColDoklad, Me.EditObjectDoklad, False)
            Me.pBCalcEditPrijemDoklad.NastavZaokruhlenie(eZaokruhlenie.e2, "")
            BindXpoTextEdit(Me.pBCalcEditVydajDoklad, "Vydaj", Me.BindingColDoklad, Me.EditObjectDoklad, False)
            Me.pBCalcEditVydajDoklad.NastavZaokruhlenie(eZaokruhlenie.e2, "")
        Else
            ' Currency, rate and foreign-currency amounts are bound here, and the domestic item
            ' amounts are made read-only.
            BindXpoLookupView(Me.pBLookUpEditMena, "KodMeny", Me.GetView(Of tMena)(Nothing, Nothing),
                                 "Mena!", New String() {"KodMeny", "Nazov"}, Me.BindingColDoklad, 0, -1,
                                 "EditValueObject")

            BindXpoTextEdit(Me.pButtonEditKurz, "Kurz", Me.BindingColDoklad, Me.EditObjectDoklad, False)
            Me.pButtonEditKurz.Init(Me.pBLookUpEditMena, Nothing, Nothing, Me.pBDateEditDatum, AddressOf Me.NastavPrvky,
                Nothing, Nothing)

            BindXpoTextEdit(Me.pBCalcEditPrijemCM, "PrijemCM", Me.BindingColPol, Me.EditObjectPol, False)
            Me.pBCalcEditPrijemCM.NastavZaokruhlenie(eZaokruhlenie.e2, "")
            BindXpoTextEdit(Me.pBCalcEditVydajCM, "VydajCM", Me.BindingColPol, Me.EditObjectPol, False)
            Me.pBCalcEditVydajCM.NastavZaokruhlenie(eZaokruhlenie.e2, "")
            BindXpoTextEdit(Me.pBCalcEditPrijemDokladCM, "PrijemCM", Me.BindingColDoklad, Me.EditObjectDoklad, False)
            Me.pBCalcEditPrijemDokladCM.NastavZaokruhlenie(eZaokruhlenie.e2, "")
            BindXpoTextEdit(Me.pBCalcEditVydajDokladCM, "VydajCM", Me.BindingColDoklad, Me.EditObjectDoklad, False)
            Me.pBCalcEditVydajDokladCM.NastavZaokruhlenie(eZaokruhlenie.e2, "")

            Me.pBCalcEditPrijem.SetReadOnly()
            Me.pBCalcEditVydaj.SetReadOnly()
        End If
        ' The document type is bound to the header's DruhDokladu, and the lookup shows the Druh
        ' and Nazov columns.
        BindXpoLookupView(Me.pBLookUpEditXpcDruh, "Druh", Me.GetView(Of tDruhUctDokladu)(Nothing, Nothing),
                             _frmEditDetail.BindProperty("DruhDokladu"),
                             New String() {tDruhUctDokladu.Fields.Druh.PropertyName,
                                           tDruhUctDokladu.Fields.Nazov.PropertyName}, Me.BindingColDoklad, 0, -1,
                             "EditValueObject")

        BindXpoTextEdit(Me.pBCalcEditCislo, "CisloDokladu", Me.BindingColDoklad, Me.EditObjectDoklad, False)
        Me.pBCalcEditCislo.SetFormatInteger()
        BindXpoTextEdit(Me.pBCalcEditPrijem, "Prijem", Me.BindingColPol, Me.EditObjectPol, False)
        Me.pBCalcEditPrijem.NastavZaokruhlenie(eZaokruhlenie.e2, "")
        BindXpoTextEdit(Me.pBCalcEditVydaj, "Vydaj", Me.BindingColPol, Me.EditObjectPol, False)
        Me.pBCalcEditVydaj.NastavZaokruhlenie(eZaokruhlenie.e2, "")

        ' The organization lookup is bound to the current item, with a popup width of 750.
        BindSearchLookUpEditLinq(Me.pBSearchLookUpOrg, "Nazov", Me.GetQuery(Of tOrganizacia),
                                 _frmEditDetail.BindProperty("Organizacia"), SpolFunES.GetStlpceOrganizacia(Me.AplikaciaData),
                                 Me.BindingColPol, 0, 750)

        BindXpoTextEdit(Me.pBcalcEditPolozka, "Polozka", Me.BindingColPol, Me.EditObjectPol, False)
        Me.pBcalcEditPolozka.SetFormatInteger()
        BindXpoLookupView(Me.pBLookUpEditXpcPohyb, "DruhPohybu", Me.GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing),
                             Fw.Win._frmEditDetail.BindProperty("PohybClenenie"),
                             New String() {"DruhPohybu", "NazovPohybu"}, Me.BindingColPol, 0, -1,
                             "EditValueObject")
        BindXpoLookupView(Me.pBLookUpEditXpcHS, "Cislo", Me.GetView(Of tHS)(Nothing, Nothing),
                             Fw.Win._frmEditDetail.BindProperty("HS"),
                             New String() {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName},
                             Me.BindingColPol, 0, -1, "EditValueObject")


        ' Only the orders returned by GetZakazkyWhere are offered in the order lookup.
        Dim QueryPripad = DataSpolfunEcoSun.GetZakazkyWhere(Me.GetQuery(Of tPripad))

        BindSearchLookUpEditLinq(Me.pBLookUpEditXpcZakazka,
                                 SpolFunES.GetDisplayMemberPripad(Me.AplikaciaData),
                                 QueryPripad,
                                 Fw.Win._frmEditDetail.BindProperty("Zakazka"),
                                 SpolFunES.GetStlpcePripad(Me.AplikaciaData), Me.BindingColPol, 0, 750)

        Me.pBLookUpEditXpcZakazka.VypniEditTlacitka = True
        BindXpoTextEdit(Me.pBTextEditPoznamka, "Poznamka", Me.BindingColPol, Me.EditObjectPol, False)
        ' The note's button picks a tKartaNeskladova by Katalog.Nazov, and
        ' pBTextEditPoznamka_ButtonClick turns the chosen card into an account.
        Me.pBTextEditPoznamka.SetParams(GetType(tKartaNeskladova), "Katalog.Nazov", Nothing)


        BindXpoTextEdit(Me.pBTextEditKomu, "Komu", Me.BindingColPol, Me.EditObjectPol, False)
        ' This is the tooltip of the first button. pBTextEditKomu_EditValueChanged shows or hides
        ' that button depending on whether an organization is chosen.
        CType(Me.pBTextEditKomu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.
            Item(0).ToolTip = "Výber z osôb vybranej organizácie"


        BindXpoTextEdit(Me.pBTextEditVS, "VS", Me.BindingColPol, Me.EditObjectPol, False)

        ' These are the item navigation/new/delete buttons over Polozky. After a new item is
        ' created, they call InicializujPrvky to refresh the controls and focus.
        Me.pUcPolozkyTlacitka1.Init(Me, Me.EditObjectDoklad.Polozky, Me.EditObjectPol, Nothing, True)
        Me.pUcPolozkyTlacitka1.FuncNastavPrvkyPoNovom = AddressOf InicializujPrvky

        Me.InitPanels()
    End Sub


    ''' <summary>
    ''' Sets up the three child grids: items and VAT lines on the header, and the split lines of the
    ''' current item.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        Me.pUPanelGridPol.InitAsChildEdit(Me.EditObjectDoklad, "Polozky", Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.pUPanelGridDPH1.InitAsChildEdit(Me.EditObjectDoklad, "DphPolozky", Nothing, Me.AplikaciaWin, True, Nothing, True)
        ' This grid is bound to the item that is current at init time.
        ' UcPolozkyTlacitka1_PolozkaChanged rebinds it whenever another item becomes current.
        Me.pUPanelGridRozuctovanie.InitAsChildEdit(Me.EditObjectPol, "Rozuctovanie", GetType(EditPenaznyDennikRozuctovanie), Me.AplikaciaWin, True, Nothing, True)
        ' The item grid is only for viewing and navigation: its toolbar is hidden and editing is
        ' forbidden.
        Me.pUPanelGridPol.BarHlavny.Visible = False
        Me.pUPanelGridPol.ZakazEdit = True
    End Sub

    ''' <summary>
    ''' Both JePrijem and JeVydaj return False, so each "Enabled = Not JeVydaj/JePrijem" below
    ''' evaluates to True.
    ''' </summary>
    Private ReadOnly Property JePrijem As Boolean
        Get
            Return False
        End Get
    End Property

    Private ReadOnly Property JeVydaj As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Recomputes enabled states, the title, the button states, the saldo state and the VAT state.
    ''' It returns False and changes nothing when there is no current item.
    ''' </summary>
    Private Function NastavPrvky() As Boolean
        ' Both currency managers are committed first, so values typed but not yet pushed to the
        ' objects are seen by the checks below.
        Me.BindingContext(Me.BindingColDoklad).EndCurrentEdit()
        Me.BindingContext(Me.BindingColPol).EndCurrentEdit()

        If Me.EditObjectPol Is Nothing Then Return False


        Me.pBCalcEditPrijem.Enabled = Not Me.JeVydaj
        Me.pBCalcEditVydaj.Enabled = Not Me.JePrijem

        Me.NastavZjednodusenyERP()

        If Not Me.CM Then
            Me.pBCalcEditPrijemDPH.Enabled = Not Me.JeVydaj
            Me.pBCalcEditPrijemZaklad.Enabled = Not Me.JeVydaj
            Me.pBCalcEditVydajDPH.Enabled = Not Me.JePrijem
            Me.pBCalcEditVydajZaklad.Enabled = Not Me.JePrijem
        Else
            Me.pBCalcEditPrijemCM.Enabled = Not Me.JeVydaj
            Me.pBCalcEditVydajCM.Enabled = Not Me.JePrijem
        End If

        Dim Titulok As String = ""
        ' The position is 1-based, for example the third item of five gives "(3/5)".
        Dim AutoNadpis As String = String.Format("({0}/{1})", Me.EditObjectDoklad.Polozky.IndexOf(Me.EditObjectPol) + 1,
                                                 Me.EditObjectDoklad.Polozky.Count)
        ' An agenda code not listed here leaves the title empty.
        Select Case Me.EditObjectDoklad.AgendaDennik.Kod
            Case eJUagenda.Pokladna
                Titulok = String.Format("Pokladničný doklad {0}", AutoNadpis)
            Case eJUagenda.Banka
                Titulok = String.Format("Výpis z banky {0}", AutoNadpis)
            Case eJUagenda.InyPrijem_InyVydaj
                Titulok = String.Format("Iný príjem/výdaj {0}", AutoNadpis)
            Case eJUagenda.SocialnyFond
                Titulok = String.Format("Sociálny fond {0}", AutoNadpis)
            Case eJUagenda.PriebeznaPolozka
                Titulok = String.Format("Priebežná položka {0}", AutoNadpis)
        End Select
        Me.BarStaticItemNadpis.Caption = Titulok


        If Not Me.pgrpDoklad Is Nothing Then
            ' With the PrvyRiadok setting, the title already sits on the bar, so the group shows a
            ' fixed caption instead.
            If Me.AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.PrvyRiadok Then
                'text pruhu je súčasťou nadpisu
                Me.pgrpDoklad.Text = "Základné údaje"
            Else
                Me.pgrpDoklad.Text = Titulok
            End If
        End If

        ' A header with DokladFS set cannot gain or lose items. The buttons are not re-enabled
        ' here when DokladFS is Nothing.
        If Not Me.EditObjectDoklad.DokladFS Is Nothing Then
            Me.pUcPolozkyTlacitka1.btnNovy.Enabled = False
            Me.pUcPolozkyTlacitka1.btnVymaz.Enabled = False
        End If


        ' NastavSaldo runs first because it ends by applying the paid/unpaid locks, and
        ' NastavDphPlnenie may then disable VAT controls on top of them.
        Me.NastavSaldo()
        Me.NastavDphPlnenie()
        Return True
    End Function


    Private Sub NastavZjednodusenyERP()
        If Not Me.playZjednoduseny Is Nothing Then
        End If
    End Sub
    ''' <summary>
    ''' An item counts as paid when its Saldo is set. Paid items get their amounts, organization,
    ''' VS, cost centre, movement, order and date locked, and later blocks may override that.
    ''' </summary>
    Private Function NastavPodlaUhrady() As Boolean
        Me.BindingContext(Me.BindingColPol).EndCurrentEdit()
        Dim PolJeUhradena As Boolean = (Not Me.EditObjectPol.Saldo Is Nothing)
        Me.SaldoHelper.NastavBtnZapisDoNorritec()

        Me.pBCalcEditPrijem.Properties.ReadOnly = PolJeUhradena
        Me.pBCalcEditVydaj.Properties.ReadOnly = PolJeUhradena
        ' The VAT controls are touched only when the VAT-rate lookup exists on this layout.
        If Not Me.pBLookUpEditDphSadzba Is Nothing Then
            Me.pBCalcEditPrijemDPH.Properties.ReadOnly = PolJeUhradena
            Me.pBCalcEditPrijemZaklad.Properties.ReadOnly = PolJeUhradena
            Me.pBCalcEditVydajDPH.Properties.ReadOnly = PolJeUhradena
            Me.pBCalcEditVydajZaklad.Properties.ReadOnly = PolJeUhradena
            Me.pBLookUpEditDphSadzba.Properties.ReadOnly = PolJeUhradena
        End If
        Me.pBSearchLookUpOrg.Properties.ReadOnly = PolJeUhradena
        Me.pBTextEditVS.Properties.ReadOnly = PolJeUhradena
        Me.pBLookUpEditXpcHS.Properties.ReadOnly = PolJeUhradena
        Me.pBLookUpEditXpcPohyb.Properties.ReadOnly = PolJeUhradena
        Me.pBLookUpEditXpcZakazka.Properties.ReadOnly = PolJeUhradena
        Me.pBDateEditDatum.Properties.ReadOnly = PolJeUhradena

        ' Cancelling a payment needs a paid item on a header without DokladFS, and, as the next
        ' block adds, an item attached to a header.
        Me.pbtnZrusitUhradu.Enabled = PolJeUhradena And (Me.EditObjectDoklad.DokladFS Is Nothing)

        If Not Me.EditObjectPol.DennikDoklad Is Nothing Then
        Else
            Me.pbtnZrusitUhradu.Enabled = False
        End If

        ' This runs after the locks, so it wins over them: amounts, number and date become
        ' editable even on a paid item.
        If Me.ZapisZoNorritec Then
            Me.pbtnZapisatDoNorritec.Enabled = False
            Me.pBCalcEditPrijem.Properties.ReadOnly = False
            Me.pBCalcEditVydaj.Properties.ReadOnly = False
            Me.pBCalcEditCislo.Properties.ReadOnly = False
            Me.pBDateEditDatum.Properties.ReadOnly = False

            Me.pBTextEditVS.Enabled = False
        End If

        ' In the filter-layout mode, the write button and item navigation are switched off
        ' whatever was set above.
        If Me.EditMod = EditMod.NastaveniaVzhladufiltra Then
            Me.pbtnZapisatDoNorritec.Enabled = False
            Me.pUcPolozkyTlacitka1.Enabled = False
        End If

        Return True

    End Function

    ''' <summary>
    ''' The second note button's tooltip is set at runtime only, then the controls and focus are
    ''' initialised.
    ''' </summary>
    Private Sub EditPokladnicnyDoklad_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Not Systemove.IsDesignMode Then
            CType(Me.pBTextEditPoznamka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Item(1).
                ToolTip = "Výber položky z neskladových kariet (prepíše analytický účet) <F3>"
        End If
        Me.InicializujPrvky()
    End Sub

    ''' <summary>
    ''' Focus goes to the date field in single-currency mode. In currency mode it goes to the
    ''' expense or receipt amount, depending on the header's PV.
    ''' </summary>
    Private Function InicializujPrvky() As Boolean
        If Not Systemove.IsDesignMode Then
            Me.NastavPrvky()

            If Not Me.CM Then
                Me.ActiveControl = Me.pBDateEditDatum
            Else
                If Me.EditObjectDoklad.PV = ePoklPohyb.Výdaj Then
                    Me.ActiveControl = Me.pBCalcEditVydajCM
                Else
                    Me.ActiveControl = Me.pBCalcEditPrijemCM
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' When another item becomes current, the saldo helper, the split-lines grid and the control
    ''' states are moved to it.
    ''' </summary>
    Private Sub UcPolozkyTlacitka1_PolozkaChanged(ByVal polozka As XPObjectObneDor, ByVal Funkcia As ucPolozkyTlacitka.eFunkcia) Handles pUcPolozkyTlacitka1.PolozkaChanged
        Me.SaldoHelper.NastavDokladPol(polozka)

        ' A new item takes Komu from the organization name, cut to the column's maximum size. For
        ' example, a 60-character name with a 50-character limit keeps its first 50 characters.
        If Funkcia = ucPolozkyTlacitka.eFunkcia.Nový Then
            Dim Pol As tPenaznyDennik = Me.EditObjectDoklad.Polozky(Me.BindingContext(Me.BindingColPol).Position - 1)
            If Not Me.EditObjectPol.Organizacia Is Nothing Then
                If Not String.IsNullOrEmpty(Me.EditObjectPol.Organizacia.Nazov) Then
                    Me.EditObjectPol.Komu = Strings.Left(Me.EditObjectPol.Organizacia.Nazov,
                                                                     DirectCast(Me.EditObjectPol,
                                                                                XpoEcoSun).
                                                                         AplikaciaDataEcoSun.GetMaxPropertySize(
                                                                             GetType(tPenaznyDennik), "Komu", False))
                End If
            End If
        End If
        ' The panel, its grid and its parent are all repointed, so new split lines are created
        ' under the current item.
        Me.pUPanelGridRozuctovanie.DataSource = Me.EditObjectPol.Rozuctovanie
        Me.pUPanelGridRozuctovanie.GridControl.DataSource = Me.EditObjectPol.Rozuctovanie
        Me.pUPanelGridRozuctovanie.ParentObject = Me.EditObjectPol


        Me.NastavPrvky()
    End Sub


    ''' <summary>
    ''' The callback is removed so the header no longer calls NastavPrvky on a closed form.
    ''' </summary>
    Private Sub EditPokladnicnyDoklad_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.EditObjectDoklad.FuncAktualizujUI = Nothing
    End Sub

    ''' <summary>
    ''' The VAT-rate lookup is given the current item before its button action runs, on both click
    ''' and press.
    ''' </summary>
    Private Sub BLookUpEditDphSadzba_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBLookUpEditDphSadzba.ButtonClick
        Me.pBLookUpEditDphSadzba.EditObject = Me.EditObjectPol
    End Sub


    Private Sub BLookUpEditDphSadzba_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBLookUpEditDphSadzba.ButtonPressed
        Me.pBLookUpEditDphSadzba.EditObject = Me.EditObjectPol
    End Sub

    Private Sub BLookUpEditPredkont_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pBLookUpEditPredkont.EditValueChanged
        ' BeginInvoke lets the editor finish its value-change event before NastavSaldo commits the
        ' binding and reads the item.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Me.NastavSaldo))


    End Sub

    Private Sub pBLookUpEditXpcProtiUcet_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pBLookUpEditXpcPohyb.EditValueChanged

        Me.BeginInvoke(New InvokeDelegate(AddressOf Me.NastavSaldo))
    End Sub

    ''' <summary>
    ''' Decides whether the VS field and the write-to-register button are usable from the item's
    ''' posting template and saldo, then re-applies the paid/unpaid locks.
    ''' </summary>
    Private Sub NastavSaldo()
        Me.BindingContext(Me.BindingColPol).EndCurrentEdit()
        ' Writing is allowed when there is no template, or when the template's ZapisDoNorritec is
        ' anything other than Žiadny.
        Dim Zapisat As Boolean = Me.EditObjectPol.PredkontaciaPU Is Nothing OrElse Me.EditObjectPol.PredkontaciaPU.ZapisDoNorritec <> eSaldoPolTyp.Žiadny
        Me.pBTextEditVS.Enabled = Zapisat
        ' An item that already has a Saldo keeps the button enabled even when its template forbids
        ' writing.
        Me.pbtnZapisatDoNorritec.Enabled = Zapisat Or Not Me.EditObjectPol.Saldo Is Nothing
        If Me.pbtnZapisatDoNorritec.Enabled And Not Me.EditObjectPol.PredkontaciaPU Is Nothing And Me.EditObjectPol.Saldo Is Nothing Then
            ' In this branch ZapisDoNorritec is never NeZapisovat, so this is always False. Enter
            ' stops on the button instead of moving on.
            Me.pbtnZapisatDoNorritec.EnterMoveNextControl = Me.EditObjectPol.PredkontaciaPU.ZapisDoNorritec = eSaldoPolTyp.Žiadny

        Else
            Me.pbtnZapisatDoNorritec.EnterMoveNextControl = True
        End If

        Me.NastavPodlaUhrady()
        ' Null propagation turns a missing item or movement into Nothing. That makes the
        ' comparison Nothing, which the If treats as False, so the group is hidden.
        If EditObjectPol?.PohybClenenie?.StlpecPohybu = eJUpohyb.Rozuctovanie Then
            Me.pGrpRozuctovanie.Visibility = LayoutVisibility.Always
        Else
            Me.pGrpRozuctovanie.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The person picker is offered only once an organization is selected, and it is filtered to
    ''' persons whose Organizacia equals the selected value.
    ''' </summary>
    Private Sub pBTextEditKomu_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pBTextEditKomu.EditValueChanged
        If Fw.Data.DataSpolFun.MaHodnotu(Me.pBSearchLookUpOrg.EditValue) Then
            CType(Me.pBTextEditKomu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Item(0).Visible =
                True
            Me.pBTextEditKomu.SetParams(GetType(tOsoba), "CeleMenoBezFunkcie",
                                        CriteriaOperator.Parse(
                                            String.Format("{0}=?", "Organizacia"), Me.pBSearchLookUpOrg.EditValue))

            ' After load, a changed organization value is replaced by the Oid of the selected
            ' object, so the edit value holds the key.
            If Me.Loaded Then
                If Not Me.pBSearchLookUpOrg.EditValue.Equals(Me.pBSearchLookUpOrg.OldEditValue) Then
                    Me.pBSearchLookUpOrg.EditValue =
                        CType(Me.pBSearchLookUpOrg.EditValueObject, tOrganizacia).Oid
                End If
            End If
        Else
            CType(Me.pBTextEditKomu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Item(0).
                Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Picking a non-stock card sets the item's account. An expense document uses the card's
    ''' UcetNeskladovy, anything else uses UcetVynosovy, and a card without that account leaves Ucet
    ''' unchanged.
    ''' </summary>
    Private Sub pBTextEditPoznamka_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) _
        Handles pBTextEditPoznamka.ButtonClick

        If Not Me.pBTextEditPoznamka.Vyber Is Nothing Then
            ' The item is committed before Ucet is set in code, so the pending edits are not lost.
            Me.BindingContext(Me.BindingColPol).EndCurrentEdit()
            Dim nUcetAnalytika As tUcetAnalytika
            If Me.EditObjectDoklad.PV = ePoklPohyb.Výdaj Then
                nUcetAnalytika =
                    CType(Me.EditUnitOfWork.GetObjectByOid(Of tKartaNeskladova)(Me.pBTextEditPoznamka.Vyber), tKarta).
                        UcetNeskladovy
            Else
                nUcetAnalytika =
                    CType(Me.EditUnitOfWork.GetObjectByOid(Of tKartaNeskladova)(Me.pBTextEditPoznamka.Vyber), tKarta).
                        UcetVynosovy
            End If
            If Not nUcetAnalytika Is Nothing Then
                Me.EditObjectPol.Ucet = nUcetAnalytika
            End If


        End If
    End Sub

    Private Sub pBLookUpEditPredkont_EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean) Handles pBLookUpEditPredkont.EditValueChangedVyberZGridu


    End Sub

    Private Sub pBLookUpEditDphSadzba_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditDphSadzba.EditValueChanged
        ' The refresh is deferred for the same reason as NastavSaldo: the editor completes its own
        ' change first.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Me.NastavDphPlnenie))
    End Sub

    ''' <summary>
    ''' In the closing-rate case, the VAT-rate lookup and the VAT amounts are disabled.
    ''' </summary>
    Private Sub NastavDphPlnenie()
        Me.BindingContext(Me.BindingColPol).EndCurrentEdit()
        If Me.JeZavierkovyKR Then
            If Not Me.pBLookUpEditDphSadzba Is Nothing Then
                Me.pBLookUpEditDphSadzba.Enabled = False
                Me.pBCalcEditPrijemDPH.Enabled = False
                Me.pBCalcEditVydajDPH.Enabled = False

            End If
        Else
            Dim nDphPV As eDphPV
            ' Receipts map to output tax, expenses to input tax, and Nič to Nothing.
            Select Case Me.EditObjectPol.DennikDoklad.PV
                Case ePoklPohyb.Príjem
                    nDphPV = eDphPV.Daň_na_výstupe
                Case ePoklPohyb.Výdaj
                    nDphPV = eDphPV.Daň_na_vstupe
                Case ePoklPohyb.Nič
                    nDphPV = Nothing

            End Select
            If Me.Loaded Then
                Me.NastavZjednodusenyERP()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True when the header has a non-zero rate and a domestic amount but no foreign-currency
    ''' amounts. For example, Kurz 1.2, Prijem 100, PrijemCM 0 and VydajCM 0 gives True. A missing
    ''' header or item gives False.
    ''' </summary>
    Private Function JeZavierkovyKR() As Boolean
        If Me.EditObjectDoklad Is Nothing Then Return False
        If Me.EditObjectPol Is Nothing Then Return False

        If Me.EditObjectDoklad.Kurz <> 0 And
            (Me.EditObjectDoklad.Prijem <> 0 Or
             Me.EditObjectDoklad.Vydaj <> 0) And
            Me.EditObjectDoklad.PrijemCM = 0 And
            Me.EditObjectDoklad.VydajCM = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub pButtonEditKurz_Validated(sender As Object, e As EventArgs) Handles pButtonEditKurz.Validated
        If Me.EditObjectPol Is Nothing Then Exit Sub
        If Me.EditObjectPol.PrijemCM <> 0 Then
        End If
        If Me.EditObjectPol.VydajCM <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' When the date editor is set to remember its value, a non-empty item date is copied to the
    ''' header's date.
    ''' </summary>
    Private Sub pBDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles pBDateEditDatum.EditValueChanged
        If Me.pBDateEditDatum.HodnotaAutomatickyPamatat Then
            If Fw.Data.DataSpolFun.MaHodnotu(Me.pBDateEditDatum.EditValue) Then
                Me.EditObjectDoklad.Datum = CType(Me.pBDateEditDatum.EditValue, Date)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The plus key acts as "next" while inserting and as "save" while editing in the database. The
    ''' ByRef flag tells the caller the key was used.
    ''' </summary>
    Private Sub BoloStlacenePlus(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        If Me.EditMod = Fw.Win.EditMod.InsertDatabaze Or Me.EditMod = Fw.Win.EditMod.InsertBuffer Then
            VyprazdnitBuffer = True
            ' PerformClick runs the same handler as a mouse click on the button.
            Me.UcStyriEditTlacitka1.cmdDalsi.PerformClick()
        ElseIf Me.EditMod = Fw.Win.EditMod.EditDatabaze Then
            '+ bol stlačený na editácii v databáze
            VyprazdnitBuffer = True
            Me.UcStyriEditTlacitka1.cmdUlozit.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Intercepts the numeric-keypad plus key before the focused editor sees it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey _
    (ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) _
    As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Add
                Me.BoloStlacenePlus(VyprazdnitBuffer)

        End Select
        ' A used key has its message replaced by an empty one before the base class gets it, so
        ' the "+" does not reach the editor as a message. The base class still receives keyData.
        If VyprazdnitBuffer Then msg = New Message()
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' This parameterless delegate lets NastavSaldo and NastavDphPlnenie be queued with
    ''' BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class
