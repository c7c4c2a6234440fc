Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class uPanelGridHromadneZariadenia

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' Skipped in design mode. BarActions is hidden, so its button shows only through the
            ' main bar.
            PridajPolozkyNaHlavnyBar(BarActions, 1)
        End If
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        ' The koho argument is ignored and the fixed tab name is always used; when Tortatix is set,
        ' the base method is not called.
        If Not oAplikaciaData.SpolocneAppData.Tortatix Then
            MyBase.NastavViditelnostZalozky("VtzModulyRevizneSpravy")
        End If
    End Sub


    Private Sub BarButtonItemPridatOdobratZariadenia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridatOdobratZariadenia.ItemClick
        Dim oEdit As New EditVyberZariadeniaDoSkupiny(Me.oAplikaciaWin, Me)
        oEdit.Show()

    End Sub

    Private Sub uPanelGridHromadneZariadenia_Leave(sender As Object, e As EventArgs) Handles MyBase.Leave
        If Me.Uow Is Nothing Then
            'nech sa nedá pridať nič lebo v hromadných zariadeniach nikdy neviem vytvoriť alebo vymazať bez objektu skupiny
            Me.BarButtonItemPridatOdobratZariadenia.Enabled = False
            Me.ZakazEdit = True
            Me.NovyDisabled = True
        End If
    End Sub

End Class
End Namespace
