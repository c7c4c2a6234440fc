' Lists tStat records: on load, a new unit of work over the application data feeds a tStat
' collection source, which the grid panel takes as its parent data with EditStat as the editing
' form.
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data

Public Class GridStat
    Inherits Fw.Win.bXtraForm

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        ' Chaining runs InitializeComponent first, so the designer controls exist before the form
        ' mode is copied.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridPorucha_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim source_StatSource As New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(tStat))
        UPanelGridStat.InitAsParent(source_StatSource, GetType(EditStat), AplikaciaWin, False, False)

    End Sub

End Class
