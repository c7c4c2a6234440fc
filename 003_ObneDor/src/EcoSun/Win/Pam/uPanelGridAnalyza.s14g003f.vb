Imports DevExpress.XtraGrid.Views.Base

' s14 g003f: the three grid panels GridAnalyzaOdmenovania (the pay-analysis window the bridge registers) lays out; in no
' part. From the window's code: the analyses (InitAsParent on tPamAnalyzaOdmenovania, AnalyzaFocusedRowChanged when
' another analysis is chosen), its results (three InitAsChildPanel on "Vysledky": difference, quartile, median; the
' window handles their FocusedRowChanged/RefreshDataFromParent) and its employment relations ("PracovnePomery"), which
' get the chosen result's average gross wage (PriemerHrubaKategorie, Nothing when none is chosen).
Namespace EcoSun.Win.Pam
    Public Class uPanelGridAnalyzaOdmenovania
        Inherits ObneDor.Fw.Win.uPanelGrid
        Public Event AnalyzaFocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        Protected Overrides Sub OnFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
            MyBase.OnFocusedRowChanged(sender, e)
            RaiseEvent AnalyzaFocusedRowChanged(sender, e)
        End Sub
    End Class

    Public Class uPanelGridAnalyzaVysledok
        Inherits ObneDor.Fw.Win.uPanelGrid
    End Class

    Public Class uPanelGridAnalyzaPracPomer
        Inherits ObneDor.Fw.Win.uPanelGrid
        Public Property PriemerHrubaKategorie As Decimal?
    End Class
End Namespace
