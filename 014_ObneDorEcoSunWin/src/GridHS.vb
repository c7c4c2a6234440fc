' Fills a grid panel with tHS records, showing only Cislo and Nazov, from a server-mode XPO
' collection source built when the form loads, and hands the panel EditHS as its edit form type.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class GridHS
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining runs InitializeComponent before GridFormParam is assigned; a Nothing parameter
        ' object fails on the next line.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load opens its own unit of work, which the collection source then reads through.
        Dim oUnit As New UnitOfWorkEcoSun(AplikaciaData)
        Dim oXPSourceTabulka = New XPServerCollectionSourceSun(oUnit, GetType(tHS))
        oXPSourceTabulka.DisplayablePropertiesSun = "Cislo;Nazov"
        UPanelGridHS.InitAsParent(oXPSourceTabulka, GetType(EditHS), AplikaciaWin, False, False)
    End Sub
End Class
