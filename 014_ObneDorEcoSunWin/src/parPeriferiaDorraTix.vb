' Form that puts a chosen folder path into its edit box and commits it; validation calls
' BindujCiselnikyDoDB, then always passes.
Imports ObneDor.Fw.Win

Partial Public Class parPeriferiaDorraTix
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Private Sub ZmenaAdresar(ByVal pCesta As String)
        BButtonEditAdresar.Text = pCesta
        ' Ending the current edit pushes the new text into NastaveniaPocitac right away.
        BindingContext(NastaveniaPocitac).EndCurrentEdit()
    End Sub

    Public Overrides Function Validator() As Boolean
        BindujCiselnikyDoDB()
        Return True
    End Function
End Class
