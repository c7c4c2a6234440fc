' Lists the absence records that overlap the application's current month in a grid, with
' EditNepritomnost as the edit form.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridNepritomnosti
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Private uow As UnitOfWorkEcosunPam = Nothing
    Private lComparationDateFrom As Date = Date.MinValue
    Private lComparationDateTo As Date = Date.MinValue
    Private Sub GridNepritomnosti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The month is taken from the year and period in AplikaciaData.ROT. Period 12 of year Y
        ' rolls over to 1 January of Y+1, and the next step subtracts one day, which gives 31
        ' December of Y.
        lComparationDateFrom = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)
        lComparationDateTo = New Date(IIf(AplikaciaData.ROT.Obdobie = 12, CInt(AplikaciaData.ROT.AppRok.Rok) + 1, CInt(AplikaciaData.ROT.AppRok.Rok)),
                                      IIf(AplikaciaData.ROT.Obdobie = 12, 1, AplikaciaData.ROT.Obdobie + 1), 1)
        lComparationDateTo = lComparationDateTo.AddDays(-1)

        uow = New UnitOfWorkEcosunPam(AplikaciaData)
        ' This is an overlap test. A record matches when it starts by month end and either ends on
        ' or after month start or has no end. The parameters bind in order, so the end date comes
        ' first.
        Dim lFilter = CType(CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))", "ObdobieOd", "ObdobieDo", "ObdobieDo"), lComparationDateTo, lComparationDateFrom), CriteriaOperator)
        ' The filter is then narrowed by PamHsUzivatelFilter on the PracPomer property, using the
        ' same unit of work as the collection.
        lFilter = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(uow, lFilter, "PracPomer")
        Dim lXpCollectionNepritomnost As New XPCollectionSun(uow, GetType(tPamNepritomnost))
        lXpCollectionNepritomnost.Criteria = lFilter

        UPanelGridNepritSamostatne2.InitAsParent(lXpCollectionNepritomnost, GetType(EditNepritomnost), AplikaciaWin, False, False, Nothing)
    End Sub
End Class
End Namespace
