' Shows tZmena records in one grid panel with EditZmena as the edit form, loaded when the form
' loads through a server-side collection on a new unit of work.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridZmena : Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the single-argument constructor so the components are initialized first, then
        ' stores the parameters and takes the form mode from them.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridZmena_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim unitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lZmenySource = New XPServerCollectionSourceSun(unitOfWork, GetType(tZmena))
        UPanelGridZmeny.InitAsParent(lZmenySource, GetType(EditZmena), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
