' Edits a journal template document (tDennikDokladSablona) and its item rows (tDennikSablona) in
' one unit of work. The form can be opened either on the document or on a single item, and
' EditObjectDoklad and EditObjectPol resolve both cases to the same document/current-item pair.
' The constructor makes sure an item exists and positions the item binding before InitProperties
' binds every control and registers the UI refresh callbacks on the data objects. After that, item
' navigation through UcPolozkyTlacitka1, account changes and DPH dialogs all go back through
' NastavPrvkyPodlaDokladu/NastavPrvkyPodlaPol to refresh editor states. FormClosed detaches the
' document callback and the collection handler again.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.FW.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Pu
Public Class EditDennikSablona
    Public EditCollectionDoklad As XPCollectionSun
    ''' <summary>
    ''' Second error provider, bound to the item collection in InitErrorProvider2 so that item-level
    ''' validation errors show on this form; it stays Nothing in design mode.
    ''' </summary>
    Private WithEvents DXErrorProvider2 As bDXErrorProvider
    ''' <summary>
    ''' Returns the edit object when it is the document. Otherwise the edit object is an item, and
    ''' its parent document is returned. If that item has no parent yet, a new document is created
    ''' in the same unit of work, linked to the item and given the item as its current item, so
    ''' later calls return that same document.
    ''' </summary>
    Public ReadOnly Property EditObjectDoklad() As tDennikDokladSablona
        Get
            If (TypeOf EditObject Is tDennikDokladSablona) Then
                Return (TryCast(EditObject, tDennikDokladSablona))
            Else
                Dim Doklad = CType(EditObject, tDennikSablona).DennikDoklad
                If Doklad Is Nothing Then
                    Doklad = New tDennikDokladSablona(EditUnitOfWork)
                    CType(EditObject, tDennikSablona).DennikDoklad = Doklad
                    Doklad.AktualnaPolozka = CType(EditObject, tDennikSablona)
                End If
                Return (Doklad)
            End If

        End Get
    End Property
    ''' <summary>
    ''' Current row of the item currency manager. It returns Nothing only when a document has no
    ''' items, which the constructor prevents by adding one before InitProperties runs.
    ''' </summary>
    Public ReadOnly Property EditObjectPol() As tDennikSablona
        Get
            If (TypeOf EditObject Is tDennikDokladSablona) Then
                If EditObjectDoklad.Polozky.Count = 0 Then Return Nothing
                Return CType(BindingContext(BindingColPol).Current, tDennikSablona)
            Else
                Return CType(BindingContext(BindingColPol).Current, tDennikSablona)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Data source for document-level controls: the edit collection in document mode, or the item's
    ''' parent document in item mode. That parent is set by the EditObjectDoklad read in the
    ''' constructor.
    ''' </summary>
    Public ReadOnly Property BindingColDoklad
        Get
            If (TypeOf EditObject Is tDennikDokladSablona) Then
                Return EditCollection
            Else
                Return (CType(EditObject, tDennikSablona).DennikDoklad)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Used as the BindingContext key, so all item controls, the buttons control and the error
    ''' provider share one currency manager and one position.
    ''' </summary>
    Public ReadOnly Property BindingColPol
        Get
            Return EditObjectDoklad.Polozky
        End Get
    End Property
    ''' <summary>
    ''' Konstruktor pre datovy kontext dennika
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
    End Sub



    ''' <summary>
    ''' Konstruktor pre datovy kontext dennika
    ''' </summary>
    ''' <param name="EDP"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Guarantees a current item. Without it, EditObjectPol would be Nothing and the
        ' FuncAktualizujUI assignment and item bindings in InitProperties would fail.
        If (EditObjectDoklad.Polozky.Count = 0) Then
            Dim Polozka = New tDennikSablona(EditUnitOfWork)
            EditObjectDoklad.Polozky.Add(Polozka)
        End If

        ' And binds tighter than Or, so this reads (item edited in EditPolozka mode) or
        ' DalsiaPolozka. Example: if the edited item is third in Polozky, Position becomes 2, so
        ' the controls open on that row.
        If (TypeOf EditObject Is tDennikSablona And EditMod = EditMod.EditPolozka) Or EditMod = EditMod.DalsiaPolozka Then
            BindingContext(BindingColPol).Position = EditObjectDoklad.Polozky.IndexOf(EditObject)
        End If

        ' Must follow the positioning above, because the bindings receive EditObjectPol, which is
        ' the row at the current position.
        InitProperties()


        'pripojenie event handler ZmenaZretazenejKolekcie
        AddHandler EditObjectDoklad.ZmenaZretazenejKolekcie, AddressOf EditZmenaZretazenejKolekcie
    End Sub

    Private Sub InitProperties()

        ' The data objects call these callbacks to refresh the UI. The document callback is
        ' cleared again in FormClosed.
        EditObjectDoklad.FuncAktualizujUI = AddressOf NastavPrvkyPodlaDokladu
        EditObjectPol.FuncAktualizujUI = AddressOf NastavPrvkyPodlaPol


        SpolFun.BindXpoLookupView(BLookUpEditXpcDruh, tDennikBase.Fields.Druh.PropertyName, GetView(Of tDruhUctDokladu), BindProperty(tDennikDokladSablona.Fields.DruhDokladu.PropertyName), _
                                    {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, _
                                    Me.BindingColDoklad, 0, -1, "EditValueObject")

        ' Document fields bind through BindingColDoklad, while item fields below bind through
        ' BindingColPol; mixing the two would show document values for the wrong row.
        SpolFun.BindXpoTextEdit(BSpinEditDen, tDennikDokladSablona.Fields.Den.PropertyName, Me.BindingColDoklad, EditObjectDoklad)
        SpolFun.BindXpoTextEdit(BCalcEditMD, tDennikSablona.Fields.MaDat.PropertyName, Me.BindingColPol, EditObjectPol)
        BCalcEditMD.NastavZaokruhlenie(eZaokruhlenie.NajblizsiaStovka)
        SpolFun.BindXpoTextEdit(BCalcEditDL, tDennikSablona.Fields.Dal.PropertyName, Me.BindingColPol, EditObjectPol)
        BCalcEditDL.NastavZaokruhlenie(eZaokruhlenie.NajblizsiaStovka)

        ' Document totals reuse the item's MaDat/Dal property names, and NastavPrvkyPodlaDokladu
        ' also writes them directly into these editors.
        SpolFun.BindXpoTextEdit(BCalcEditDokladMD, tDennikSablona.Fields.MaDat.PropertyName, Me.BindingColDoklad, EditObjectDoklad)
        BCalcEditDokladMD.NastavZaokruhlenie(eZaokruhlenie.NajblizsiaStovka)
        SpolFun.BindXpoTextEdit(BCalcEditDokladDL, tDennikSablona.Fields.Dal.PropertyName, Me.BindingColDoklad, EditObjectDoklad)
        BCalcEditDokladDL.NastavZaokruhlenie(eZaokruhlenie.NajblizsiaStovka)

        SpolFun.BindXpoTextEdit(BCalcEditDokladRozdiel, tDennikDokladSablona.Fields.Rozdiel.PropertyName, Me.BindingColDoklad, EditObjectDoklad)
        BCalcEditDokladRozdiel.NastavZaokruhlenie(eZaokruhlenie.NajblizsiaStovka)


        SpolFun.BindSearchLookUpEditLinq(BSearchLookUpOrg, "Nazov", GetQuery(Of tOrganizacia), BindProperty(tDennikSablona.Fields.Organizacia.PropertyName), SpolFunES.GetStlpceOrganizacia(AplikaciaData), BindingColPol, 0, 750)

        SpolFun.BindXpoTextEdit(BTextEditPopis, tDennikDokladSablona.Fields.PopisSablony.PropertyName, Me.BindingColDoklad, EditObjectDoklad)
        SpolFun.BindXpoTextEdit(BSpinEditPolozka, tDennikSablona.Fields.Polozka.PropertyName, Me.BindingColPol, EditObjectPol)
        BSpinEditPolozka.SetFormatInteger()

        ' Account choices are limited by DajCriteriaAnalytUcet. Picking an account raises
        ' EditValueObjectChanged, which may clear and disable HS.
        SpolFun.BindXpoLookupView(BLookUpEditXpcUcet, tDennikSablona.Fields.Ucet.PropertyName, GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet), BindProperty(tDennikSablona.Fields.Ucet.PropertyName), _
                                    {"Ucet", "Nazov"}, _
                                    BindingColPol, 0, -1, "EditValueObject")

        SpolFun.BindXpoLookupView(BLookUpEditXpcHS, "Cislo", GetView(Of tHS), BindProperty(tDennikSablona.Fields.HS.PropertyName), _
                                    {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, _
                                    BindingColPol, 0, -1, "EditValueObject")

        ' Query of tPripad narrowed by GetZakazkyWhere, used as the data for the order lookup.
        Dim Criteria = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad))

        SpolFun.BindSearchLookUpEditLinq(BLookUpEditXpcZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), Criteria, BindProperty(tDennikSablona.Fields.Zakazka.PropertyName), _
                         SpolFunES.GetStlpcePripad(AplikaciaData), BindingColPol, 0, 750)

        SpolFun.BindXpoTextEdit(BTextEditPoznamka, tDennikSablona.Fields.Poznamka.PropertyName, Me.BindingColPol, EditObjectPol)

        SpolFun.BindXpoTextEdit(BTextEditVS, tDennikSablona.Fields.VS.PropertyName, Me.BindingColPol, EditObjectPol)

        InitPanels()
        ' The grids are set up by InitPanels first, then the buttons control receives the items,
        ' the current item and the item grid panel.
        UcPolozkyTlacitka1.Init(Me, EditObjectDoklad.Polozky, EditObjectPol, UPanelGridPol, True)

        ' The buttons control calls InicializujPrvky to prefill an item from the previous one.
        UcPolozkyTlacitka1.FuncNastavPrvkyPoNovom = AddressOf InicializujPrvky
        ' Runs last, after the item binding source has its bindings.
        InitErrorProvider2()
    End Sub

    Private Sub InitErrorProvider2()
        'Init XPDXErrorProvider2
        If (Not Systemove.IsDesignMode) Then
            DXErrorProvider2 = New bDXErrorProvider(AplikaciaData)
            DXErrorProvider2.ContainerControl = Me
            DXErrorProvider2.DataSource = BindingColPol
        End If


    End Sub
    ''' <summary>
    ''' Naozaj potrebujem ????
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function NastavPrvkyPodlaPol() As Boolean

        ' Enables only the side that carries an amount. Example: MaDat 0, Dal 150 disables MD;
        ' MaDat 200, Dal 0 disables DL; both zero or both nonzero leave both editable.
        If EditObjectPol.MaDat = 0 And EditObjectPol.Dal <> 0 Then
            BCalcEditMD.Enabled = False
            BCalcEditDL.Enabled = True
        ElseIf EditObjectPol.MaDat <> 0 And EditObjectPol.Dal = 0 Then
            BCalcEditMD.Enabled = True
            BCalcEditDL.Enabled = False
        Else
            BCalcEditMD.Enabled = True
            BCalcEditDL.Enabled = True
        End If


        ' False keeps the existing HS value; only a real account change (NastavHsPodlaUctu(True))
        ' clears it.
        NastavHsPodlaUctu(False)
        Return True
    End Function

    ''' <summary>
    ''' Refreshes the item editors, copies the document's MaDat, Dal and Rozdiel into the totals
    ''' editors, then updates the DPH buttons.
    ''' </summary>
    Private Function NastavPrvkyPodlaDokladu() As Boolean
        NastavPrvkyPodlaPol()
        BCalcEditDokladMD.EditValue = EditObjectDoklad.MaDat
        BCalcEditDokladDL.EditValue = EditObjectDoklad.Dal
        BCalcEditDokladRozdiel.EditValue = EditObjectDoklad.Rozdiel


        NastavBtnDPH()
        Return (True)
    End Function
    Private Sub btnDPH_Click(sender As Object, e As EventArgs) Handles btnDPH.Click
        ' The DPH dialog works in this form's unit of work with Commit off, so its record is kept
        ' or dropped together with this edit. It creates a new record (ZaklPolozka) or edits the
        ' item's existing one.
        Dim EDP As EditDetailParametre = New EditDetailParametre()
        EDP.EditObjectType = GetType(tDphNedanova)
        EDP.Commit = False
        EDP.Uow = Me.EditUnitOfWork
        EDP.AplikaciaWin = Me.AplikaciaWin
        EDP.UseMyUow = True

        If EditObjectPol.DPH Is Nothing Then
            EDP.EditMod = EditMod.ZaklPolozka
        Else
            EDP.EditMod = EditMod.EditPolozka
            EDP.EditObject = EditObjectPol.DPH
        End If

        Dim oEditDph As New EditDph(EDP)
        ' Prefills date, organization and VS from the current item, also when an existing record
        ' is reopened.
        oEditDph.EditObjectDPH.DatumVykaz = EditObjectPol.Datum
        oEditDph.EditObjectDPH.Organizacia = EditObjectPol.Organizacia
        oEditDph.EditObjectDPH.CisloKV = EditObjectPol.VS
        oEditDph.EditObjectDPH.DatumKV = EditObjectPol.Datum
        'nastavim datovu sumu na vykaz a pripocet
        If Strings.Left(EditObjectPol.Ucet?.Ucet, 3) = "343" Then
            ' Only for accounts starting with 343: the amount is MaDat when nonzero, else Dal
            ' (MaDat 0, Dal 120 gives 120), and it is copied to both DPH amounts. With no account,
            ' the prefix test fails and the amounts are left as they are.
            oEditDph.EditObjectDPH.DphVykaz = If(EditObjectPol.MaDat <> 0, EditObjectPol.MaDat, EditObjectPol.Dal)
            oEditDph.EditObjectDPH.DphPredOdpoctom = oEditDph.EditObjectDPH.DphVykaz
        End If
        If (oEditDph.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Only a newly created record needs linking to the item and adding to DphPolozky; an
            ' edited one is already attached.
            If (EditObjectPol.DPH Is Nothing) Then
                EditObjectPol.DPH = CType(oEditDph.EditObject, tDphNedanova)
                EditObjectDoklad.DphPolozky.Add(EditObjectPol.DPH)
            End If
        End If
        ' Runs whatever the dialog result, so the button text always matches the item.
        NastavBtnDPH()
    End Sub
    ''' <summary>
    ''' Vymení obsah DPH tlačítka na základe existujúcej položky
    ''' </summary>
    Private Sub NastavBtnDPH()
        ' Pushes pending edits from the item controls into the current object before its DPH link
        ' is read.
        BindingContext(BindingColPol).EndCurrentEdit()
        Dim DPHExistuje = If(EditObjectPol.DPH Is Nothing, False, True)
        btnDPH.Text = If(DPHExistuje, "Opraviť DPH", "Zapísať DPH")
        btnZrusitDPH.Enabled = DPHExistuje
    End Sub
    ''' <summary>
    ''' Vymazanie existujúcej položky DPH
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnZrusitDPH_Click(sender As Object, e As EventArgs) Handles btnZrusitDPH.Click

        ' After confirmation, deletes the DPH object and unlinks it from the item, then switches
        ' the buttons back to the "write" state.
        If Info.Yn("Naozaj chcete vymazať záznam DPH?") Then
            EditObjectPol.DPH.Delete()
            EditObjectPol.DPH = Nothing
            NastavBtnDPH()
        End If
    End Sub
    ''' <summary>
    ''' Dodatočná udalosť na reprezentáciu zmeny kolekcie DPH
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EditZmenaZretazenejKolekcie(sender As Object, e As XPCollectionChangedEventArgs)
        ' Only removals of objects whose runtime type is exactly tDph refresh the DPH buttons;
        ' other changes are ignored.
        If (e.ChangedObject.GetType Is GetType(tDph)) Then
            If (e.CollectionChangedType = XPCollectionChangedType.AfterRemove) Then NastavBtnDPH()
        End If

    End Sub



    ''' <summary>
    ''' Zabezpečí nastavenie východzích hodnôt
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InicializujPrvky() As Boolean

        If (Not Systemove.IsDesignMode) Then
            ' Carries organization, note and VS over from the previous item, then puts focus on
            ' the item number.
            If UcPolozkyTlacitka1.PredchadzajucaPol IsNot Nothing Then
                Dim prevPol As tDennikSablona = CType(UcPolozkyTlacitka1.PredchadzajucaPol, tDennikSablona)
                EditObjectPol.Organizacia = prevPol.Organizacia
                EditObjectPol.Poznamka = prevPol.Poznamka
                EditObjectPol.VS = prevPol.VS
            End If

            ActiveControl = Me.BSpinEditPolozka
        End If

        Return (True)
    End Function
    Public Overrides Sub InitPanels()

        MyBase.InitPanels()
        ' Both grids show child collections of the document. The item grid is made non-editable,
        ' so items change only through this form's controls.
        Me.UPanelGridPol.InitAsChildEdit(EditObjectDoklad, NameOf(EditObjectDoklad.Polozky), Nothing, AplikaciaWin, True, Nothing, True)
        Me.UPanelGridDPH1.InitAsChildEdit(EditObjectDoklad, NameOf(EditObjectDoklad.DphPolozky), Nothing, AplikaciaWin, True, Nothing, True)
        'ubezpec. ze tam neni bar s tlacitkami nova polozka ... ak chcem zmenit editmode
        Me.UPanelGridPol.BarHlavny.Visible = False
        Me.UPanelGridPol.ZakazEdit = True
    End Sub
    Private Function AktualizujUI()
        Return True
    End Function

    Private Sub UcPolozkyTlacitka1_PolozkaChanged(polozka As XPObjectObneDor, Funkcia As ucPolozkyTlacitka.eFunkcia) Handles UcPolozkyTlacitka1.PolozkaChanged
        ' The current item is set on the document first, so the refresh below reads values from
        ' the newly selected row.
        EditObjectDoklad.AktualnaPolozka = CType(polozka, tDennikSablona)
        NastavPrvkyPodlaDokladu()
    End Sub

    Private Sub EditDennik_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        NastavPrvkyPodlaDokladu()
        ' For a new item with an empty date, the date comes from the document's first item. If
        ' that is empty too, as when the new item is the first, today is used.
        If EditMod = EditMod.ZaklPolozka Then
            If EditObjectPol.Datum.IsEmpty Then

                EditObjectPol.Datum = EditObjectPol.DennikDoklad.PrvaPolozka.Datum
                If EditObjectPol.Datum.IsEmpty Then
                    EditObjectPol.Datum = Today
                End If
            End If
        End If

    End Sub

    Private Sub BLookUpEditXpcUcet_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcUcet.EditValueChanged


    End Sub

    Private Sub BCalcEditMD_Validated(sender As Object, e As EventArgs) Handles BCalcEditMD.Validated

    End Sub
    Private Sub BCalcEditDL_Validated(sender As Object, e As EventArgs) Handles BCalcEditDL.Validated

    End Sub


    Private Sub EditDennik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'odoberie metody ktore sa pri editDenniku pripajali na zmenu v EditObjectech
        If (EditObjectDoklad IsNot Nothing) Then
            ' Stops the document from calling back into a closed form.
            EditObjectDoklad.FuncAktualizujUI = Nothing
            RemoveHandler EditObjectDoklad.ZmenaZretazenejKolekcie, AddressOf EditZmenaZretazenejKolekcie
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' metoda zabezpaci reset layoutu. Islo by ju zavolat priamo ale ak sa vola ako anonymna od upgradoveho eventu tak
        ' to on sam nevie a zamrzne sa
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BLookUpEditXpcUcet_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles BLookUpEditXpcUcet.EditValueObjectChanged
        'JE POUŽITÉ V DENNÍKU
        NastavHsPodlaUctu(True)
    End Sub

    ''' <summary>
    ''' Runs only after the form has loaded. If the account has SledovatHS False, HS is disabled and
    ''' optionally cleared. With no account, ?. yields Nothing, the If takes the Else branch, and HS
    ''' stays enabled.
    ''' </summary>
    Private Sub NastavHsPodlaUctu(NulovatHS As Boolean)
        If Me.Loaded Then
            If EditObjectPol.Ucet?.SledovatHS = False Then
                If NulovatHS Then BLookUpEditXpcHS.EditValue = Nothing
                BLookUpEditXpcHS.Enabled = False
            Else
                BLookUpEditXpcHS.Enabled = True
            End If
        End If
    End Sub
End Class
End Namespace
