' Edits one line item (tBankovyDokladPol) of a bank document (tBankovyDoklad) in a detail form.
' The constructor binds the editors first, then resolves the parent document into the item's own
' unit of work, so the item and its siblings share one session. It also copies the bank's currency
' and, for a clone, renumbers the item. Later handlers lock or unlock fields from two inputs: the
' chosen posting template (PredkontaciaPU) and whether a saldo link exists. ZapisSaldoHelper owns
' the ledger buttons and calls back into NastavPodlaUhrady whenever the link changes.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditBankovyDokladPol
    Public Delegate Sub InvokeDelegate()
    ''' <summary>
    ''' Parent document of the edited item; it is swapped for the copy from the item's session when
    ''' the caller passed one from another session.
    ''' </summary>
    Private EditObjectDoklad As tBankovyDoklad
    ''' <summary>
    ''' Created in InitProperties and disposed when the form is disposed.
    ''' </summary>
    Private SaldoHelper As ZapisSaldoHelper

    ''' <summary>
    ''' Typed view of the base class's EditObject.
    ''' </summary>
    Public ReadOnly Property EditObjectPol As tBankovyDokladPol
        Get
            Return EditObject
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitProperties runs before EditObjectDoklad is resolved, so the binding code must not use
    ''' the parent document. A parent must be reachable either from EDP.ParentObject or from the
    ''' item's BankovyDoklad, because the lines after the lookup dereference it without a check.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        InitProperties()

        CType(Me.layPol, DevExpress.XtraLayout.LayoutControlItem).Text = "Položka"
        EditObjectDoklad = CType(EDP.ParentObject, tBankovyDoklad)
        ' oprava 34.yyp je tu dolezity uow, ktory je vystny napr. v
        'prehl BV/PV, ked vyberem polozku doklad zo zoznamu knih, uz open.tky ho ma v svojom uow, ale ked nepojde cez uow
        'tak sa existujuce polozky o pridanej polozke pri zapise polozky nedozvedia a save neprejde na existujuci model hotovosti
        If Not EditObjectDoklad Is Nothing Then
            ' Re-fetching by Oid through the item's UnitOfWorkSun gives a parent object living in
            ' the same session as the item.
            If Not EditObjectDoklad.Session Is EditObjectPol.Session Then
                EditObjectDoklad = (CType(EditObjectPol.Uow, UnitOfWorkSun)).GetObjectByOid(Of tBankovyDoklad)(CType(EditObjectDoklad, XPObjectObneDor))
            End If

        Else
            EditObjectDoklad = EditObjectPol?.BankovyDoklad
        End If

        If Not EditObjectDoklad.Banka Is Nothing Then
            If Not EditObjectDoklad.Banka.Mena Is Nothing Then
                ' The item takes the bank's currency only when the bank has one; otherwise Mena
                ' stays as it was and the rate editor is not initialised.
                EditObjectPol.Mena = EditObjectDoklad.Banka.Mena
                ' Example: bank name X, currency code EUR, document kind BV and number 12 give "X
                ' (EUR): Výpis BV/12". A missing DruhDokladu leaves the kind placeholder empty.
                BLabelControlBanDok.Text = String.Format("{0} ({1}): Výpis {2}/{3}",
                                                                  EditObjectDoklad.Banka.Nazov,
                                                                  EditObjectDoklad.Banka.Mena.KodMeny,
                                                                  EditObjectDoklad.DruhDokladu?.Druh,
                                                                  CStr(EditObjectDoklad.CisloDokladu))

            Else
                ' Without a bank currency the IBAN takes the place of the currency code in the
                ' label.
                BLabelControlBanDok.Text = String.Format("{0} - {1}: Výpis {2}/{3}",
                                                                  EditObjectDoklad.Banka.Nazov,
                                                                  EditObjectDoklad.Banka.BankaIBAN,
                                                                  EditObjectDoklad.DruhDokladu?.Druh,
                                                                  EditObjectDoklad.CisloDokladu)
            End If
        End If

        If EditObjectPol.BankovyDoklad Is Nothing Then
            EditObjectPol.BankovyDoklad = EditObjectDoklad
        End If

        ' The new number is the highest existing Polozka plus one. Sorting descending makes
        ' Object(0) the maximum, so items numbered 1, 2 and 5 give 6. When the parent has no
        ' items, or no parent is set, the copied number is kept. The sort stays set on the
        ' parent's collection afterwards.
        If EditObjectPol.Klon Then 'je to klon, treba zmenit poradovu cislo polozky
            If EditObjectPol.BankovyDoklad?.Polozky.Count > 0 Then
                EditObjectPol.BankovyDoklad.Polozky.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty(String.Format("{0}", "Polozka"), DevExpress.Xpo.DB.SortingDirection.Descending)})
                EditObjectPol.Polozka = CType(EditObjectPol.BankovyDoklad.Polozky.Object(0), tBankovyDokladPol).Polozka + 1
            End If
        End If

        If Not EditObjectPol.Mena Is Nothing Then
            Me.BindXpoTextEdit(Me.ButtonEditKurz, "Kurz")
            ' NastavPrvky is passed as the callback and always returns True.
            ButtonEditKurz.Init(EditObjectPol.Mena, Nothing, Nothing, BDateEditDatum, AddressOf NastavPrvky, Nothing, Nothing)
        End If


    End Sub


    ''' <summary>
    ''' Applies the parent's restrictions only when the form is opened from a panel in Prehlad mode.
    ''' The parent's ZakazanyNovy counts while the parent is a new record, otherwise its
    ''' ZakazanySave. Example: a new parent with ZakazanyNovy = True disables editing and switches
    ''' the form to Prehliada.
    ''' </summary>
    Public Overrides Sub NastavOpravneniaOpravaNovy()
        MyBase.NastavOpravneniaOpravaNovy()
        If Not EditObjectPol Is Nothing AndAlso Not ParentObject Is Nothing AndAlso Not ParentPanel Is Nothing AndAlso ParentPanel.Rezim = ePanelRezim.Prehlad Then
            Dim Zakazany As Boolean = If(ParentObject.NovyZaznam, ParentObject.ZakazanyNovy, ParentObject.ZakazanySave)

            ZakazOpravuNovy(ParentObject.NovyZaznam, Not Zakazany)
            If Zakazany Then EditMod = ObneDor.Fw.Win.EditMod.Prehliada
        End If
    End Sub


    ''' <summary>
    ''' Binds every editor to its item property and creates the saldo helper. Each amount editor
    ''' rounds to Haliere.
    ''' </summary>
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BSpinEditCisloPolozky, "Polozka")
        BSpinEditCisloPolozky.SetFormatInteger()
        Me.BindXpoTextEdit(Me.BDateEditDatum, "Datum")
        Me.BindXpoTextEdit(Me.BCalcEditCiastka, "Ciastka")
        BCalcEditCiastka.NastavZaokruhlenie(eZaokruhlenie.Haliere, "")
        Me.BindXpoTextEdit(Me.BCalcEditCiastkaCM, "CiastkaCM")
        BCalcEditCiastkaCM.NastavZaokruhlenie(eZaokruhlenie.Haliere, "")

        Me.BindXpoTextEdit(Me.BCalcEditCiastkaPredRozdel, "CiastkaPredRozdel")
        BCalcEditCiastkaPredRozdel.NastavZaokruhlenie(eZaokruhlenie.Haliere, "")


        ' The account lookup lists only tUcetAnalytika rows matching
        ' DataSpolfunEcoSun.DajCriteriaAnalytUcet.
        Me.BindXpoLookup(Me.BLookUpEditXpcUcet, "Ucet", New XPCollectionSun(EditUnitOfWork, GetType(tUcetAnalytika), DataSpolfunEcoSun.DajCriteriaAnalytUcet),
                         BindProperty("Ucet"), New String() {"Ucet", "Nazov"})
        Me.BindXpoLookup(Me.BLookUpEditXpcHS, "Cislo", New XPCollectionSun(EditUnitOfWork, GetType(tHS)),
                         BindProperty("HS"), New String() {"Cislo", "Nazov"})

        Me.BindSearchLookUpEditLinq(Me.BSearchLookUpOrg, "Nazov", GetQuery(Of tOrganizacia), BindProperty("Organizacia"), SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)

        Dim zakazky = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad))

        ObneDor.Fw.Win.SpolFun.BindSearchLookUpEditLinq(BLookUpEditXpcZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData),
                                                        zakazky, BindProperty("Zakazka"), SpolFunES.GetStlpcePripad(AplikaciaData),
                                                        EditCollection, 0, 750)

        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = True
        Me.BindXpoTextEdit(Me.BTextEditPoznamka, "Poznamka")

        ' Only templates whose Modul is eModulPredkontPu.Banka are offered.
        Me.BindXpoLookupView(Me.BLookUpEditPredkont, "Kod", GetView(Of tPredkontaciaPU)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Modul=? or Modul=?", eModulPredkontPu.Banka, eModulPredkontPu.Banka), Nothing),
                                                       BindProperty("PredkontaciaPU"),
                                                       New String() {"Kod", "Nazov", "Ucet.Ucet"}, 0)

        Me.BindXpoTextEdit(Me.BTextEditVS, "VS")
        Me.BindXpoTextEdit(Me.BTextEditPoznamkaZVypisu, "PoznamkaZVypisu")

        ' The helper receives the item through its iPolSaldo interface, and NastavPodlaUhrady as
        ' the function to run after it changes the saldo link.
        SaldoHelper = New ZapisSaldoHelper(CType(Me.EditObjectPol, iPolSaldo), AplikaciaWin, btnZapisDoNorritec, btnZrusitUhradu, AddressOf NastavPodlaUhrady)
        btnZapisDoNorritec.EnterMoveNextControl = True
        btnZrusitUhradu.EnterMoveNextControl = True

        Me.InitPanels()

    End Sub

    Private Function NastavPrvky() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Makes exactly one amount editable: the foreign-currency amount and rate for a Devizova bank,
    ''' the domestic amount otherwise. It requires EditObjectDoklad.Banka to be set.
    ''' </summary>
    Private Sub NastavBankovyDoklad()
        If EditObjectDoklad.Banka.Devizova Then
            Me.BCalcEditCiastka.Enabled = False
            Me.BCalcEditCiastkaCM.Enabled = True
            ButtonEditKurz.Enabled = True

        Else
            Me.BCalcEditCiastka.Enabled = True
            Me.BCalcEditCiastkaCM.Enabled = False
            ButtonEditKurz.Enabled = False
        End If

    End Sub


    Private Sub BLookUpEditDphSadzba_EditValueChanged(sender As Object, e As EventArgs)
        NastavBankovyDoklad()
    End Sub

    Private Sub BCalcEditCiastka_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditCiastka.EditValueChanged
        NastavBankovyDoklad()
    End Sub

    ''' <summary>
    ''' Clearing the date does not re-run the enable/disable logic.
    ''' </summary>
    Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatum.EditValueChanged
        If Not BDateEditDatum.EditValue Is Nothing Then
            NastavBankovyDoklad()
        Else
        End If
    End Sub

    Private Sub BLookUpEditPredkont_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPredkont.EditValueChanged
        ' Deferred with BeginInvoke so NastavSaldo runs after the lookup's current event returns.
        ' Its EndCurrentEdit can then push the newly chosen template into the item.
        BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))
    End Sub
    Private Sub NastavSaldo()
        BindingContext(EditCollection).EndCurrentEdit()
        ' aa is True when no template is chosen or the template's ZapisDoNorritec is non-zero.
        ' Only then is the VS editable. The ledger button also stays enabled while a saldo link
        ' exists.
        Dim aa As Boolean = EditObjectPol.PredkontaciaPU Is Nothing OrElse EditObjectPol.PredkontaciaPU.ZapisDoNorritec <> 0
        BTextEditVS.Enabled = aa
        btnZapisDoNorritec.Enabled = aa Or Not EditObjectPol.Saldo Is Nothing

        If btnZapisDoNorritec.Enabled And Not EditObjectPol.PredkontaciaPU Is Nothing And EditObjectPol.Saldo Is Nothing Then
            ' Here the link is empty and the button is enabled, so the template's ZapisDoNorritec is
            ' non-zero and this sets False. Enter then stops on the ledger button instead of
            ' skipping it.
            btnZapisDoNorritec.EnterMoveNextControl = EditObjectPol.PredkontaciaPU.ZapisDoNorritec = 0
        Else
            btnZapisDoNorritec.EnterMoveNextControl = True
        End If


        NastavPodlaUhrady()
    End Sub

    Private Sub pBSearchLookUpOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpOrg.EditValueChanged
    End Sub

    ''' <summary>
    ''' Commits pending edits, then treats the item as paid when Saldo is set. Paid items get their
    ''' amount, partner, VS, template, account, HS, order and date locked, and the cancel-payment
    ''' button enabled. Called from the helper, from NastavSaldo and on Shown; it always returns
    ''' True.
    ''' </summary>
    Private Function NastavPodlaUhrady() As Boolean
        BindingContext(EditCollection).EndCurrentEdit()
        Dim uhradene As Boolean = Not EditObjectPol.Saldo Is Nothing


        SaldoHelper.NastavBtnZapisDoNorritec()

        BCalcEditCiastka.Properties.ReadOnly = uhradene
        BSearchLookUpOrg.Properties.ReadOnly = uhradene
        BTextEditVS.Properties.ReadOnly = uhradene
        BLookUpEditPredkont.Properties.ReadOnly = uhradene
        BLookUpEditXpcHS.Properties.ReadOnly = uhradene
        BLookUpEditXpcUcet.Properties.ReadOnly = uhradene
        BLookUpEditXpcZakazka.Properties.ReadOnly = uhradene
        BDateEditDatum.Properties.ReadOnly = uhradene
        btnZrusitUhradu.Enabled = uhradene
        ' The "before split" amount row is shown only when that amount is non-zero.
        layPredRozdel.ContentVisible = EditObjectPol.CiastkaPredRozdel <> 0

        Return True
    End Function

    Private Sub EditPokladnicnyDoklad_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Drops the callback the parent document holds.
        EditObjectDoklad.FuncAktualizujUI = Nothing
    End Sub

    Private Sub EditBankovyDokladPol_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            ' For a new item the counter shows one more than the parent's current item count: with
            ' 3 items it reads "/ 4".
            CType(Me.lblPocet, DevExpress.XtraLayout.BaseLayoutItem).Text = "/ " & (EditObjectDoklad.Polozky.Count + 1).ToString
            BDateEditDatum.EditValue = EditObjectDoklad.Datum
        Else
            CType(Me.lblPocet, DevExpress.XtraLayout.BaseLayoutItem).Text = "/ " & (EditObjectDoklad.Polozky.Count.ToString)
        End If

        NastavPodlaUhrady()

        If EditObjectPol.Mena Is Nothing Then
            Me.layCiastkaCM.ContentVisible = False
            Me.layKurz.ContentVisible = False
        Else
            Me.layCiastkaCM.Text = "v " & EditObjectPol.Mena.KodMeny

        End If

        ' NastavDatumPolozky runs right after this and, in Novy mode, overwrites Datum again, so
        ' its value is the one that stays.
        If (EDP.Commit Or (Not EDP.Commit And EditObjectDoklad.Polozky.Count = 0)) And EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            EditObjectPol.Datum = EditObjectDoklad.Datum
        End If
        NastavDatumPolozky()

        ' With NepamatatDatumBV the date starts empty, so focus goes to the date. Otherwise focus
        ' goes to the amount.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.NepamatatDatumBV Then
            Me.ActiveControl = Me.BDateEditDatum
        Else
            Me.ActiveControl = Me.BCalcEditCiastka
        End If
    End Sub

    Private Sub EditBankovyDokladPol_BindingContextChanged(sender As Object, e As EventArgs) Handles Me.BindingContextChanged

        ' Also re-applies the default date when the binding context is replaced, not only on
        ' Shown.
        NastavDatumPolozky()
    End Sub

    Private Sub pBLookUpEditPredkont_EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean) Handles BLookUpEditPredkont.EditValueChangedVyberZGridu
        ' A template picked from the grid makes the item fill its own fields from that template.
        EditObjectPol.NastavPodlaPredkontacie()
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    Private Sub EditDennik_BeforeValidate() Handles Me.BeforeValidate
        ' Saldo validation is switched on only for the validation pass and switched off again
        ' before the object is saved.
        EditObjectPol.ValidujSaldo = True
    End Sub

    Private Sub EditDennik_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        EditObjectPol.ValidujSaldo = False
    End Sub

    Private Sub BCalcEditCiastkaCM_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles BCalcEditCiastkaCM.Validating
        ' CDec turns an empty rate into 0, so a missing rate also triggers the warning. The
        ' handler never sets e.Cancel.
        If CDec(Me.ButtonEditKurz.EditValue) = 0 Then
            Info.Zakaz("Pozor, nie je zadaný kurz!")
        End If
    End Sub

    Private Sub EditBankovyDokladPol_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A non-null Zaznam marks an item that came from an import.
        If Not EditObjectPol.Zaznam Is Nothing Then
            Info.Vystraha("Pozor! Opravujete importovaný doklad, čím môže vzniknúť zmena oproti pôvodnému dokladu")

        End If
    End Sub

    Private Sub EditBankovyDokladPol_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        SaldoHelper.Dispose()
    End Sub
    ''' <summary>
    ''' nastavi defaultny datum podla rezimu pamatat datum
    ''' </summary>
    Private Sub NastavDatumPolozky()
        ' Does nothing outside Novy mode. Date.MinValue is the "no date" value used when dates are
        ' not remembered. Otherwise the new item gets the parent document's date when there are no
        ' items, or the date of the highest-numbered item. Example: with items 1 and 3, item 3's
        ' date is used, whatever the collection order.
        If EditMod <> ObneDor.Fw.Win.EditMod.Novy Then Exit Sub

        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.NepamatatDatumBV Then
            EditObjectPol.Datum = Date.MinValue
        Else
            Dim dat As Date
            If EditObjectDoklad.Polozky.Count = 0 Then
                dat = EditObjectDoklad.Datum
            Else
                dat = (From pol As tBankovyDokladPol In EditObjectDoklad.Polozky Order By pol.Polozka Select pol.Datum).Last
            End If
            EditObjectPol.Datum = dat
        End If
    End Sub


End Class
End Namespace
