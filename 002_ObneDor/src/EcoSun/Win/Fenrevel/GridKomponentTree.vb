' Opens a tree panel for one card, set up on load with that card, the application and the calling
' grid panel, and titled from the card and its Sklad.
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class GridKomponentTree
    Inherits bXtraForm
    Dim HlavnaKarta As tKarta
    Dim VolanjuciPanel As uPanelGrid
    Dim LenUlohy As Boolean = False
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lEditkarta As tKarta, ByVal lVolanjuciPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        HlavnaKarta = lEditkarta
        VolanjuciPanel = lVolanjuciPanel
        ' Starts the form fully transparent, before the designer code runs.
        Me.Opacity = 0
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridUlohaTree_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load


        ' Load runs after the constructor, so the card and calling panel are already set.
        UPanelOrganizaciaTree1.InitPanel(HlavnaKarta, AplikaciaWin, VolanjuciPanel)


        ' Gives a title such as "A (5)"; it throws if HlavnaKarta or its Sklad is Nothing.
        Me.Text = String.Format("{0} ({1})", HlavnaKarta.KatalogCisloNazov, HlavnaKarta.Sklad.Cislo)
    End Sub
End Class
End Namespace
