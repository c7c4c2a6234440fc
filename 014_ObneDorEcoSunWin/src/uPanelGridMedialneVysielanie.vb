Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Shared
Imports DevExpress.XtraGrid.Columns


#Region "Documentation"
#End Region 'Documentation
Partial Public Class uPanelGridMedialneVysielanie

    ''' <summary>
    ''' Reports and the extra bar are registered only at run time, so the designer can open the
    ''' panel without application data.
    ''' </summary>
    Public Sub New()
        InitializeComponent() 
        If Not Systemove.IsDesignMode Then

            PridajPolozkyNaHlavnyBar(BarVytazenostObrazoviek, 10)
            PrintReports.Add("Vyťaženosť_obrazoviek", New ObjektTlace("rptVytazenostObrazoviek", True, True))
            PrintReports.Add("Vyťaženosť_obrazoviek_podľa_dátumu", New ObjektTlace("rptVytazenostObrazoviekPodlaDatumu", True, True))


        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVytazenostObrazoviek.ItemClick

        Dim oEdit As New EditVytazenostObrazoviek(oAplikaciaWin, ParentObject, True, Me)
        oEdit.Show()


    End Sub

    Private Sub uPanelGridZariadenie_RefreshChildData() Handles Me.RefreshChildData
        ' Assumes the parent form is a bXtraForm whose data is AplikaciaDataEcosun; otherwise the
        ' casts throw. When Brarotor is off, the colours are left as they are.
        If CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.GridView.Appearance.Empty.BackColor = Color.DarkSeaGreen
            Me.GridView.Appearance.Row.BackColor = Color.DarkSeaGreen
            Me.GridView.Appearance.EvenRow.BackColor = Color.DarkSeaGreen
        End If
    End Sub

    Private Sub BarButtonItemVypocetSpotov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVypocetSpotov.ItemClick
        Dim oEdit As New EditVypocetSpotov(oAplikaciaWin, ParentObject, True, Me)
        oEdit.Show()
    End Sub
End Class
