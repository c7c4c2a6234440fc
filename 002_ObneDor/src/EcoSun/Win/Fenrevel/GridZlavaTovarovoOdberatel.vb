' Sets up a form showing tTovarOdberatelZlava records in one grid panel, edited through
' EditTovarOdberatelZlava. On load it chooses between two setups. With no parent object in the
' form parameters, it queries records server-side through a new unit of work. Otherwise, it binds
' the panel to the ZlavyNaTovaroveSkupiny collection of the passed organization, inside that
' object's session.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridZlavaTovarovoOdberatel : Inherits bXtraForm


    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = ObneDor.Fw.Base.eAplikaciaTyp.eAplikaciaORG

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        If GridFormParam.ParentObject Is Nothing Then
            Dim lUnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            ' Only records whose Kategoria is null are loaded, using criteria parsed from a string
            ' expression.
            Dim lPredajZoznam = New XPServerCollectionSourceSun(lUnitOfWorkEcoSun, GetType(tTovarOdberatelZlava), CriteriaOperator.Parse("isnull(Kategoria)"), False)

            UPanelGridPredaj.InitAsParent(lPredajZoznam, GetType(EditTovarOdberatelZlava), AplikaciaWin, False, False)
            UPanelGridPredaj.prepniGneruj(False)
        Else
            ' The parent must be a tOrganizacia, or DirectCast throws InvalidCastException.
            Dim lZamestnanec = DirectCast(GridFormParam.ParentObject, tOrganizacia)

            UPanelGridPredaj.jePrezeraciMod = GridFormParam.DajLenPrezeranie
            UPanelGridPredaj.lZlavyNaTovaroveSkupiny = lZamestnanec.ZlavyNaTovaroveSkupiny
            UPanelGridPredaj.InitAsParent(UPanelGridPredaj.lZlavyNaTovaroveSkupiny, GetType(EditTovarOdberatelZlava), AplikaciaWin, False, False, Nothing)
            UPanelGridPredaj.Rezim = ePanelRezim.eDataParent
            UPanelGridPredaj.DetailMember = "ZlavyNaTovaroveSkupiny"
            UPanelGridPredaj.ParentObject = lZamestnanec
            ' Uses the parent object's own session rather than a new unit of work, as the other
            ' branch does.
            UPanelGridPredaj.Uow = lZamestnanec.Session
            UPanelGridPredaj.prepniGneruj(True)
        End If
    End Sub
End Class
End Namespace
