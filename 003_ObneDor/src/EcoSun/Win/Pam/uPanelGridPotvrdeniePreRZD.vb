' Grid panel whose button runs PotvrdeniePreRZD.SpocitajPrijmyPreZam over the panel's Uow for the
' application's current year, then reloads the grid. Before init it turns on word-wrapped columns,
' and on load it hides the new and copy buttons.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.EcoSun
Namespace EcoSun.Win.Pam
Public Class uPanelGridPotvrdeniePreRZD
    Inherits uPanelGrid

    Public Sub New()
        MyBase.new()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.defVolbaTlacak = 0 'zatial
    End Sub

    Private Sub BarButtonItemNapocitajPrijmy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocitajPrijmy.ItemClick

        Info.Cakaj(True, "Načítanie údajov pre potvrdenie na RZD")

        Dim omPotvrdeniePreRZD As New PotvrdeniePreRZD(Uow)

        ' The year comes from the parent form's application data, so the computation uses the year
        ' chosen there.
        omPotvrdeniePreRZD.SpocitajPrijmyPreZam(ParentbXtraForm.AplikaciaData.ROT.AppRok.Rok)

        Info.Cakaj(False, "Pracujem")


        ' The refresh runs after the computation finishes, so the grid shows the newly computed
        ' rows.
        RefreshGrid()

    End Sub


    Public Overrides Sub PredInit()
        MyBase.PredInit()

        WordWrapStlpce = True
    End Sub

    Private Sub uPanelGridPotvrdeniePreRZD_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '  menu Novy nepadkázujem
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
End Class
End Namespace
