' Lists tTextReviznejSpravy records in a grid fed by a server-side collection source built on form
' load, with EditVzorovyText as the edit form; the parameterized constructor also takes the form
' mode from the given grid parameters.
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Vtz
Public Class GridVzorovyText
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Uveďte prípadné inicializácie po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The mode is copied from the stored parameters, so lGridFormParametre must not be
        ' Nothing.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOsvedcenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each Load opens its own unit of work, which backs the grid's source.
        Dim uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)
        Dim lXPServerInstantFeedbackSourceSun As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tTextReviznejSpravy))
        UPanelGridVzorovyText1.InitAsParent(lXPServerInstantFeedbackSourceSun, GetType(EditVzorovyText), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
