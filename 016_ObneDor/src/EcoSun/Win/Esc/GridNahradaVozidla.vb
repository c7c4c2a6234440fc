' On load, opens a new unit of work on the application data and wraps it in a server-mode
' collection source over tNahradaVozidlo. The source is handed to the grid panel, with
' EditNahradaVozidla as the edit form type. The two-argument constructor chains to the
' one-argument one first, so the designer components exist before the grid parameters and form
' mode are set.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class GridNahradaVozidla
    'zoznam nahradných vozidiel
    Inherits bXtraFormEcoSun

#Region "Konštruktor, Dispose"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' If the parameter object is Nothing, reading RezimFormu on the next line fails.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXPServerCollectionSourceSun As New XPServerCollectionSourceSun(lUnitOfWorkEcoSun, GetType(tNahradaVozidlo))
        ' A semicolon-separated list limits the grid to these three properties of tNahradaVozidlo.
        lXPServerCollectionSourceSun.DisplayablePropertiesSun = "NahradaDruh;NahradaPlatiOd;NahradaVyska"
        ' The panel becomes the parent grid and opens EditNahradaVozidla for a record.
        UPanelGridNahradaVozidla.InitAsParent(lXPServerCollectionSourceSun, GetType(EditNahradaVozidla), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
