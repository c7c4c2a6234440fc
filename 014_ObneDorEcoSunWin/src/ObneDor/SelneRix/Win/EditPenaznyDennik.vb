' Implements the editor form for cash journal documents and their lines. Each working constructor
' first decides the journal agenda, then calls InitProperties and InitBaseControls. InitProperties
' hands the designer's controls to the inherited base through its p-prefixed properties, binds
' line-level fields, and hides VAT parts for non-payers. Load then adjusts the layout for VAT,
' foreign currency and the bank-statement agenda. The validate and save events switch per-line
' saldo checking on and off, and the pairing button runs batch payment pairing with progress
' reporting.
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Formulare

Namespace Global.ObneDor.EcoSun.Win
''' <summary>
''' Editor pokladnicneho dokladu.
''' </summary>
Partial Public Class EditPenaznyDennik
    Inherits EditPenaznyDennikBase


    ''' <summary>
    ''' Throws if AplikaciaData is not AplikaciaDataSelnerix.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    ''' <summary>
    ''' To pouziva dizajner.
    ''' </summary>
    Public Sub New()
        ' Only builds the designer components; no agenda is set and the base controls are not
        ' wired, so this instance is not usable as a working editor.
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Konstruktor pre editor.
    ''' </summary>
    ''' <param name="EDP">Parametre edit okna.</param>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP, False)
        InitializeComponent()
        ' Without an edit object, the agenda must come from PomocnyObjekt. With one, it is taken
        ' from the document itself, or, for a single journal line, from that line's parent
        ' document.
        If EDP.EditObject IsNot Nothing Then
            If TypeOf EditObject Is tPenaznyDennikDoklad Then
                Agenda = DirectCast(EDP.EditObject, tPenaznyDennikDoklad).AgendaDennik
            Else
                Agenda = DirectCast(EDP.EditObject, tPenaznyDennik).DennikDoklad.AgendaDennik
            End If
        Else
            Agenda = DirectCast(EDP.PomocnyObjekt, tAgendaPenaznyDennik)
        End If

        ' Agenda is assigned before InitProperties and InitBaseControls run, and the other working
        ' constructor keeps the same order.
        InitProperties()
        InitBaseControls()
    End Sub

    ''' <summary>
    ''' Konstruktor pre editor.
    ''' </summary>
    ''' <param name="EDP">Parametre edit okna.</param>
    ''' <param name="pVolanieZoNorritec">Ci sa vola z dialogu na zapis uhrady do norritec.</param>
    ''' <param name="pAgenda">Tato agenda sa ma nastavut. Posielam ju aj napriek tomu ze ju je mozne zistit z DennikDoklad.AgendaDennik pretoze pri normalnom volani agenda je datovo rovnaka ale nie je to na rovnakej instancii a preto sa nenajde v combe a agendy sa skopiruju zo norritec ale su ine (neaktualne) v dennikoch.</param>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre, ByVal pVolanieZoNorritec As Boolean, ByVal pAgenda As tAgendaPenaznyDennik)
        MyBase.New(EDP, pVolanieZoNorritec)
        InitializeComponent()
        ' The caller's agenda instance is used as is, rather than being read from the document;
        ' the parameter comment gives the reason.
        Agenda = pAgenda
        InitProperties()
        InitBaseControls()
    End Sub

    Private Sub InitLicencie()

        ' Outside demo licensing nothing happens. In demo mode the shared licence count check runs
        ' for tPenaznyDennikDoklad records in the edit unit of work.
        If ADE.Licencie.AppJUDemo Then AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tPenaznyDennikDoklad), "AppJULimit", Me, "AppJUDemo", 10, Nothing)

    End Sub

    ''' <summary>
    ''' Inicializuje properties vystupujuce v inicializaci base triedy.
    ''' </summary>
    Private Sub InitProperties()

        ' In design mode the method leaves at once, so no licence check, base wiring or binding
        ' runs in the designer.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InitLicencie()

        pBCalcEditCislo = BCalcEditCislo

        pBLookUpEditXpcDruh = BLookUpEditXpcDruh
        pBTextEditPoznamka = BTextEditPoznamka

        pBLookUpEditXpcZakazka = BLookUpEditXpcZakazka
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pBLookUpEditXpcPohyb = BLookUpEditXpcPohyb

        pBcalcEditPolozka = BcalcEditPolozka

        BDateEditDatum.HodnotaAutomatickyPamatat = DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPu.PokladnaPamatatPoslednyDatum AndAlso Not VolanieZoNorritec 'pri salde nechcem budclivy content aby sa mi ale nemenil datum v prvom riadku
        pBDateEditDatum = BDateEditDatum

        ' With a foreign currency, the base's main income and expense slots get the EUR-equivalent
        ' controls, and the visible income and expense fields become the currency-amount slots.
        ' Without one, both currency slots are Nothing.
        pBCalcEditVydaj = If(CudziaMena, BCalcEditVydajCmEUR, BCalcEditVydaj)
        pBCalcEditPrijem = If(CudziaMena, BCalcEditPrijemCmEUR, BCalcEditPrijem)
        'presne opacny vyznam pri PI!!!!
        pBCalcEditVydajCM = If(CudziaMena, BCalcEditVydaj, Nothing)
        pBCalcEditPrijemCM = If(CudziaMena, BCalcEditPrijem, Nothing)
        pButtonEditKurz = BButtonEditKurz
        pBCalcEditVydajZaDoklad = BCalcEditVydajZaDoklad
        pBCalcEditPrijemZaDoklad = BCalcEditPrijemZaDoklad

        'juhu mame naplakane riadky zdanovani
        pBCalcEditZakladNulova = BCalcEditZakladNulova
        pBCalcEditZakladZnizena = BCalcEditZakladZnizena
        pBCalcEditZakladZnizena2 = BCalcEditZakladZnizena2
        pBCalcEditZakladZakladna = BCalcEditZakladZakladna
        pBCalcEditDphZakladna = BCalcEditDphZakladna
        pBCalcEditDphZnizena = BCalcEditDphZnizena
        pBCalcEditDphZnizena2 = BCalcEditDphZnizena2
        pBCalcEditCelkomZaklad = BCalcEditCelkomZaklad
        pBCalcEditCelkomDPH = BCalcEditCelkomDPH
        pBCalcEditCelkom = BCalcEditCelkom


        pBCalcEditPreplatokUhrady = BCalcEditPreplatokUhrady
        pBCalcEditPreplatokDoklad = BCalcEditPreplatokDoklad

        pBCalcEditRozdiel = BCalcEditRozdiel

        pBCalcEditSpoluNulova = BCalcEditSpoluNulova
        pBCalcEditSpoluZnizena = BCalcEditSpoluZnizena
        pBCalcEditSpoluZnizena2 = BCalcEditSpoluZnizena2
        pBCalcEditSpoluZakladna = BCalcEditSpoluZakladna

        pBCalcEditDokladCelkom = BCalcEditDokladCelkom
        pBCalcEditDokladDPH = BCalcEditDokladDPH
        pBCalcEditDokladZaklad = BCalcEditDokladZaklad

        pUcPolozkyTlacitka1 = UcPolozkyTlacitka1

        pUPanelGridPol = UPanelGridPol
        pUPanelGridDPH1 = UPanelGridDPH1
        pUPanelGridRozuctovanie = UPanelGridRozuctovanie

        pBLookUpEditDphSadzbaZakladna = BLookUpEditDphSadzbaZakladna
        pBLookUpEditDphSadzbaZnizena = BLookUpEditDphSadzbaZnizena
        pBLookUpEditDphSadzbaZnizena2 = BLookUpEditDphSadzbaZnizena2
        pBLookUpEditDphSadzbaNulova = BLookUpEditDphSadzbaNulova
        pBLookUpEditPredkont = BLookUpEditXpcPredkon

        pBSearchLookUpOrg = BSearchLookUpOrg
        pBTextEditVS = BTextEditVS
        pBTextEditKomu = BTextEditKomu

        pbtnZrusitUhradu = btnZrusitUhradu
        pbtnZapisatDoNorritec = btnZapisatUhradu
        pbtnParovanie = btnParovanie

        pBImageComboBoxUplatnenieDPH = BImageComboBoxUplatnenieDPH
        pBImageComboBoxSposobVypoctuDPH = BImageComboBoxSposobVypoctuDPH

        ' The base receives no document group from this form, only the allocation and VAT-line
        ' groups.
        pgrpDoklad = Nothing
        pGrpRozuctovanie = grpRozuctovanie
        pGrpPolozkyDPH = BLayoutControlGroupPolozkyDPH

        playZjednoduseny = layZjednoduseny
        playUplatnenieDPH = layUplatnenieDPH
        playERP = layERP
        playHS = layHS
        playDobropis = layDobropis
        playPovodnaFA = layPovodnaFA
        playRozdiel = layRozdiel
        plblRozdiel = lblRozdiel

        pBTabbedGroup1 = BTabbedGroup1

        pBCheckEditERP = BCheckEditERP

        playPovolitUpravuDPH = layPovolitUpravuDPH
        pBCheckEditPovolitZmenuDPH = BCheckEditPovolitZmenuDPH

        layPol.Text = "/"

        ' These bindings go through BindingColPol with EditObjectPol. The simplified-document,
        ' credit-note, original-invoice, KV-number and both VAT-enum fields therefore follow the
        ' current line, not the document header.
        SpolFun.BindXpoCheckEdit(BCheckEditZjednoduseny, "ZjednodusenyDoklad", BindingColPol)
        SpolFun.BindXpoCheckEdit(BCheckEditDobropis, "Dobropis", BindingColPol)
        SpolFun.BindXpoTextEdit(BTextEditCisloPovodnejFA, "CisloPovodnejFA", BindingColPol, EditObjectPol, False)
        SpolFun.BindXpoTextEdit(BTextEditCisloKV, "CisloKV", BindingColPol, EditObjectPol, False)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxUplatnenieDPH, GetType(eJuUplatnenieDPH), "UplatnenieDPH", BindingColPol, False)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxSposobVypoctuDPH, GetType(eJuSposobVypoctuDPH), "SposobVypoctuDPH", BindingColPol, False)

        ' For a non-VAT-payer application, the amount column is relabelled "Čiastka" and the VAT
        ' labels and fields are hidden, along with the simplified-document and VAT-application
        ' items.
        If Not AplikaciaData.PlatcaDPH Then
            SimpleLabelItem3.Text = "Čiastka"
            SimpleLabelItem4.ContentVisible = False
            LayDph.ContentVisible = False
            LayoutControlItem12.ContentVisible = False
            LayoutControlItem13.ContentVisible = False
            SimpleLabelItem5.ContentVisible = False
            LayoutControlItem24.ContentVisible = False
            LayoutControlItem26.ContentVisible = False
            layZjednoduseny.ContentVisible = False
            layUplatnenieDPH.ContentVisible = False
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Unless writing from Norritec, every line gets saldo validation switched on for the
    ''' validation pass only. The handler before save switches it off again, so saldo checks apply
    ''' while validating but not while the object is being saved.
    ''' </summary>
    Private Sub EditDennik_BeforeValidate() Handles Me.BeforeValidate
        If Not ZapisZoNorritec Then
            For Each dennik As tPenaznyDennik In EditObjectDoklad.Polozky
                dennik.ValidujSaldo = True
            Next
        End If
    End Sub

    Private Sub EditDennik_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If Not ZapisZoNorritec Then
            For Each dennik As tPenaznyDennik In EditObjectDoklad.Polozky
                dennik.ValidujSaldo = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' A line with a non-empty import record only triggers a warning; the edit is not blocked.
    ''' </summary>
    Private Sub pUcPolozkyTlacitka1_SkontrolujCiBolImportovany() Handles pUcPolozkyTlacitka1.SkontrolujCiBolImportovany
        If EditObjectPol.Zaznam.IsNotEmpty Then
            Info.Vystraha("Pozor! Opravujete importovaný doklad, čím môže vzniknúť zmena oproti pôvodnému dokladu")
        End If
    End Sub

    Private Sub EditPokladnicnyDoklad_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then

            ' This check reads PlatcaDPH from the edited document, whereas InitProperties used the
            ' application data. The totals group, the VAT breakdown and the VAT-lines group are
            ' shown or hidden as a set.
            If Not DirectCast(EditObjectDoklad, XpoSelneRix).PlatcaDPH Then
                BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                grpRozpisDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlGroupPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                grpRozpisDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlGroupPolozkyDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            EnterKlavesControlsInicializacia(BLayoutControl1)

        End If

        ' The payment-pairing button is offered only for the BS agenda; every other agenda hides
        ' it.
        If EditObjectDoklad.AgendaDennik.Kod = eJUagenda.BS Then
            LayoutControlItemParovanie.ContentVisible = True
        Else
            LayoutControlItemParovanie.ContentVisible = False
        End If

        ' kodMeny stays empty unless the journal is in a foreign currency and a currency is set.
        ' For a currency with code "USD", the labels become "Kurz USD", "Príjem USD" and "Výdaj
        ' USD".
        Dim kodMeny As String = ""

        If CudziaMena And EditObjectDoklad.Mena IsNot Nothing Then kodMeny = EditObjectDoklad.Mena.KodMeny
        If CudziaMena And EditObjectDoklad.Mena IsNot Nothing Then layKurz.Text = "Kurz " & kodMeny

        If CudziaMena Then
            layPrijemCmEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            layVydajCmEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            layPrijem.Text = "Príjem " & kodMeny
            layVydaj.Text = "Výdaj " & kodMeny
            ' In a foreign currency the EUR-equivalent fields are visible but disabled, so only
            ' the currency amounts can be typed.
            BCalcEditPrijemCmEUR.Enabled = False
            BCalcEditVydajCmEUR.Enabled = False
        Else
            layKurz.ContentVisible = False

            ' OnlyInCustomization hides the EUR-equivalent items on the form but keeps them in the
            ' layout customization list.
            layPrijemCmEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
            layVydajCmEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
            layPrijem.Text = "Príjem"
            layVydaj.Text = "Výdaj"
        End If

    End Sub

    Private Sub btnParovanie_Click(sender As Object, e As EventArgs) Handles btnParovanie.Click

        If Info.Yn("Spustiť hromadné párovanie platieb?") Then
            ' The progress display is opened with the line count before pairing starts, so that
            ' per-line updates have a total to show against.
            AplikaciaWin.AktualizujProgress("Hromadné párovanie platieb", String.Empty, EditObjectDoklad.Polozky.Count.ToString, -1, False, False)
            Dim nespovarovanePolozky As List(Of String)
            Try
                ' Every journal line is passed to batch pairing with the Žiadna match mode. The
                ' callback reports each line's index and VS, and the result is the list of lines
                ' left unpaired.
                nespovarovanePolozky = ZapisSaldoHelper.ParujPolozkyJU(EditObjectDoklad.Polozky.Cast(Of tPenaznyDennik), AplikaciaWin, eSaldoParovanieZhoda.Žiadna, Sub(pol, i)
                                                                                                                                                                     AplikaciaWin.AktualizujProgress($"Položka {i}/{EditObjectDoklad.Polozky.Count}, VS {pol.VS}", String.Empty, String.Empty, i, False, False)
                                                                                                                                                                 End Sub)
            Finally
                ' The Finally block makes this closing progress call run even when pairing throws.
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            End Try

            ' Unpaired lines are listed one per line in a warning; an empty list gives a plain
            ' completion notice.
            If nespovarovanePolozky.Count > 0 Then
                Info.Vystraha("Niektoré položky zostali nespárované:" & Environment.NewLine & String.Join(Environment.NewLine, nespovarovanePolozky))
            Else
                Info.Oznam("Hromadné párovanie platieb skončené.")
            End If
        End If

    End Sub

    Private Sub BImageComboBoxUplatnenieDPH_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxUplatnenieDPH.EditValueChanged
        ' Changes made before the form has loaded are ignored. Later ones queue NastavPodlaUhrady
        ' through BeginInvoke, so it runs after this change event has returned rather than inside
        ' it.
        If Not Loaded Then Exit Sub
        BeginInvoke(New InvokeDelegate(Sub() NastavPodlaUhrady()))
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached elsewhere. It then
    ''' applies the same guard and deferred NastavPodlaUhrady call as the VAT-application handler.
    ''' </summary>
    Private Sub BCheckEditPriebeznaPolozka_CheckedChanged(sender As Object, e As EventArgs)
        If Not Loaded Then Exit Sub
        BeginInvoke(New InvokeDelegate(Sub() NastavPodlaUhrady()))
    End Sub

End Class
End Namespace
