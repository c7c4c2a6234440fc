' Complaints grid panel that, at run time, adds its BarActions to the main bar and opens a
' complaint evaluation form from two bar buttons, preset to customer or supplier type.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class uPanelGridReklamacia
    Inherits Fw.Win.uPanelGrid

    Public Property Typ As eTypPripadu

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Runs only outside design mode, so the designer never performs the main bar merge.
            PridajPolozkyNaHlavnyBar(BarActions, 10)
        End If
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        ' Ignores koho and always passes the fixed tab name to the base method.
        MyBase.NastavViditelnostZalozky("CrmModulyReklamacie")
    End Sub

    Private Sub BarButtonZakaznickeReklamacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonZakaznickeReklamacie.ItemClick
        Dim fe = New EditReklamacieVyhodnotenie(oAplikaciaWin, Me)
        fe.TypReklamacie = eTypReklamacie.Zákaznícka
        fe.Show()
    End Sub

    Private Sub BarButtonDodavatelskeReklamacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonDodavatelskeReklamacie.ItemClick
        Dim fe = New EditReklamacieVyhodnotenie(oAplikaciaWin, Me)
        fe.TypReklamacie = eTypReklamacie.Dodávateľská
        fe.Show()
    End Sub
End Class
