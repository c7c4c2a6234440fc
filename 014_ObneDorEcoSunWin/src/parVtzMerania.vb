' Panel that, on load, binds two check editors to properties of NastaveniaGlobal and passes its
' layout control to OznacGlobalnePrvky.
Imports DevExpress.XtraEditors
Imports System.ComponentModel.DataAnnotations.Schema
Imports ObneDor.Fw.Win
Public Class parVtzMerania

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always succeeds, so this panel adds no validation of its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parVtzOsvedcenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Bindings are by property name, and edits are written back when the editor validates,
        ' which is the WinForms default.
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "VtzMeraniaZPredchadzajucejPrehliadky"))
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "VtzMeraniaPriVykonaniPrehliadky"))

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub
End Class
