' Shows activation requests (tAktivaciaZiadost) in a grid panel, filtered by the criteria from the
' grid parameters. The two-argument constructor first runs the designer setup, then takes the form
' mode and criteria. Load wraps those criteria in a server-mode collection on this form's unit of
' work and passes it to the panel.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Esw
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Esw
Public Class GridAktivacieZiadosti
    Inherits bXtraForm

    Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)

    Dim UzivatelCol As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin _
    , ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridVE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' Skipped in the designer so no data collection is built while the form is being edited.
        If IsDesignMode Then Exit Sub

        Dim LGridCol As New XPServerCollectionSourceSun(lUow _
        , GetType(tAktivaciaZiadost), GridFormParam.Criteria, False)

        ' Set before InitAsParent so the panel starts with new-record creation already blocked.
        UPanelLicencieZiadosti1.NovyDisabled = True
        UPanelLicencieZiadosti1.InitAsParent(LGridCol, Nothing, AplikaciaWin, False, False)

    End Sub


End Class
End Namespace
