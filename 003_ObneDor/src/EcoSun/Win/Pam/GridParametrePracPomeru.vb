' Shows tPamPracovnyPomerParametre records in a view-only grid: on load it binds a server-side
' collection source over a new unit of work to the panel, then hides the print menu and turns off
' the edit buttons.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridParametrePracPomeru

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Chains to the first constructor so designer setup runs before the parent form and its
    ''' RezimFormu are taken over.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre

        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Each load creates its own unit of work for the grid's data source.
        Dim oUnitOfWorkEcosunPam As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(AplikaciaData)
        Dim oXPServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUnitOfWorkEcosunPam, GetType(tPamPracovnyPomerParametre))

        UPanelGridParametrePracPomeru.InitAsParent(oXPServerCollectionSource, Nothing, AplikaciaWin, False, False)
        UPanelGridParametrePracPomeru.jePrezeraciMod = True
        UPanelGridParametrePracPomeru.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridParametrePracPomeru.PovolitEditTlacitka(False)

    End Sub

End Class
End Namespace
