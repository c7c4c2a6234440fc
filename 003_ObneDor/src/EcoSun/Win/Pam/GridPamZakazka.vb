' Shows tPamZakazka records for the application's current period and year in a grid panel, with
' EditPamZakazka as the row editor. The parameterised constructor runs the basic one first, so the
' designer layout exists before the grid parameters and form mode are applied. On Load, the
' filtered source is built and handed to the panel.
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pam
Public Class GridPamZakazka
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        ' The mode is read from the parameter object, so a Nothing parameter fails here.
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private Sub GridPamZakazka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cs As Fw.Data.XPServerCollectionSourceSun
        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        ' The two ? placeholders are filled in order: Mesiac gets ROT.Obdobie and Rok gets the
        ' application year as an Integer. For Obdobie 3, only month 3 rows of that year appear.
        cs = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tPamZakazka) _
                                                     , DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _
                                                                                                                      EcoSun.Data.tPamZakazka.Propertynames.Mesiac, _
                                                                                                                      EcoSun.Data.tPamZakazka.Propertynames.Rok _
                                                                                                                      ), uow.AplikaciaData.ROT.Obdobie, _
                                                                                                                      CInt(uow.AplikaciaData.ROT.AppRok.Rok)) _
                                                     , False)
        Me.UPanelGridPamZakazka1.InitAsParent(cs, GetType(EditPamZakazka), Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
