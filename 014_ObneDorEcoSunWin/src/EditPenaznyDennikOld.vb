' Provides the edit form for a document and its items, built on EditPenaznyDennikBaseOld. The
' constructors that take parameters run InitializeComponent, then InitProperties, then
' InitBaseControls. InitProperties hands the designer controls to the base class's p-prefixed
' fields, binds three extra editors to BindingColPol, and hides the DPH layout when needed. The
' event handlers set each item's ValidujSaldo flag around validation and save, warn when an
' imported item is edited, and run bulk payment pairing through ZapisSaldoHelper.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class EditPenaznyDennikOld
    Inherits EditPenaznyDennikBaseOld

    ''' <summary>
    ''' Designer-only constructor: it skips InitProperties and InitBaseControls, so none of the
    ''' base's p-prefixed control references are set.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Pridane pre DesignMode
        InitializeComponent()

        ' Add your constructor code here.
    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)

        ' Passes False as the second base argument, which matches the two-argument constructor
        ' called with pVolanieZoNorritec = False.
        MyBase.New(EDP, False)

        'Pridane pre DesignMode
        InitializeComponent()

        ' Add your constructor code here.

        InitProperties()

        ' Runs after InitProperties, so the base's p-prefixed control references are already set
        ' when it runs.
        InitBaseControls()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre, ByVal pVolanieZoNorritec As Boolean)

        'Pridane pre DesignMode
        MyBase.New(EDP, pVolanieZoNorritec)

        InitializeComponent()

        ' Add your constructor code here.

        InitProperties()

        InitBaseControls()

    End Sub

    ''' <summary>
    ''' Assigns the designer-created controls to the base class's p-prefixed fields, so code in the
    ''' base class can work on this form's editors.
    ''' </summary>
    Private Sub InitProperties()

        pBCalcEditCislo = BCalcEditCislo
        pBLookUpEditXpcDruh = BLookUpEditXpcDruh
        pBTextEditPoznamka = BTextEditPoznamka
        pBLookUpEditXpcZakazka = BLookUpEditXpcZakazka
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pBLookUpEditXpcPohyb = BLookUpEditXpcPohyb
        pBcalcEditPolozka = BcalcEditPolozka

        'Naplnanie hodnotou z nastavení Pu a vypnutie v prípade zúčtovania prijatého alebo vydaného plnenia
        BDateEditDatum.HodnotaAutomatickyPamatat = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.PokladnaPamatatPoslednyDatum AndAlso _
                                                            Not VolanieZoNorritec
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
        pUPanelGridPol = UPanelGridPol
        pUPanelGridDPH1 = UPanelGridDPH1
        pUPanelGridRozuctovanie = UPanelGridRozuctovanie
        pBLookUpEditDphSadzba = BLookUpEditDphSadzba
        pBLookUpEditDphPlnenie = BLookUpEditDphPlnenie
        pBSearchLookUpOrg = BSearchLookUpOrg
        pBTextEditVS = BTextEditVS
        pBTextEditKomu = BTextEditKomu
        pbtnZrusitUhradu = btnZrusitUhradu
        pbtnZapisatDoNorritec = btnZapisatUhradu
        pBLookUpEditUcetDPH = BLookUpEditUcetDPH
        ' This form supplies no control for pgrpDoklad, so the base class receives Nothing for it.
        pgrpDoklad = Nothing
        pGrpRozuctovanie = grpRozuctovanie

        'Zaradenie a pomenovanie polozky zjednoduseny doklad a čiarka oddelujuca x-ove polozky dokladu
        pLayZjednoduseny = layZjednoduseny

        pLayERP = layERP


        'nastavenie zobrazenia čiarky v layoutcontrole
        layPol.Text = "/"

        ' These bindings use BindingColPol, so the check and text editors follow the current item
        ' rather than the document.
        SpolFun.BindXpoCheckEdit(BCheckEditZjednoduseny, "ZjednodusenyDoklad", BindingColPol)
        SpolFun.BindXpoCheckEdit(BCheckEditERP, "ERP", BindingColPol)

        SpolFun.BindXpoTextEdit(BTextEditCisloPovodnejFA, "CisloPovodnejFA", BindingColPol, EditObjectPol, False)

        ' A document with a DokladFS hides the DPH group, whether or not the application is a DPH
        ' payer.
        If EditObjectDoklad.DokladFS IsNot Nothing Then
            grpDPH.Visibility = LayoutVisibility.Never
        End If

        'Ak neplatca DPH vypni dph layout control
        If Not AplikaciaData.PlatcaDPH Then
            ' For a non-payer, the label is renamed and DPH items are hidden through
            ' ContentVisible, not Visibility, so they keep their place in the designer layout.
            SimpleLabelItem3.Text = "Čiastka"

            grpDPH.Visibility = LayoutVisibility.Never
            SimpleLabelItem4.ContentVisible = False
            LayDph.ContentVisible = False
            LayoutControlItem12.ContentVisible = False
            LayoutControlItem13.ContentVisible = False 'POZOR ZALEZI OD POZICIE UMIESTNENIA V DESIGNERI
            SimpleLabelItem5.ContentVisible = False
            LayoutControlItem24.ContentVisible = False
            LayoutControlItem26.ContentVisible = False
            layZjednoduseny.ContentVisible = False
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Delegates layout upgrades to the shared LayoutUpgradeReset handler.
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Saldo validation is turned on for every item only while the document is being validated.
    ''' When the write comes from the saldo itself (ZapisZoNorritec), the flags are left untouched.
    ''' </summary>
    Private Sub EditDennik_BeforeValidate() Handles MyBase.BeforeValidate
        ' With ZapisZoNorritec set, the items keep whatever ValidujSaldo value they already have.
        If Not ZapisZoNorritec Then
            For Each Pol As tPenaznyDennik In EditObjectDoklad.Polozky
                Pol.ValidujSaldo = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of EditDennik_BeforeValidate. The same ZapisZoNorritec guard means a Norritec
    ''' write neither sets nor clears the flags.
    ''' </summary>
    Private Sub EditDennik_BeforeEditObjectSave() Handles MyBase.BeforeEditObjectSave
        If Not ZapisZoNorritec Then
            For Each Pol As tPenaznyDennik In EditObjectDoklad.Polozky
                Pol.ValidujSaldo = False
            Next
        End If
    End Sub

    'Overenie ci je polozka importovana a nasleoden pripadna vystraha
    Private Sub pUcPolozkyTlacitka1_SkontrolujCiBolImportovany() Handles pUcPolozkyTlacitka1.SkontrolujCiBolImportovany
        ' Only warns; editing of the item goes on either way.
        If EditObjectPol.Zaznam.IsNotEmpty Then
            Info.Vystraha("Pozor! Opravujete importovaný doklad, čím môže vzniknúť zmena oproti pôvodnému dokladu")
        End If
    End Sub

    Private Sub EditPokladnicnyDoklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skipped in the designer, where the layout's controls are not yet wired for Enter-key
        ' handling.
        If (Not DesignMode) Then
            EnterKlavesControlsInicializacia(BLayoutControl1)
        End If
    End Sub

    Private Sub BLookUpEditPredkont_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub ZmenIndex(ByVal agenda As tAgendaPenaznyDennik, ByVal cislo As Integer)

    End Sub

    Private Sub btnParovanie_Click(sender As Object, e As EventArgs) Handles btnParovanie.Click
        If Info.Yn("Spustiť hromadné párovanie platieb?") Then
            ' The first progress call passes the item count as text, before the loop starts.
            AplikaciaWin.AktualizujProgress("Hromadné párovanie platieb", String.Empty, EditObjectDoklad.Polozky.Count.ToString, -1, False, False)
            Dim ZapisSaldoHelper As New ZapisSaldoHelper(AplikaciaWin)
            Dim p As Integer = 0
            ' The same variable, starting as Nothing, is passed to every UrobSaldoAutomaticky
            ' call.
            Dim eSaldoParovanieZhoda As eSaldoParovanieZhoda = Nothing
            For Each Pol As tPenaznyDennik In EditObjectDoklad.Polozky
                ' The counter goes up before the skip checks, so it reflects the item's place in
                ' the whole list. For example, with 10 items and the 3rd skipped, the 4th still
                ' shows 4/10.
                p += 1
                ' Items that already have an Uhrada, or have no VS, are left out of pairing.
                If Pol.Uhrada IsNot Nothing Then
                    Continue For
                End If
                If Pol.VS.IsEmpty Then
                    Continue For
                End If
                AplikaciaWin.AktualizujProgress($"Položka {p}/{EditObjectDoklad.Polozky.Count}, VS {Pol.VS}", String.Empty, String.Empty, p, False, False)
                ' One helper serves every item: NastavDokladPol must set the current item before
                ' UrobSaldoAutomaticky pairs it.
                ZapisSaldoHelper.NastavDokladPol(Pol)
                ZapisSaldoHelper.UrobSaldoAutomaticky(eSaldoParovanieZhoda)
            Next
            ' Final progress call after the loop, made before the completion message is shown.
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            Info.Oznam("Hromadné párovanie platieb skončené.")
        End If
    End Sub

End Class
