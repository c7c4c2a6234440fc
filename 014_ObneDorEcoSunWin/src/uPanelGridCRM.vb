Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Public Class uPanelGridCRM

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Opens the address label print preview.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' The panel must sit on a form here, because ParentForm.Name is read directly.
        Dim rpt As New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, New XtraSitok, Me, True, "rptStitok1", Name, ParentForm.Name, Nothing, False)
        rpt.ShowPreviewReport(Nothing, Nothing, False)
    End Sub

End Class
