' Settings panel that, on load, binds two editors to NastaveniaGlobal properties and then passes
' its layout control to OznacGlobalnePrvky.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Office.Utils
Imports ObneDor.Xapi

Public Class parUtz
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridať všetky inicializácie ďalej v InitializeComponent().

    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never rejects its input.
    ''' </summary>
    Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles Me.Load
        BTextEditNastavDatum.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UpozornovatDni", True))
        ' SelectedIndex is bound, so SposobEvidencie holds the chosen item's zero-based position,
        ' and reordering the group's items changes the stored meaning.
        BRadioGroupSposobEvidencie.DataBindings.Add(New Binding("SelectedIndex", NastaveniaGlobal, "SposobEvidencie", True))

        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

End Class
