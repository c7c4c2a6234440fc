' Grid panel that exposes the shared application data as the EcoSun type, opens an invoice report
' preview, colours its bar, refreshes its period after the base period change, and hands document
' lock and unlock to shared routines.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            ' CType throws if oAplikaciaData is not an AplikaciaDataEcosun.
            Return CType(oAplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property

    Private Sub BarButtonItemTlacFA_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacFA.ItemClick
        ' Needs a parent form, since ParentForm.Name is read here.
        Dim oReportBase As New ReportPrehladBaseEcoSun(CType(AplikaciaWin.MainForm, bXtraForm), Nothing, Me, False, "rptFaktura", Name, ParentForm.Name, Nothing, False)
        oReportBase.ShowPreviewReport(Nothing, Nothing, False)
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorPE
    End Sub

    Public Overrides Sub NastavPoZmeneObdobia()
        ' Base handling runs before the panel-specific period update.
        MyBase.NastavPoZmeneObdobia()
        ZmenObdobiePanelu()
    End Sub

    Private Sub ZamokDokladu(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZamknutDoklad.ItemClick
        ' Lock and unlock both pass this panel and its Uow to SpolfunOasis.
        SpolfunOasis.UzamkniDoklad(Me, Uow)
    End Sub
    Private Sub OdomknutDoklad(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdomknutDoklad.ItemClick
        SpolfunOasis.Odomknidoklad(Me, Uow)
    End Sub


End Class
End Namespace
