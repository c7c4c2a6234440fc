Namespace EcoSun.Win.Esc
Public Class GridStravaSk

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)

        'Parent konstruktor
        Me.New(lAplikaciaWin)

        ' Set this before RezimFormu, because the mode is read back through GridFormParam.
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu


    End Sub

    Private Sub GridKmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Naplnenie kolekcie - to sa bude diat cez Uow na Server strane aplikacie
        Dim lUow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        'Zdrojom pre Grid bude kolekcia
        Dim lPrivodnyZdrojDat As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tStravaSk))
        ' Semicolon-separated property names of tStravaSk; a renamed property must be renamed here
        ' too.
        lPrivodnyZdrojDat.DisplayablePropertiesSun = "StravaDatumOd;StravaCasOd;StravaCasDo;StravaVyska"
        ' EditStravaSk is the form this grid opens to add or change a row.
        Me.UPanelGridStravaSk.InitAsParent(lPrivodnyZdrojDat, GetType(EditStravaSk), Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
