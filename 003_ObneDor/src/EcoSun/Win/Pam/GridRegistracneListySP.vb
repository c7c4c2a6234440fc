' Shows a grid form whose panel reads tPamRegistracnyListFO records through a server collection
' source, with EditRegistracnyListFO passed as the edit form type. Construction builds the
' designer components and can store grid parameters and form mode; the Load handler then builds
' the data source and initializes the panel.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridRegistracneListySP
    Inherits bXtraForm

    'Constructor
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyzadovane dizajnerom.

        ' Pridajte nejaky kod po volani InitializeComponent().
        InitializeComponent()
    End Sub

    'Constructor
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Runs InitializeComponent first; lGridFormParametre must not be Nothing, since its
        ' RezimFormu is read at once.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new unit of work over AplikaciaData is created on each load and handed to the
        ' collection source.
        Dim lAplUow As New UnitOfWorkEcosunPam(AplikaciaData)
        Dim srcLoadDataReg = New XPServerCollectionSourceSun(lAplUow, GetType(tPamRegistracnyListFO))

        UPanelGridRegistracnyListFO1.WordWrapStlpce = True
        UPanelGridRegistracnyListFO1.RokVisible = True
        UPanelGridRegistracnyListFO1.InitAsParent(srcLoadDataReg, GetType(EditRegistracnyListFO), AplikaciaWin, False, False)


        UPanelGridRegistracnyListFO1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
