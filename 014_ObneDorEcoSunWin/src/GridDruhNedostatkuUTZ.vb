Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridDruhNedostatkuUTZ
    Inherits bXtraForm

#Region "Konstruktor"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konštruktor, ktorý vezme dáta z jedneho formu a zasunie ich do noveho.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' GridFormParam is assigned after InitializeComponent has run.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre

        ' Add any initialization after the InitializeComponent() call.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

    Private Sub UPanelGridDruhNedostatkuUTZ_Load(sender As Object, e As EventArgs) Handles UPanelGridDruhNedostatkuUTZ.Load

        ' Needs to create a Unit of Work according to this point.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        ' Set before InitAsParent so the panel already carries the UTZ postfix when it
        ' initialises.
        UPanelGridDruhNedostatkuUTZ.DC_Postfix = "UTZ"

        ' We create a new datasource to input the data into the grid.
        Dim xdsListOfDataSource As New XPServerCollectionSourceSun(uow, GetType(tDruhNedostatku),
                                                                   DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhUtz IS NOT NULL And DruhUtz <> 0"), False)

        ' Only tDruhNedostatku rows whose DruhUtz is neither null nor 0 reach the grid.
        ' EditCisDruhNedostatku is the editor type passed for its entries.
        UPanelGridDruhNedostatkuUTZ.InitAsParent(xdsListOfDataSource, GetType(EditCisDruhNedostatku), AplikaciaWin, False, False)
    End Sub
End Class
