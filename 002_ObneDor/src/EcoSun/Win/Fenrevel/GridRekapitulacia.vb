' Shows a read-only stock summary grid. On load it builds a unit of work limited to the current
' period and wraps it in a server collection source over tKarta records. It then binds that source
' to the panel and stores two grid columns, for related-object paths, in form fields.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class GridRekapitulacia
    Inherits bXtraForm

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.MA_SKLADY

    Dim columnSkladCislo As DevExpress.XtraGrid.Columns.GridColumn
    Dim columnTovarSkupina As DevExpress.XtraGrid.Columns.GridColumn


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        ' The period's start and end are both ROT.Obdobie, so the unit of work covers a single
        ' period.
        uow.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.Obdobie)
        Dim xplacejour As New XPServerCollectionSourceSun(uow, GetType(tKarta))

        UrobNadpisRot("Rekapitulácia skladu", True)

        UPanelGridRekapitulacia.RokVisible = True
        UPanelGridRekapitulacia.NedavatMesiacDoTextu = True
        UPanelGridRekapitulacia.ZakazEdit = True


        UPanelGridRekapitulacia.InitAsParent(xplacejour, Nothing, AplikaciaWin, False, False)

        ' Runs after InitAsParent, once the panel has been given its data source.
        InicializujPersistentStlpce()
    End Sub

    Private Sub InicializujPersistentStlpce()
        Dim lView As bGridView = UPanelGridRekapitulacia.GridView
        ' The paths follow tKarta's related objects, and the columns returned are kept in the
        ' form's fields.
        columnSkladCislo = lView.PreverVyrobStlpec("Sklad.Cislo")
        columnTovarSkupina = lView.PreverVyrobStlpec("Katalog.KartaSkupina.Nazov")

    End Sub


End Class
End Namespace
