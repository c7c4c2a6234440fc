Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FENREVEL

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridPrehladZakaziek

    ''' <summary>
    ''' Set only by the AplikaciaWin constructor; the parameterless one leaves it Nothing, and Load
    ''' passes it on as is.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
    End Sub

    Private Sub GridPrehlady_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops the designer from building the data source.
        If Me.DesignMode Then Return

        Me.UPanelGridPrehladZakaziek.DC_Postfix = "PrehladZakaziek"

        Me.UPanelGridPrehladZakaziek.InitAsParent(New XPServerCollectionSourceSun(uow, GetType(tSumarKartaZakazkaRok)), Nothing, Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
