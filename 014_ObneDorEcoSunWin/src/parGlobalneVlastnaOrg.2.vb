Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking2010
Imports ObneDor.Fw.Win

Partial Public Class parGlobalneVlastnaOrg
    Inherits _parEcoSun

#Region "Init"
    ''' <summary>
    ''' The parameter object goes straight to the _parEcoSun constructor, which runs before any
    ''' field or control here exists.
    ''' </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Set before InitializeComponent, so the value is already in place while the designer code
        ' builds and fills the controls.
        BolLoad = False

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Dialog Controller"
    ''' <summary>
    ''' Kontrola pred ulozenim jednotlivych poloziek
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        ' This override never rejects, so saving is never stopped by any control on this page.
        Return True
    End Function


#End Region


End Class
