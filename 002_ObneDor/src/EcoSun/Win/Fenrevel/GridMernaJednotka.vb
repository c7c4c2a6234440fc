' Shows a grid of tMernaJednotka records for the Fenrevel module, read through a server-side
' collection source over the form's own unit of work, with EditMernaJednotka as the edit form
' type. Both constructors initialize the base form before building the designer components, and
' the data source is bound only in the Load handler.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports System.Drawing
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel

Public Class GridMernaJednotka
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

#Region " Windows Form Designer "


    ''' <summary>
    ''' Ties this screen to the eFenrevel application type, the licensed module it belongs to.
    ''' </summary>
    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = ObneDor.Fw.Base.eAplikaciaTyp.eFenrevel

#End Region

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParam As ObneDor.Fw.Win.GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParam)
        Me.InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Each load creates a new unit of work over the application data, giving this grid its own
        ' session.
        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim Source As New XPServerCollectionSourceSun(Uow, GetType(ObneDor.EcoSun.Data.tMernaJednotka))

        Me.UPanelGridKarta.InitAsParent(Source, GetType(EditMernaJednotka), Me.AplikaciaWin, False, False)

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)

        Dim DataSourceRowIndex As Integer = 0


        DataSourceRowIndex = Me.UPanelGridKarta.GridView.GetDataSourceRowIndex(Me.UPanelGridKarta.GridView.FocusedRowHandle)
        ' The grid returns a negative index when no data row is focused, such as in an empty grid
        ' or on a group row, so the handler stops there.
        If DataSourceRowIndex < 0 Then Return
        Dim Row As XPObjectObneDor = Me.UPanelGridKarta.GridView.GetRow(DataSourceRowIndex)
    End Sub


End Class
End Namespace
