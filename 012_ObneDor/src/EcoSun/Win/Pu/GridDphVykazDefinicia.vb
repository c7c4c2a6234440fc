' On load, the form opens its own unit of work, wraps tDphDefiniciaVykaz in a server-side
' collection source and shows it as a three-level master-detail grid: definitions, their rows,
' then each row's details, with each level using its own edit form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class GridDphVykazDefinicia
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.DPHCNK

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Private Sub GridPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim x As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(tDphDefiniciaVykaz))

        ' The parent is set up first because each child panel is bound to the panel above it
        ' through a named collection property.
        UPanelGridVykaz.InitAsParent(x, GetType(EditDphVykazDefinicia), AplikaciaWin, False, False)
        UPanelGridRiadky.InitAsChildPanel(UPanelGridVykaz, tDphDefiniciaVykaz.Fields.DphRiadky.PropertyName, GetType(EditDphVykazDefiniciaRiadky), AplikaciaWin, False, False)
        UPanelGridDetaily.InitAsChildPanel(UPanelGridRiadky, "DphDetaily", GetType(EditDphVykazDefiniciaDetail), AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
