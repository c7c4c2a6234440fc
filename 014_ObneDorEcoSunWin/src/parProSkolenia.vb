''' <summary>
''' Panel whose controls edit three NastaveniaGlobal properties through data bindings set up at
''' load, with no validation of its own.
''' </summary>
Public Class parProSkolenia

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Tento hovor je požadován Windows Form Designerem.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Always true, so any entered value passes.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parProOOPP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The final True turns on formatting, so EditValue is converted to and from each
        ' property's type.
        Me.BCheckEditOdosielatUpozornenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "OdosielatUpozorneniaSkolenie", True))
        Me.BCalcEditDniPred.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "DniPredNarokomSkolenie", True))
        Me.BTextEditEmailoveAdresy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "EMailAdresySkolenie", True))
    End Sub


End Class
