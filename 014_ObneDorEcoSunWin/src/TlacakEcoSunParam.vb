' Provides the print-parameter form for EcoSun output: it binds the "skip header" check box and
' the description text box to the report parameter collection kept by the base form. The
' parameterised constructor passes its arguments to TlacakBase and marks the form as the settings
' group (Nastavenia). The bindings are created from the Load handler, and only at run time. The
' overridden print hooks just forward to the base implementation.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.FDF
Imports ObneDor.Utility

Public Class TlacakEcoSunParam
    Inherits TlacakBase

    Dim exporterFDF As ExportToFDF

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypParametrov = eGroupNastavenieTlace.Nastavenia
    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

    End Sub

    Public Overrides Sub ExportPDF()

        MyBase.ExportPDF()

    End Sub

    Private Sub Inicalizuj()

        ' The check box writes VypnutHlavicku as soon as its value changes. Popis is written only
        ' when its editor validates, for example when focus leaves it.
        Me.CheckEditNecitajHlavicku.DataBindings.Add(New Binding("EditValue", parentTlacakParam.EditCollectionParametreReport, "VypnutHlavicku", True, DataSourceUpdateMode.OnPropertyChanged))
        Me.BTextEditPopis.DataBindings.Add(New Binding("EditValue", parentTlacakParam.EditCollectionParametreReport, "Popis", True, DataSourceUpdateMode.OnValidation))
        ' The editor's length limit comes from the stored size of the Popis property on the report
        ' parameter object. The user therefore cannot type a longer description than the data
        ' allows.
        Me.BTextEditPopis.Properties.MaxLength = oAplikaciaWin.AplikaciaData.GetMaxPropertySize(parentTlacakParam.objtParametreReport.GetType, "Popis", False)

    End Sub

    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()

    End Sub


    Private Sub TlacakEcoSunParam_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The bindings are built only at run time, so the form designer never evaluates them.
        If Not Fw.Base.Systemove.IsDesignMode Then

            Inicalizuj()

        End If
    End Sub
End Class
