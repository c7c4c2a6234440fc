Namespace EcoSun.Win.Fenrevel
    Partial Public Class FormVypocetZapozicek
        ''' <summary>
        ''' s17g002mb: the constructor 002's bridge (MostikWinFenrevelDll.4 GenerujZapozicky, function 16) opens the form
        ''' with; the caller is the grid panel the command came from (014 uPanelGridProjekt passes itself), whose selected
        ''' records the form offers (upanel, DajVybraneZaznamy). MainInit sets up the units of work and the settings.
        ''' </summary>
        Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lVolaciPanel As Fw.Win.uPanelGrid)
            MyBase.New(lAplikaciaWin)
            InitializeComponent()
            upanel = lVolaciPanel
            MainInit(lAplikaciaWin)
        End Sub
    End Class
End Namespace
