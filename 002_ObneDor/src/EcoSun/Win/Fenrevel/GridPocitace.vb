' On load, binds UPanelGridPocitace to a server-mode collection of tPocitac records in a fresh
' unit of work, with EditPocitac as its edit form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridPocitace
    Inherits bXtraFormEcoSun
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridPocitace_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim XPCollectionSourcePocitace As New XPServerCollectionSourceSun(uow, GetType(tPocitac))

        ' The new-record flags are set only outside design mode, and before InitAsParent, so they
        ' are already in place when the panel initializes.
        If Not Systemove.IsDesignMode Then
            Me.UPanelGridPocitace.NovyDisabled = True
            Me.UPanelGridPocitace.NechcemNovyDvojklik = True
        End If
        Me.UPanelGridPocitace.InitAsParent(XPCollectionSourcePocitace, GetType(EditPocitac), Me.AplikaciaWin, False, False)
    End Sub


End Class
End Namespace
