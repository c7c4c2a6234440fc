Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz

Partial Public Class GridDruhNedostatku

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chains to the one-argument constructor so the panel exists before parameters are
        ' applied.
        Me.New(lAplikaciaWin)

        ' The parameters set only RezimFormu here. The panel's Load handler fixes the deficiency
        ' filter to rows with a non-null, nonzero DruhVtz and takes nothing from these parameters.
        GridFormParam = lGridFormParametre

        Me.RezimFormu = GridFormParam.RezimFormu

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' odchytávame Load Form-u UPanelGridu a tam inicializujeme GridPanel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UPanelGridDruhNedostatku1_Load(sender As Object, e As EventArgs) Handles UPanelGridDruhNedostatku1.Load

        ''Definovanie Uow
        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)
        ''Definovanie Macisty
        Dim oMaster As New XPServerCollectionSourceSun(oUow, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz IS NOT NULL And DruhVtz <> 0"), False)

        ''Definovanie Detailu
        Me.UPanelGridDruhNedostatku1.InitAsParent(oMaster, GetType(EditCisDruhNedostatku), Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
