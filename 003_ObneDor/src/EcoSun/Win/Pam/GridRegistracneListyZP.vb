' Shows a grid form whose panel reads tPamOznamenieZP records through a server collection source,
' with no edit form type given. Construction builds the designer components and can store grid
' parameters and form mode; on Load a unit of work and collection source are created and the panel
' is initialized.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridRegistracneListyZP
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
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lAplUow As New UnitOfWorkEcosunPam(AplikaciaData)
        Dim srcLoadDataReg = New XPServerCollectionSourceSun(lAplUow, GetType(tPamOznamenieZP))
        UPanelGridOznameniaZP1.WordWrapStlpce = True
        ' Nothing is passed where the registration-list form passes its edit form type, and
        ' RokVisible is left unset here.
        UPanelGridOznameniaZP1.InitAsParent(srcLoadDataReg, Nothing, AplikaciaWin, False, False)
        UPanelGridOznameniaZP1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

End Class
End Namespace
