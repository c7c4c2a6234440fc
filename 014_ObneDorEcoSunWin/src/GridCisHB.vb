' Shows tCisHomeBank records in a grid through a server-mode collection source on its own unit of
' work, and uses EditCisHB as the edit form.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Public Class GridCisHB


    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor so InitializeComponent runs before the parameters are
        ' applied.
        Me.New(lAplikaciaWin)

        ' lGridFormParametre must not be Nothing, because RezimFormu is read from it next.
        GridFormParam = lGridFormParametre

        ' čítanie párametrov, ak boli poslané
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridCisHB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each Load creates a new unit of work, which the collection source below uses.
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lCisHBs As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.tCisHomeBank))

        UPanelGridCisHB.InitAsParent(lCisHBs, GetType(EditCisHB), AplikaciaWin, False, False)
    End Sub
End Class
