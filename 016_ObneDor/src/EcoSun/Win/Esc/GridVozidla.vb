' Lists motor vehicles in a grid with plate, name, type and VIN columns, and passes the
' EditVozidlo form type to the grid panel.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
Public Class GridVozidla
    Inherits bXtraFormEcoSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)

        ' Chaining to the first constructor runs InitializeComponent before the grid parameters
        ' and form mode are copied.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Each load opens its own unit of work for the server-mode source.
        Dim lUowEcoSun As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xpStavovePrenosov As New Fw.Data.XPServerCollectionSourceSun(lUowEcoSun, GetType(Data.tMotoroveVozidlo))
        xpStavovePrenosov.DisplayablePropertiesSun = "VozidloSpz;VozidloNazov;VozidloTyp;VozidloVIN"

        UPanelGridVozidla.InitAsParent(xpStavovePrenosov, GetType(EditVozidlo), AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
