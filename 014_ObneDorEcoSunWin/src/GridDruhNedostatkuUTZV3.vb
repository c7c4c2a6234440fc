' Shows, in a grid panel, the defect types whose DruhUtz is set and non-zero, with
' EditCisDruhNedostatkuV3 as the edit form; the second constructor runs the designer setup first,
' then takes the form mode from the given parameters.
Imports ObneDor.Fw.Win

Public Class GridDruhNedostatkuUTZV3


    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub


    Private Sub UPanelGridDruhNedostatkuUTZ_Load(sender As Object, e As EventArgs) Handles UPanelGridDruhNedostatkuUTZ.Load
        Dim lUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        UPanelGridDruhNedostatkuUTZ.DC_Postfix = "UTZ"
        ' The filter drops rows where DruhUtz is NULL or 0, so a row with DruhUtz = 3 appears and
        ' one with 0 does not.
        Dim lsource As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tDruhNedostatku), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhUtz IS NOT NULL And DruhUtz <> 0"), False)
        UPanelGridDruhNedostatkuUTZ.InitAsParent(lsource, GetType(EditCisDruhNedostatkuV3), AplikaciaWin, False, False)
    End Sub
End Class
