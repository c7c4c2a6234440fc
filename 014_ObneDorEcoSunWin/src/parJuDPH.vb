' Edits the VAT coefficient, VAT-reduction and payment-allocation settings on a settings panel by
' data-binding its editors to two settings objects. Most editors bind to the yearly object
' returned by NastaveniaGlobalRocne(ADE); the three reduction percentages bind to
' NastaveniaPuGlobal instead. On load, all movement lookups share one unit of work. The two
' overpayment lookups draw on filtered views from VratPohybyPreplatku. NastavRozuctovanieUhrad
' runs once after binding and again on every change of the allocation-method combo, keeping three
' dependent editors enabled only for one method.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parJuDPH
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Accepts any state, since no field is checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parPU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Binding needs runtime settings data, so in the designer the panel stays unbound.
        If Systemove.IsDesignMode = False Then
            ' The cast fails with an exception unless the yearly settings object is an XpoEcoSun;
            ' its unit of work feeds every view below.
            Dim uow As UnitOfWorkEcoSun = DirectCast(Me.NastaveniaGlobalRocne(ADE), XpoEcoSun).Uow
            ' Columns shown by every movement lookup on this panel.
            Dim vProperties As String() = {"DruhPohybu", "NazovPohybu", "StlpecPohybu"}

            ' Unfiltered view (no criteria) shared by the six coefficient and reduction movement
            ' lookups.
            Dim dsPohybPeniaznyDennik As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(uow, Nothing, Nothing)
            Dim pom As String() = {"CisloNazov"}
            Dim dsAgendaPeniaznyDennik As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.GetView(Of tAgendaPenaznyDennik)(uow, Nothing, Nothing)

            ' The year from ADE is appended straight after the resource text, with no separator
            ' added.
            layKoefKoncorocny.Text = My.Resources.NastaveniaparJuDPHKoeficientKoncorocny & DirectCast(ADE, Fw.Data.AplikaciaData).Rok
            layKoefPriebezny.Text = My.Resources.NastaveniaparJuDPHKoeficientPriebezny & DirectCast(ADE, Fw.Data.AplikaciaData).Rok

            ' The last argument turns on formatting, so the editor value is converted to and from
            ' the property type.
            BCalcEditKoeficientP.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobalRocne(Me.ADE), "KoeficientPriebezny", True))
            BCalcEditKoeficientK.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobalRocne(Me.ADE), "KoeficientKoncorocny", True))
            SpolFun.BindXpoCheckEdit(BCheckEditKoeficientUseknutNaStotiny, "KoeficientUseknutNaStotiny", Me.NastaveniaGlobalRocne(Me.ADE))

            ' The chosen movement object, not just its DruhPohybu text, is written to
            ' KoeficientPohybPrijem through EditValueObject.
            SpolFun.BindXpoLookupView(BLookUpEditUcetKoefPrijem, "DruhPohybu", dsPohybPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KoeficientPohybPrijem"), vProperties, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetKoefVydaj, "DruhPohybu", dsPohybPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KoeficientPohybVydaj"), vProperties, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcPohybDPHKoef, "DruhPohybu", dsPohybPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KoeficientPohybDPH"), vProperties, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditAgendaKK, "CisloNazov", dsAgendaPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KoeficientAgenda"), pom, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")


            ' These percentages live on NastaveniaPuGlobal, a different object from the yearly
            ' settings used above.
            BCalcEditPercentoKratenia.DataBindings.Add(New Binding("EditValue", Me.NastaveniaPuGlobal, "KratenieDphPercento", True))
            BCalcEditPercentoKrateniaZakladu.DataBindings.Add(New Binding("EditValue", Me.NastaveniaPuGlobal, "KratenieDphPercentoZaklad", True))
            BCalcEditPercentoKrateniaBezZakladu.DataBindings.Add(New Binding("EditValue", Me.NastaveniaPuGlobal, "KratenieDphPercentoBezZakladu", True))

            SpolFun.BindXpoLookupView(BLookUpEditXpcPobytZaklad, "DruhPohybu", dsPohybPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KrateniePohybZaklad"), vProperties, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcPohybDPH, "DruhPohybu", dsPohybPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KrateniePohybDPH"), vProperties, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcPohybBezKrateniaZakladu, "DruhPohybu", dsPohybPeniaznyDennik, Fw.Win._frmEditDetail.BindProperty("KratenieBezZakladuPohyb"), vProperties, Me.NastaveniaGlobalRocne(Me.ADE), 0, -1, "EditValueObject")

            ' For a non-payer of VAT only the content of these layout items is hidden; their
            ' bindings stay active.
            If ADE.PlatcaDPH = False Then

                SimpleLabelItem4.ContentVisible = False
                layKoefPriebezny.ContentVisible = False
                layKoefKoncorocny.ContentVisible = False
                SimpleLabelItem5.ContentVisible = False
                BLayoutControlItem10.ContentVisible = False
            End If


            ' Same yearly object as above, held once for the remaining bindings.
            Dim nastaveniaEcoSunGlobalRocna As tNastaveniaEcoSunGlobalRocna = Me.NastaveniaGlobalRocne(Me.ADE)
            SpolFun.BindImageComboBoxEditEnum(BImageComboBoxRozuctovanieUhrad, GetType(eJuVypocetRozuctovaniaUhrad), "VypocetRozuctovaniaUhradJU", nastaveniaEcoSunGlobalRocna, False)
            SpolFun.BindImageComboBoxEditEnum(BImageComboBoxPoradieUhrad, GetType(eJuPoradieRozuctovaniaUhrad), "PoradieRozuctovaniaUhradJU", nastaveniaEcoSunGlobalRocna, False)

            ' Each overpayment lookup gets its own filtered view, income for Prijem and expense
            ' for Vydaj.
            SpolFun.BindXpoLookupView(BLookUpEditPreplatokPrijem, "DruhPohybu", VratPohybyPreplatku(uow, eJUprijmyVydavky.PrijmyNezvysujuceZakladDane), Fw.Win._frmEditDetail.BindProperty("PreplatokPohybPrijem"), vProperties, nastaveniaEcoSunGlobalRocna, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditPreplatokVydaj, "DruhPohybu", VratPohybyPreplatku(uow, eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane), Fw.Win._frmEditDetail.BindProperty("PreplatokPohybVydaj"), vProperties, nastaveniaEcoSunGlobalRocna, 0, -1, "EditValueObject")

            ' Sets the initial enabled state from the value just bound, since the handler
            ' otherwise runs only on a change.
            NastavRozuctovanieUhrad()

            Me.OznacGlobalnePrvky(Me.BLayoutControl1)

        End If
    End Sub

    ''' <summary>
    ''' Builds a view of movements of the given income or expense kind. The view keeps only
    ''' movements whose DphPohybu is null or False and whose StlpecPohybu is null or neither
    ''' overpayment column. Example: a movement with StlpecPohybu PreplatkyPrijate_09 is dropped,
    ''' while one with StlpecPohybu null and DphPohybu False stays.
    ''' </summary>
    Private Shared Function VratPohybyPreplatku(uow As UnitOfWorkEcoSun, ByVal prijemVydaj As eJUprijmyVydavky) As Fw.Data.XpViewSun
        Dim itmFilterCriteriaPohyby As CriteriaOperator
        Dim itmFilterCriteriaPohybyString As String
        itmFilterCriteriaPohybyString = $"{NameOf(tPohybCleneniePenaznyDennik.PrijemVydaj)} = ? And (IsNull({NameOf(tPohybCleneniePenaznyDennik.DphPohybu)}) Or {NameOf(tPohybCleneniePenaznyDennik.DphPohybu)} = ?) And (IsNull({NameOf(tPohybCleneniePenaznyDennik.StlpecPohybu)}) Or ({NameOf(tPohybCleneniePenaznyDennik.StlpecPohybu)} <> ? And {NameOf(tPohybCleneniePenaznyDennik.StlpecPohybu)} <> ?))"
        ' Parameters fill the ? marks in order: kind, False, then the two excluded columns.
        itmFilterCriteriaPohyby = CriteriaOperator.Parse(itmFilterCriteriaPohybyString, prijemVydaj, False, eJUpohyb.PreplatkyPrijate_09, eJUpohyb.PreplatkyVydane_11)
        Return Fw.Data.DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(uow, itmFilterCriteriaPohyby, Nothing)
    End Function

    Private Sub NastavRozuctovanieUhrad() Handles BImageComboBoxRozuctovanieUhrad.EditValueChanged
        ' Equals is False when EditValue is Nothing, so an empty combo disables all three editors.
        Dim neJeUctovatUhrady As Boolean = Equals(BImageComboBoxRozuctovanieUhrad.EditValue, eJuVypocetRozuctovaniaUhrad.Novy)

        BImageComboBoxPoradieUhrad.Enabled = neJeUctovatUhrady
        BLookUpEditPreplatokPrijem.Enabled = neJeUctovatUhrady
        BLookUpEditPreplatokVydaj.Enabled = neJeUctovatUhrady
    End Sub

End Class
