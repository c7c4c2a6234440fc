' Displays tPamVykazKurzArbeit records in a grid panel that opens EditPamVykazKurzArbeit for
' editing. Load binds either a caller-supplied collection or one filtered to the current month and
' year. Shown runs after Load, and if the bound collection is empty it fills the table through
' DatoveFunkciePAM and then refreshes the grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports System
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridVykazKurzArbeit

    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Set only by the second constructor. When it is Nothing, Load builds its own filtered
    ''' collection.
    ''' </summary>
    Dim ColTlacakPam As XPCollectionSun = Nothing

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal in_Collection As ObneDor.Fw.Data.XPCollectionSun)
        MyBase.New(lAplikaciaWin)
        ColTlacakPam = in_Collection

        InitializeComponent()
    End Sub

    Private Sub GridVykazKurzArbeit_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim l_uow As New UnitOfWorkEcosunPam(AplikaciaData)
        UPanelGridVykazKurzArbeit1.NovyDisabled = True
        UPanelGridVykazKurzArbeit1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Dim l_collection As XPCollectionSun
        If ColTlacakPam IsNot Nothing Then
            l_collection = ColTlacakPam
        Else
            ' Mesiac is matched to ROT.Obdobie and Rok to AppRok.Rok, so only the current period's
            ' rows load.
            l_collection = New XPCollectionSun(l_uow, GetType(ObneDor.EcoSun.Data.tPamVykazKurzArbeit), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), l_uow.AplikaciaData.ROT.Obdobie, CInt(l_uow.AplikaciaData.ROT.AppRok.Rok)))
        End If
        UPanelGridVykazKurzArbeit1.InitAsParent(l_collection, GetType(EditPamVykazKurzArbeit), AplikaciaWin, False, False, Nothing)
    End Sub

    Private Sub GridVykazKurzArbeit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If UPanelGridVykazKurzArbeit1.DataSource IsNot Nothing Then
            ' A caller-supplied collection also triggers filling when empty. The fill runs in the
            ' panel's unit of work, so RefreshGrid is needed to show the new rows.
            If CType(UPanelGridVykazKurzArbeit1.DataSource, XPCollectionSun).Count = 0 Then
                ObneDor.Fw.Win.Info.Cakaj(True, "Prebieha napĺňanie tabuľky výkazu!")
                DatoveFunkciePAM.NaplnVykazKurzArbeit(UPanelGridVykazKurzArbeit1.Uow)
                ObneDor.Fw.Win.Info.Cakaj(False, "Pracujem")
                UPanelGridVykazKurzArbeit1.RefreshGrid()
            End If
        End If
    End Sub
End Class
End Namespace
