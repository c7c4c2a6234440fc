Namespace EcoSun.Win.Esc
Public Class GridSposobCestovania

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
        Dim lPrivodnyZdrojDat As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tSposobCestovania))
        ' Semicolon-separated property names of tSposobCestovania; a renamed property must be
        ' renamed here too.
        lPrivodnyZdrojDat.DisplayablePropertiesSun = "SposobCestovaniaKod;SposobCestovaniaNazov"
        ' EditSposobCestovania is the form this grid opens to add or change a row.
        Me.UPanelGridSposobCestovania.InitAsParent(lPrivodnyZdrojDat, GetType(EditSposobCestovania), Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
