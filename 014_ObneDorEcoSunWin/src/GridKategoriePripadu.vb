' Fills the form's grid when it loads: a new unit of work over the application data feeds a
' collection source of tPodPodKategoriaPripadu records, which the grid panel receives along with
' EditPodPodKategoriaPripadu as its edit form type.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Tools
Imports ObneDor.Fw.Win

Public Class GridKategoriePripadu
    Inherits bXtraForm


#Region "INIT TU NIC NEMEN"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Runs after chaining to the first constructor, so the designer controls exist and
        ' GridFormParam is already set when its mode is copied.
        RezimFormu = Me.GridFormParam.RezimFormu
    End Sub
#End Region

#Region "FORM LOAD Tuto naplníme Grid"
    Private Sub GridPorucha_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim lUoW As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lISCS As New XPServerCollectionSourceSun(lUoW, GetType(tPodPodKategoriaPripadu))
        UPanelGridKategoriePripadov1.InitAsParent(lISCS, GetType(EditPodPodKategoriaPripadu), AplikaciaWin, False, False)
    End Sub
#End Region


End Class
