' A settings panel for VAT coefficients and VAT reduction, built on _parEcoSun. On load it binds
' editors to two sources: the per-year settings object for ADE (the two coefficients and the
' truncation flag) and NastaveniaPuGlobal (everything else, including account and document-type
' lookups). It then hides the VAT-only rows for a non-payer. Four pairs of check boxes work as
' either/or switches. Each pair's two CheckedChanged handlers keep exactly one box ticked and
' enable the layout item that belongs to the chosen mode. Load ticks the account-side box of any
' pair whose bound analytics-side box came up clear.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Partial Public Class parPuDPH
    Inherits _parEcoSun

#Region "Konstruktory"
    ''' <summary>
    ''' The parameter goes to the _parEcoSun constructor before InitializeComponent creates the
    ''' designer controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.new(lParamParEcoSun)

        InitializeComponent()
    End Sub
#End Region

#Region "Interfaces"
    ''' <summary>
    ''' No field on this panel is inspected, so validation never fails because of this panel.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True ' ak to nepotrebujeme tak musi byt true 
    End Function
#End Region

    Private Sub parPU_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Stops the handler inside the designer, so no unit of work, binding or ADE access happens
        ' there.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub


        ' One unit of work from the global settings feeds both views below, so the account and
        ' document-type lookups read from the same session.
        Dim lUnitOfWork As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = NastaveniaOasisGlobal.Uow
        ' Sort orders passed to the lookups: accounts by Ucet then Nazov, document types by Druh
        ' then Nazov.
        Dim lSortUcet() As String = {"Ucet", "Nazov"}
        Dim lSortDruh() As String = {"Druh", "Nazov"}

        ' The account view is filtered by DajCriteriaAnalytUcet, while the document-type view on
        ' the next line has no criteria. One account view instance is shared by all six account
        ' lookups below.
        Dim lXpViewUcet As Fw.Data.XpViewSun = ObneDor.Fw.Data.DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tUcetAnalytika)(lUnitOfWork, ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing)
        Dim lXpViewDruh As Fw.Data.XpViewSun = ObneDor.Fw.Data.DataSpolFun.GetView(Of tDruhUctDokladu)(lUnitOfWork, Nothing, Nothing)

        ' The caption is the resource text followed directly by ADE.Rok. No separator is inserted
        ' here, so any spacing must already be in the resource string.
        Me.layKoefKoncorocny.Text = My.Resources.NastaveniaparJuDPHKoeficientKoncorocny & ADE.Rok
        Me.layKoefPriebezny.Text = My.Resources.NastaveniaparJuDPHKoeficientPriebezny & ADE.Rok

        ' The two coefficients are bound to the object from Me.NastaveniaGlobalRocne(ADE), not to NastaveniaPuGlobal
        ' like the rest of the panel.
        Me.BCalcEditKoeficientP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobalRocne(ADE), "KoeficientPriebezny", True))
        Me.BCalcEditKoeficientK.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobalRocne(ADE), "KoeficientKoncorocny", True))

        ' The truncate-to-hundredths flag is bound to the same per-year object as the two
        ' coefficients, not to NastaveniaPuGlobal.
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditKoeficientUseknutNaStotiny, "KoeficientUseknutNaStotiny", Me.NastaveniaGlobalRocne(ADE))

        'koeficienty- analytika z DPH
        Me.BTextEditKoefAnalytDPH.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KoeficientAnalytikaDph", True))
        ' This check box and its account-side partner form the first either/or pair. Only this one
        ' is bound, so the partner's state comes from the handlers.
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditKoefAnalytDPH, "CheckKoeficientAnalytikaDph", NastaveniaPuGlobal)

        ' These lookups use the same account view and sort order. They differ only in the
        ' NastaveniaPuGlobal property that _frmEditDetail.BindProperty names as the target.
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditUcetKoefNakl, "Ucet", lXpViewUcet, _frmEditDetail.BindProperty("KoeficientUcetNakladovy"), lSortUcet, NastaveniaPuGlobal, 0, -1, "EditValueObject")
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditUcetKoefVynos, "Ucet", lXpViewUcet, _frmEditDetail.BindProperty("KoeficientUcetVynosovy"), lSortUcet, NastaveniaPuGlobal, 0, -1, "EditValueObject")
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditXpcKoefAnalyt, "Ucet", lXpViewUcet, _frmEditDetail.BindProperty("KoeficientUcetAnalyticky"), lSortUcet, NastaveniaPuGlobal, 0, -1, "EditValueObject")
        ' The one document-type lookup uses the unfiltered Druh view and its own sort order.
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditDruhDokKK, "Druh", lXpViewDruh, _frmEditDetail.BindProperty("KoeficientDruhDokladu"), lSortDruh, NastaveniaPuGlobal, 0, -1, "EditValueObject")
        Me.BTextEditKratenieAnalytZaklad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KratenieAnalytikaZaklad", True))

        'kratenie DPH
        'so základom
        Me.BCalcEditPercentoKratenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KratenieDphPercento", True))
        ' Reduction with a base has two percentages: one for VAT and one for the base itself.
        Me.BCalcEditPercentoKrateniaZakladu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KratenieDphPercentoZaklad", True))
        Me.BTextEditKratenieAnalytDPH.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KratenieAnalytikaDph", True))
        ' The analytics-or-account pair for VAT reduction with a base; its partner is
        ' BCheckEditKratenieAnalytDPHUcet.
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditKratenieAnalytDPH, "CheckKratenieAnalytikaDph", NastaveniaPuGlobal)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditXpcKratenieAnalyt, "Ucet", lXpViewUcet, _frmEditDetail.BindProperty("KratenieUcetAnalyticky"), lSortUcet, NastaveniaPuGlobal, 0, -1, "EditValueObject")
        ' A separate pair for the reduced base itself; its partner is
        ' BCheckEditKratenieZakladUcet.
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditKratenieZakladAnalytika, "CheckKratenieAnalytikaZaklad", NastaveniaPuGlobal)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditXpcKratenieZakladUcet, "Ucet", lXpViewUcet, _frmEditDetail.BindProperty("KratenieUcetZaklad"), lSortUcet, NastaveniaPuGlobal, 0, -1, "EditValueObject")

        'bez základu
        Me.BCalcEditPercentoKrateniaBezZakladu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KratenieDphPercentoBezZakladu", True))
        Me.BTextEditKratenieAnalytDPHBezZakladu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPuGlobal, "KratenieAnalytikaDphBezZakladu", True))
        ' The analytics-or-account pair for reduction without a base; its partner is
        ' BCheckEditKratenieAnalytDPHBezZakladuUcet.
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditKratenieAnalytDPHBezZakladu, "CheckKratenieAnalytikaDphBezZakladu", NastaveniaPuGlobal)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditXpcKratenieBZAnalyt, "Ucet", lXpViewUcet, _frmEditDetail.BindProperty("KratenieBZUcetAnalyticky"), lSortUcet, NastaveniaPuGlobal, 0, -1, "EditValueObject")

        ' For a non-payer, the coefficient rows and some reduction rows lose their visible
        ' content. The bindings above stay attached, and the pair handlers still switch Enabled on
        ' LayoutControlItem7 and LayoutControlItem19.
        If Not ADE.PlatcaDPH Then
            Me.SimpleLabelItem4.ContentVisible = False
            Me.layKoefPriebezny.ContentVisible = False
            Me.layKoefKoncorocny.ContentVisible = False
            Me.SimpleLabelItem5.ContentVisible = False
            Me.BLayoutControlItem10.ContentVisible = False
            LayoutControlItem19.ContentVisible = False
            LayoutControlItem7.ContentVisible = False
        End If

        ' Runs after every binding and visibility change and before the pair defaults below.
        OznacGlobalnePrvky(Me.BLayoutControl1)

        ' The bound analytics box decides the starting mode. If it loaded unticked, ticking the
        ' unbound account box fires that box's handler, which enables the account item and
        ' disables the analytics item.
        If Not BCheckEditKoefAnalytDPH.Checked Then
            BCheckEditKoefUcetDPHAnalyt.Checked = True
        End If

        If Not BCheckEditKratenieAnalytDPH.Checked Then
            BCheckEditKratenieAnalytDPHUcet.Checked = True
        End If

        If Not BCheckEditKratenieAnalytDPHBezZakladu.Checked Then
            BCheckEditKratenieAnalytDPHBezZakladuUcet.Checked = True
        End If

        If Not BCheckEditKratenieZakladAnalytika.Checked Then
            BCheckEditKratenieZakladUcet.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Ticking: item 3 is enabled, item 2 disabled and the partner cleared. The partner's handler
    ''' then takes its Else branch, sets the same layout state and reassigns True to this box, which
    ''' already holds it. Unticking mirrors this, so the pair always ends with exactly one box
    ''' ticked.
    ''' </summary>
    Private Sub BCheckEditKoefAnalytDPH_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKoefAnalytDPH.CheckedChanged
        If BCheckEditKoefAnalytDPH.Checked Then
            LayoutControlItem3.Enabled = True
            BLayoutControlItem2.Enabled = False
            BCheckEditKoefUcetDPHAnalyt.Checked = False
        Else
            LayoutControlItem3.Enabled = False
            BLayoutControlItem2.Enabled = True
            BCheckEditKoefUcetDPHAnalyt.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the analytics handler: when ticked, the account item (BLayoutControlItem2) is
    ''' enabled and the analytics box is cleared.
    ''' </summary>
    Private Sub BCheckEditKoefUcetDPHAnalyt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKoefUcetDPHAnalyt.CheckedChanged
        If BCheckEditKoefUcetDPHAnalyt.Checked Then
            LayoutControlItem3.Enabled = False
            BLayoutControlItem2.Enabled = True
            BCheckEditKoefAnalytDPH.Checked = False
        Else
            LayoutControlItem3.Enabled = True
            BLayoutControlItem2.Enabled = False
            BCheckEditKoefAnalytDPH.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same either/or scheme for VAT reduction with a base: LayoutControlItem7 belongs to
    ''' analytics, BLayoutControlItem5 to the account.
    ''' </summary>
    Private Sub BCheckEditKratenieAnalytDPH_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKratenieAnalytDPH.CheckedChanged
        If BCheckEditKratenieAnalytDPH.Checked Then
            LayoutControlItem7.Enabled = True
            BLayoutControlItem5.Enabled = False
            BCheckEditKratenieAnalytDPHUcet.Checked = False
        Else
            LayoutControlItem7.Enabled = False
            BLayoutControlItem5.Enabled = True
            BCheckEditKratenieAnalytDPHUcet.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Partner of the handler above; it applies the opposite layout state and sets the analytics
    ''' box to the inverse of this one.
    ''' </summary>
    Private Sub BCheckEditKratenieAnalytDPHUcet_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKratenieAnalytDPHUcet.CheckedChanged
        If BCheckEditKratenieAnalytDPHUcet.Checked Then
            LayoutControlItem7.Enabled = False
            BLayoutControlItem5.Enabled = True
            BCheckEditKratenieAnalytDPH.Checked = False
        Else
            LayoutControlItem7.Enabled = True
            BLayoutControlItem5.Enabled = False
            BCheckEditKratenieAnalytDPH.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Either/or scheme for reduction without a base: BLayoutControlItem17 belongs to analytics,
    ''' BLayoutControlItem8 to the account.
    ''' </summary>
    Private Sub BCheckEditKratenieAnalytDPHBezZakladu_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKratenieAnalytDPHBezZakladu.CheckedChanged
        If BCheckEditKratenieAnalytDPHBezZakladu.Checked Then
            BLayoutControlItem17.Enabled = True
            BLayoutControlItem8.Enabled = False
            BCheckEditKratenieAnalytDPHBezZakladuUcet.Checked = False
        Else
            BLayoutControlItem17.Enabled = False
            BLayoutControlItem8.Enabled = True
            BCheckEditKratenieAnalytDPHBezZakladuUcet.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Partner of the handler above, keeping the two boxes opposite each other.
    ''' </summary>
    Private Sub BCheckEditKratenieAnalytDPHBezZakladuUcet_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKratenieAnalytDPHBezZakladuUcet.CheckedChanged
        If BCheckEditKratenieAnalytDPHBezZakladuUcet.Checked Then
            BLayoutControlItem17.Enabled = False
            BLayoutControlItem8.Enabled = True
            BCheckEditKratenieAnalytDPHBezZakladu.Checked = False
        Else
            BLayoutControlItem17.Enabled = True
            BLayoutControlItem8.Enabled = False
            BCheckEditKratenieAnalytDPHBezZakladu.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Either/or scheme for the reduced base: BLayoutControlItem18 belongs to the account,
    ''' LayoutControlItem19 to analytics.
    ''' </summary>
    Private Sub BCheckEditKratenieZakladUcet_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKratenieZakladUcet.CheckedChanged
        If BCheckEditKratenieZakladUcet.Checked Then
            LayoutControlItem19.Enabled = False
            BLayoutControlItem18.Enabled = True
            BCheckEditKratenieZakladAnalytika.Checked = False
        Else
            LayoutControlItem19.Enabled = True
            BLayoutControlItem18.Enabled = False
            BCheckEditKratenieZakladAnalytika.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Partner of the base-account handler. The same two layout items are set, in the reverse
    ''' order, to the opposite state.
    ''' </summary>
    Private Sub CheckEditKratenieZakladAnalytika_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditKratenieZakladAnalytika.CheckedChanged
        If BCheckEditKratenieZakladAnalytika.Checked Then
            BLayoutControlItem18.Enabled = False
            LayoutControlItem19.Enabled = True
            BCheckEditKratenieZakladUcet.Checked = False
        Else
            BLayoutControlItem18.Enabled = True
            LayoutControlItem19.Enabled = False
            BCheckEditKratenieZakladUcet.Checked = True
        End If
    End Sub
End Class
