' Grid panel whose report table is filled by the data layer while a wait message is shown. The
' public method fills the table through the caller's unit of work. The toolbar button uses the
' panel's own unit of work and then refreshes the grid so the new rows appear.
Namespace EcoSun.Win.Pam
Public Class uPanelGridVykazKurzArbeit
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()

        ' Wraps column header text so long report captions stay readable.
        Me.WordWrapStlpce = True
    End Sub


    Public Sub VykazKurzArbeit(ByRef in_UOW As Fw.Data.UnitOfWorkSun)
        ObneDor.Fw.Win.Info.Cakaj(True, "Prebieha napĺňanie tabuľky výkazu!")
        ObneDor.EcoSun.Data.DatoveFunkciePAM.NaplnVykazKurzArbeit(in_UOW)
        ' Turns the wait message off once filling has finished.
        ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ObneDor.Fw.Win.Info.Cakaj(True, "Prebieha napĺňanie tabuľky výkazu!")
        ObneDor.EcoSun.Data.DatoveFunkciePAM.NaplnVykazKurzArbeit(Me.Uow)
        ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")

        Me.RefreshGrid()
    End Sub
End Class
End Namespace
