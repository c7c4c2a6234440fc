' Lists tMJ records in a grid form tied to the SKLAD module, fed by a server-mode collection
' source on its own unit of work, with EditMJ as the card editor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Fenrevel
Public Class GridMJ
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Binds this form to the SKLAD application module.
    ''' </summary>
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.SKLAD

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridSklad_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Each load creates a fresh unit of work, which the collection source reads through.
        Dim lUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lCS As New XPServerCollectionSourceSun(lUOW, GetType(tMJ))
        UPanelGridKarta.InitAsParent(lCS, GetType(EditMJ), AplikaciaWin, False, False)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        Dim lRowHandle As Integer = 0
        lRowHandle = UPanelGridKarta.GridView.GetDataSourceRowIndex(UPanelGridKarta.GridView.FocusedRowHandle)
        ' A negative index means the focused row has no data-source row, so nothing is read.
        If lRowHandle < 0 Then Exit Sub
        Dim lRow As XPObjectObneDor = CType(UPanelGridKarta.GridView.GetRow(lRowHandle), XPObjectObneDor)
    End Sub
End Class
End Namespace
