' Builds a form whose parent grid lists tPrikazSC records through a server collection source, with
' two child grids fed from the parent's ZalohaSC and Spolucestujuci properties.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Esc
Public Class GridPrikazNepouzivat
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A single unit of work backs the parent source, and the child panels receive the parent
        ' panel and a property name instead of sources of their own.
        Dim oUowPrikaz As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim oXPCollectionSource As New XPServerCollectionSourceSun(oUowPrikaz, GetType(tPrikazSC))
        oXPCollectionSource.DisplayablePropertiesSun = "PrikazCislo;PrikazZamestnanec.CeleMeno"
        Me.UPanelGridPrikaz.InitAsParent(oXPCollectionSource, GetType(EditPrikaz), Me.AplikaciaWin, False, False)

        Me.UPanelGridZaloha.ZakazEdit = False
        ' The parent panel is initialized first, so it is set up by the time each child panel is
        ' attached to it.
        Me.UPanelGridZaloha.InitAsChildPanel(Me.UPanelGridPrikaz, "ZalohaSC", GetType(EditZaloha), Me.AplikaciaWin, False, False)

        Me.UPanelGridSpolucestuje.ZakazEdit = False
        Me.UPanelGridSpolucestuje.InitAsChildPanel(Me.UPanelGridPrikaz, "Spolucestujuci", GetType(EditSpolucestuje), Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
