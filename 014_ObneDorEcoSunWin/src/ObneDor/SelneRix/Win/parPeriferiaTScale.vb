' Binds the TScale COM port and simulation flag from the computer settings to editor controls when
' the panel loads, and shows the simulation option only in service mode; validation always passes.
Imports ObneDor.EcoSun.Win
Imports System.Windows.Forms

Namespace Global.ObneDor.SelneRix.Win
Public Class parPeriferiaTScale
    Public Sub New(ByVal lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)
        ' Wywouje jdro projektanta.
        InitializeComponent()

    End Sub
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parPeriferiaTScale_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Formatting is enabled, and the binding writes edited values back to the named property
        ' of the settings object.
        BSpinEditCOM.DataBindings.Add(New Binding("EditValue", Me.NastaveniaPocitac, "TScaleComPort", True))
        BCheckEditSimulacia.DataBindings.Add(New Binding("EditValue", Me.NastaveniaPocitac, "TScaleSimulacia", True))
        BLayoutControlItemSimulacia.ContentVisible = ObneDor.Fw.Base.Systemove.ServisnyMod
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub
End Class
End Namespace
