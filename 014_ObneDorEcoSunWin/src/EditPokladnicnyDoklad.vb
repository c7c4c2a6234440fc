' A WinForms edit form for a cash-register document (tPokladnicnyDoklad) and its items, built on
' EditPokladnicnyDokladBase. The constructors hand the designer controls to the base class's
' p-prefixed fields and set up bindings and VAT-dependent visibility. Before validation and
' saving, it switches per-item balance validation on and off. Before saving, it can add a
' cent-balancing item. Enter-key order is either fixed when AZ is set, or recomputed whenever the
' pre-posting lookup changes.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class EditPokladnicnyDoklad
    Inherits EditPokladnicnyDokladBase

    ''' <summary>
    ''' Typed view of the inherited AplikaciaData; the DirectCast throws if that object is not an
    ''' AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Only builds the designer controls; unlike the other constructors it skips InitProperties and
    ''' InitBaseControls, so the base fields stay unassigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Same as the next constructor with pVolanieZoNorritec set to False.
    ''' </summary>
    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP, False)
        InitializeComponent()
        InitProperties()
        InitBaseControls()

    End Sub

    Sub New(EDP As EditDetailParametre, pVolanieZoNorritec As Boolean)
        MyBase.New(EDP, pVolanieZoNorritec)
        InitializeComponent()
        ' InitProperties must follow InitializeComponent because it reads the controls that call
        ' creates.
        InitProperties()
        InitBaseControls()

    End Sub

    ''' <summary>
    ''' Wires this form's concrete controls into the base-class fields, binds extra check and text
    ''' editors, and hides VAT-related layout items when they do not apply.
    ''' </summary>
    Private Sub InitProperties()

        ' The licence count check runs only in demo licensing mode.
        If ADE.Licencie.AppPUDemo Then
            AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tPokladnicnyDoklad), "AppPULimit", Me, "AppPUDemo", 10, Nothing)

        End If

        ' These p-prefixed fields are not declared here, so they belong to the base class, which
        ' works through them rather than through the designer names.
        pBCalcEditCislo = BCalcEditCislo
        pBLookUpEditXpcDruh = BLookUpEditXpcDruh
        pBTextEditPoznamka = BTextEditPoznamka
        pBLookUpEditXpcZakazka = BLookUpEditXpcZakazka
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pBLookUpEditXpcProtiUcet = BLookUpEditXpcProtiUcet
        pBcalcEditPolozka = BcalcEditPolozka
        ' The last-used date is remembered only if the global setting asks for it and the form was
        ' not opened with VolanieZoNorritec set.
        BDateEditDatum.HodnotaAutomatickyPamatat = ADE.Nastavenia.GlobalPu.PokladnaPamatatPoslednyDatum AndAlso Not VolanieZoNorritec
        pBDateEditDatum = BDateEditDatum
        pBCalcEditVydaj = BCalcEditVydaj
        pBCalcEditPrijem = BCalcEditPrijem
        pBCalcEditVydajZaklad = BCalcEditVydajZaklad
        pBCalcEditPrijemZaklad = BCalcEditPrijemZaklad
        pBCalcEditPrijemDPH = BCalcEditPrijemDPH
        pBCalcEditVydajDPH = BCalcEditVydajDPH
        pBCalcEditPrijemDoklad = BCalcEditPrijemDoklad
        pBCalcEditVydajDoklad = BCalcEditVydajDoklad
        pUcPolozkyTlacitka1 = UcPolozkyTlacitka1
        pBLookUpEditDphSadzba = BLookUpEditDphSadzba
        pBLookUpEditPredkont = BLookUpEditPredkont
        pBLookUpEditDphPlnenie = BLookUpEditDphPlnenie
        pBSearchLookUpOrg = BSearchLookUpOrg
        pBTextEditVS = BTextEditVS
        pBTextEditKomu = BTextEditKomu
        pbtnZrusitUhradu = btnZrusitUhradu
        pbtnZapisatDoNorritec = btnZapisatUhradu
        pBLookUpEditUcetDPH = BLookUpEditUcetDPH
        pgrpDoklad = grpDoklad
        playZjednoduseny = layZjednoduseny
        playERP = layERP

        layPol.Text = "/"
        ' Dobropis, Koeficient, CisloPovodnejFA and PomernyOdpocet bind to the item binding
        ' collection; ZjednodusenyDoklad and ERP bind to the document header.
        SpolFun.BindXpoCheckEdit(BCheckEditDobropis, NameOf(tPokladnicnyDokladPol.Dobropis), BindingColPol)
        SpolFun.BindXpoCheckEdit(BCheckEditZjednoduseny, NameOf(tPokladnicnyDoklad.ZjednodusenyDoklad), BindingColDoklad)
        SpolFun.BindXpoCheckEdit(BCheckEditERP, NameOf(tPokladnicnyDoklad.ERP), BindingColDoklad)
        SpolFun.BindXpoCheckEdit(BCheckEditKoeficient, NameOf(tPokladnicnyDokladPol.Koeficient), BindingColPol)
        SpolFun.BindXpoTextEdit(BTextEditCisloPovodnejFA, NameOf(tPokladnicnyDokladPol.CisloPovodnejFA), BindingColPol, EditObjectPol, False)
        SpolFun.BindXpoTextEdit(BCalcEditKratenie, NameOf(tPokladnicnyDokladPol.PomernyOdpocet), BindingColPol, EditObjectPol, False)

        ' A document with a DokladFS never shows the VAT group, whether or not the company is a
        ' VAT payer.
        If EditObjectDoklad.DokladFS IsNot Nothing Then
            grpDPH.Visibility = LayoutVisibility.Never
        End If
        ' For non-VAT-payers the amount label reads "Čiastka", and every VAT field, including the
        ' simplified-document check box, is hidden.
        If Not AplikaciaData.PlatcaDPH Then
            SimpleLabelItem3.Text = "Čiastka"
            grpDPH.Visibility = LayoutVisibility.Never
            SimpleLabelItem4.ContentVisible = False
            LayDph.ContentVisible = False
            LayoutControlItem12.ContentVisible = False
            LayoutControlItem13.ContentVisible = False
            SimpleLabelItem5.ContentVisible = False
            LayoutControlItem24.ContentVisible = False
            LayoutControlItem26.ContentVisible = False
            layZjednoduseny.ContentVisible = False
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Appends one item that carries the cent difference, on the given register's unit of work,
    ''' with the zero VAT rate and the note "centové vyrovnanie". The difference goes into base and
    ''' total on the income or the expense side.
    ''' </summary>
    Private Sub VytvorCenoveVyrovnanie(rozdielCeny As Decimal, vydajovyDoklad As Boolean, pokladna As tPokladna)

        Dim uowpr = pokladna.Uow
        ' FindObject returns Nothing when no rate has Percento 0, and the item is then created
        ' with no VAT rate.
        Dim sadzba0 As tDphSadzba = uowpr.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", 0D))
        ' On an expense document a positive difference goes to the cost account and a negative one
        ' to the revenue account; an income document does the reverse.
        Dim polPriprava As New tPokladnicnyDokladPol(uowpr) With {.PokladnaDoklad = EditObjectDoklad, .DphSadzba = sadzba0, .Poznamka = "centové vyrovnanie",
            .Ucet = If(vydajovyDoklad, If(rozdielCeny > 0, pokladna.UcetNakladovy, pokladna.UcetVynosovy), If(rozdielCeny > 0, pokladna.UcetVynosovy, pokladna.UcetNakladovy))}

        If vydajovyDoklad Then
            polPriprava.VydajZaklad = rozdielCeny
            polPriprava.Vydaj = rozdielCeny
        Else
            polPriprava.PrijemZaklad = rozdielCeny
            polPriprava.Prijem = rozdielCeny
        End If

        EditObjectDoklad.Polozky.Add(polPriprava)

    End Sub

    ''' <summary>
    ''' Turns balance validation on for every item before validation, unless the write comes from
    ''' ZapisZoNorritec; the save handler turns it off again.
    ''' </summary>
    Private Sub EditDennik_BeforeValidate() Handles MyBase.BeforeValidate
        If Not ZapisZoNorritec Then
            For Each pol As tPokladnicnyDokladPol In EditObjectDoklad.Polozky
                pol.ValidujSaldo = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Offers cent balancing for domestic-currency registers, then clears the balance-validation
    ''' flag that BeforeValidate set.
    ''' </summary>
    Private Sub EditDennik_BeforeEditObjectSave() Handles MyBase.BeforeEditObjectSave
        Dim pokladna As tPokladna = EditObjectDoklad.Pokladna

        ' Cent rounding is skipped when WelvaTor is set and for foreign-currency registers.
        If Not AplikaciaData.SpolocneAppData.WelvaTor Then
            If Not pokladna.Devizova Then
                ' Centove vyrovnanie
                Dim var = From x As tPokladnicnyDokladPol In EditObjectDoklad.Polozky
                          Select New With {x.Prijem, x.Vydaj}
                ' The totals are taken from the items as they stand; the header Prijem and Vydaj
                ' are overwritten below, not read.
                Dim bodyDoklad = var.ToList()

                Dim prijmovyDoklad As Decimal = bodyDoklad.Sum(Function(x) x.Prijem)
                Dim rozdielCenyPrijem = prijmovyDoklad.DajCentovyRozdiel

                Dim existujeRozdielPrijem As Boolean = rozdielCenyPrijem <> 0

                Dim vydajovyDoklad As Decimal = bodyDoklad.Sum(Function(x) x.Vydaj)
                Dim rozdielCenyVydaj = vydajovyDoklad.DajCentovyRozdiel

                Dim existujeRozdielVydaj As Boolean = rozdielCenyVydaj <> 0

                ' The item is added only if Info.Yn returns True. When both sides have a
                ' difference, only the income side is balanced.
                If (existujeRozdielPrijem Or existujeRozdielVydaj) AndAlso Info.Yn("Urobiť centové vyrovnanie?") Then
                    If existujeRozdielPrijem Then
                        ' Example: items with Prijem 4.01 and 6.01 sum to 10.02; if
                        ' DajCentovyRozdiel gives -0.02, the header Prijem becomes 10.00 and a
                        ' -0.02 item goes to the cost account.
                        EditObjectDoklad.Prijem = prijmovyDoklad + rozdielCenyPrijem
                        VytvorCenoveVyrovnanie(rozdielCenyPrijem, False, pokladna)
                    ElseIf existujeRozdielVydaj Then
                        EditObjectDoklad.Vydaj = vydajovyDoklad + rozdielCenyVydaj
                        VytvorCenoveVyrovnanie(rozdielCenyVydaj, True, pokladna)
                    End If
                End If
            End If
        End If

        ' Skipped for ZapisZoNorritec, matching BeforeValidate, so the flag is left as it was.
        If Not ZapisZoNorritec Then
            For Each pol As tPokladnicnyDokladPol In EditObjectDoklad.Polozky
                pol.ValidujSaldo = False
            Next
        End If

    End Sub

    Private Sub pUcPolozkyTlacitka1_SkontrolujCiBolImportovany() Handles pUcPolozkyTlacitka1.SkontrolujCiBolImportovany
        ' Any item with a non-empty Zaznam counts as imported, and editing it triggers the
        ' warning.
        If EditObjectPol.Zaznam.IsNotEmpty Then
            Info.Vystraha("Pozor! Opravujete importovaný doklad, čím môže vzniknúť zmena oproti pôvodnému dokladu")
        End If
    End Sub

    Private Sub EditPokladnicnyDoklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The designer also runs Load, so the DesignMode check keeps the Enter and Tab setup out
        ' of design time.
        If DesignMode = False Then
            If AplikaciaData.SpolocneAppData.AZ Then

                BCalcEditPrijem.EnterStop = True
                BCalcEditVydaj.EnterStop = True
                BTextEditVS.EnterStop = True
                btnZapisatUhradu.EnterStop = True
                BDateEditDatum.EnterStop = True

                BDateEditDatum.EnterIndex = 10
                BCalcEditPrijem.EnterIndex = 22
                BCalcEditVydaj.EnterIndex = 23
                BTextEditVS.EnterIndex = 24
                btnZapisatUhradu.EnterIndex = 25


                ' Auto tab order is switched off so that the explicit TabIndex values 200–205 take
                ' effect. The date, pre-posting, income, expense, VS and payment controls then
                ' come first in that order.
                BLayoutControl1.OptionsFocus.EnableAutoTabOrder = False
                BCalcEditPrijem.TabStop = True
                BCalcEditVydaj.TabStop = True
                BTextEditVS.TabStop = True
                btnZapisatUhradu.TabStop = True
                BDateEditDatum.TabStop = True

                BDateEditDatum.TabIndex = 200
                BLookUpEditPredkont.TabIndex = 201
                BCalcEditPrijem.TabIndex = 202
                BCalcEditVydaj.TabIndex = 203
                BTextEditVS.TabIndex = 204
                btnZapisatUhradu.TabIndex = 205
            Else
                ' Without AZ, the Enter-key chain is built from the EnterIndex and EnterStop
                ' values the controls hold at that point.
                EnterKlavesControlsInicializacia(BLayoutControl1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' With AZ set this handler does nothing, leaving the fixed order from Load. Otherwise it
    ''' recomputes Enter stops for the selected pre-posting and rebuilds the chain.
    ''' </summary>
    Private Sub BLookUpEditPredkont_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPredkont.EditValueChanged
        If AplikaciaData.SpolocneAppData.AZ Then
        Else
            Dim predkont As tPredkontaciaPU = EditUnitOfWork.GetObjectByKey(Of tPredkontaciaPU)(CType(BLookUpEditPredkont.EditValue, Guid))
            ' An empty counter-account becomes a stop at 30 and pushes the amount stop to 40; a
            ' filled one is skipped and the amount takes 30.
            If BLookUpEditXpcProtiUcet.EditValue Is Nothing Then
                BLookUpEditXpcProtiUcet.EnterIndex = 30
                BLookUpEditXpcProtiUcet.EnterStop = True
                ZmenIndex(predkont, 40)
            Else
                BLookUpEditXpcProtiUcet.EnterIndex = 0
                BLookUpEditXpcProtiUcet.EnterStop = False
                ZmenIndex(predkont, 30)
            End If

            EnterKlavesControlsInicializacia(BLayoutControl1)
        End If
    End Sub

    ''' <summary>
    ''' Makes one amount field the Enter stop at cislo and skips the other. The partner lookup and
    ''' the note follow 10 or 20 later.
    ''' </summary>
    Private Sub ZmenIndex(predkont As tPredkontaciaPU, cislo As Integer)
        ' With no selection, or a pre-posting whose PV is not Príjem, the income field becomes the
        ' stop; when PV equals Príjem, the expense field does.
        If BLookUpEditPredkont.EditValue IsNot Nothing AndAlso predkont?.PV = ePoklPohyb.Príjem Then
            BCalcEditPrijem.EnterIndex = 0
            BCalcEditPrijem.EnterStop = False
            BCalcEditVydaj.EnterIndex = cislo
            BCalcEditVydaj.EnterStop = True
        Else
            BCalcEditVydaj.EnterIndex = 0
            BCalcEditVydaj.EnterStop = False
            BCalcEditPrijem.EnterIndex = cislo
            BCalcEditPrijem.EnterStop = True
        End If

        ' Example with cislo 40: if a partner is already chosen, the note gets 50 and the partner
        ' is skipped; if not, the partner gets 50 and the note 60.
        If BSearchLookUpOrg.EditValue IsNot Nothing Then
            BSearchLookUpOrg.EnterIndex = 0
            BSearchLookUpOrg.EnterStop = False
            BTextEditPoznamka.EnterIndex = cislo + 10
        Else
            BSearchLookUpOrg.EnterIndex = cislo + 10
            BSearchLookUpOrg.EnterStop = True
            BTextEditPoznamka.EnterIndex = cislo + 20
        End If
    End Sub


End Class
