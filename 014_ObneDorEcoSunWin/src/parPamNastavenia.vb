' Settings form built on _parEcoSun; its constructor passes the parameter object to the base class
' before creating its own controls.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw
Imports ObneDor.Fw.Bus
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.WinTools
Imports ObneDor.EcoSun.Data.Rt
Imports ObneDor.EcoSun.Data.Uc
Partial Public Class parPamNastavenia
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Always reports the form as valid, because no input is checked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Validator = True
    End Function
End Class
