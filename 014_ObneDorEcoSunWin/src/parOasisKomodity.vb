' Settings panel for commodity handling that, on load, binds a numeric threshold, two checkboxes
' and two VAT supply lookups to properties of NastaveniaOasisGlobal. Validator always returns
' True.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Public Class parOasisKomodity
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()
        ' Pridajte všetok inicializačný kód po volaní funkcie InitializeComponent().

    End Sub
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parOasisKomodity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stops before any data access when running in the designer.
        If Systemove.IsDesignMode Then Exit Sub
        Dim lViewPlnenieDph As XpViewSun
        Dim lViewPlnenieDphVystup As XpViewSun

        ' The input lookup lists only supplies flagged as self-assessed, while the output lookup
        ' on the next line is limited to code N03.
        lViewPlnenieDph = DataSpolFun.GetView(Of tDphPlnenie)(NastaveniaOasisGlobal.Uow, CriteriaOperator.Parse("JeSamozdanenie = ?", True), Nothing)
        lViewPlnenieDphVystup = DataSpolFun.GetView(Of tDphPlnenie)(NastaveniaOasisGlobal.Uow, CriteriaOperator.Parse("Kod = ?", "N03"), Nothing)

        ' Columns shown in both lookup drop-downs.
        Dim lPoleLookupEdit As String() = {"Kod", "Popis"}

        ' BCalcEditHranica

        BCalcEditHranica.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "HranicaKomodity", True))
        BCheckEditPredaj.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "PredajKomodity", True))
        BCheckEditUplatnitMJ.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "UplatnitMJvPF", True))
        ' Both lookups use Kod as key and the shared column list; only the view and the bound
        ' settings property differ.
        SpolFun.BindXpoLookupView(BLookUpEditXpcDphPlnenie, "Kod", lViewPlnenieDph, _frmEditDetail.BindProperty("PlnenieDphKomodityVstup"), lPoleLookupEdit, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditXpcDphPlnenieVystup, "Kod", lViewPlnenieDphVystup, _frmEditDetail.BindProperty("PlnenieDphKomodityVystup"), lPoleLookupEdit, NastaveniaOasisGlobal, 0, -1, "EditValueObject")

        ' Called last, once every editor in BLayoutControlMain is bound.
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub
End Class
