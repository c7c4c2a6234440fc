' Settings panel that, on load, binds a COM port value and a simulation checkbox to the MartesNT
' properties of NastaveniaPocitac.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Namespace Global.ObneDor.SelneRix.Win
Public Class parPeriferiaMartesNT
    Inherits _parSelneRix
    Public Sub New(lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)

        ' Toto volanie je potrebné pre Windows Form Disainer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Always reports the panel as valid; it adds no checks of its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parPeriferiaTScale_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BSpinEditCOM.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "MartesNTComPort", True))
        BCheckEditSimulacia.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "MartesNTSimulacia", True))
        ' The simulation checkbox stays bound but is shown only when Systemove.ServisnyMod is
        ' true.
        BLayoutControlItemSimulacia.ContentVisible = Systemove.ServisnyMod
        OznacGlobalnePrvky(BLayoutControl1)

    End Sub


End Class
End Namespace
