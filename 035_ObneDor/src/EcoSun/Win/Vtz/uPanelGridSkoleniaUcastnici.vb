' A grid panel for training participants that adds its bar actions to the main bar and opens a
' participant-selection window from a bar button.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win.SkolenieBL
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridSkoleniaUcastnici
    Inherits uPanelGrid
    Public Sub New()
        InitializeComponent()
        ' The main bar is filled only at run time, not in the designer.
        If Not Systemove.IsDesignMode Then PridajPolozkyNaHlavnyBar(BarActions, 1)
    End Sub


    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulySkolenia")
    End Sub


    Private Sub BarButtonItemPridatOdobratUcastnikov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridatOdobratUcastnikov.ItemClick
        ' The window receives the application object and this panel.
        Dim okno As New EditVyberUcastnikovSkolenia(oAplikaciaWin, Me)
        okno.Show()
    End Sub
End Class
End Namespace
