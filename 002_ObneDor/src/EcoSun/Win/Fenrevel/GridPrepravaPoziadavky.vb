Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridPrepravaPoziadavky
#Region "Konstruktory"
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

    Private Sub GridTypPohybu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skip data setup at design time, so the designer never creates a unit of work or a
        ' server-mode data source.
        If Systemove.IsDesignMode Then Return

        ' The unit of work is not disposed here, because the collection source below keeps using
        ' it.
        Dim loUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim liness As New XPServerCollectionSourceSun(loUow, GetType(tPrepravaPoziadavka), GridFormParam.Criteria, False)
        ' Both child panels are attached to this parent panel, so it is set up before them.
        Me.UPanelGridEcoSunPrepPoziadavka.InitAsParent(liness, GetType(EditPrepravaPoziadavka), Me.AplikaciaWin, False, False)
        Me.UPanelGridPolozky.InitAsChildPanel(Me.UPanelGridEcoSunPrepPoziadavka, "Polozky", GetType(EditPrepravaPoziadavkaPol), Me.AplikaciaWin, False, False)
        Me.UPanelGridPrilohy.InitAsChildPanel(Me.UPanelGridEcoSunPrepPoziadavka, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
