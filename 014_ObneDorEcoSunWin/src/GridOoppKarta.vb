' Shows a grid of tOoppKarta records. The constructors set up the form and optionally its grid
' parameters and mode, and on load a server-side collection source is built and handed to the grid
' panel together with the EditOoppKarta form type.
Imports ObneDor.Fw.Win

Public Class GridOoppKarta
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining runs InitializeComponent before GridFormParam and RezimFormu are assigned.
        Me.New(lAplikaciaWin)

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOoppKarta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load creates its own unit of work on AplikaciaData to back the collection.
        Dim oUOW = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim oBO As ObneDor.Fw.Data.XPServerCollectionSourceSun
        oBO = New ObneDor.Fw.Data.XPServerCollectionSourceSun(oUOW, GetType(ObneDor.EcoSun.Data.tOoppKarta))

        uPanelGridOoppKarta.InitAsParent(oBO, GetType(EditOoppKarta), AplikaciaWin, False, False)

    End Sub
End Class
