''' <summary>
''' On load, binds a spin edit and a check box to the DataLogicComPort and DataLogicSimulacia
''' properties of NastaveniaPocitac, showing the check box's item only when ServisnyMod is set.
''' </summary>
Public Class parPeriferiaDataLogic

    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        InitializeComponent()     ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Passes every state without checks.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function


    Private Sub parPeriferiaTScale_Load(sender As Object, e As EventArgs) Handles Me.Load
        BSpinEditCOM.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DataLogicComPort", True))
        BCheckEditSimulacia.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DataLogicSimulacia", True))

        BLayoutControlItemSimulacia.ContentVisible = ObneDor.Fw.Base.Systemove.ServisnyMod

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub
End Class
