Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

' Written from its callers (no file of the first commit declares it): uPanelGridDennik's template button opens it
' (New(AplikaciaWin), ShowDialog) and EditDennik's "apply template" picks one (ZobrazVyberSablony(win, ByRef sablona,
' zEditOkna)). The journal entry templates (tDennikDokladSablona) in a grid, edited in their edit form (EditForm).
Namespace EcoSun.Win.Pu

    Public Class GridDennikSablona
        Inherits bXtraFormEcoSun

        Private WithEvents UPanelGridSablona As uPanelGrid

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridSablona = New uPanelGrid With {.Dock = DockStyle.Fill}
            Controls.Add(UPanelGridSablona)
            Text = "Šablóny denníka"
            Size = New Size(900, 550)
            GridPanel = UPanelGridSablona
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridDennikSablona_Load(sender As Object, e As EventArgs) Handles Me.Load
            If Systemove.IsDesignMode Then Return
            Dim lSource As New XPServerCollectionSourceSun(New UnitOfWorkEcoSun(AplikaciaData), GetType(tDennikDokladSablona))
            UPanelGridSablona.InitAsParent(lSource, tDennikDokladSablona.EditForm, AplikaciaWin, False, False)
        End Sub

        ''' <summary>Lets the user pick a template; the chosen one (or Nothing) goes back through sablona.</summary>
        Public Shared Sub ZobrazVyberSablony(ByVal lAplikaciaWin As AplikaciaWin, ByRef sablona As tDennikDokladSablona, ByVal zEditOkna As Boolean)
            Dim oVyber As New VyberZGriduPriamo(lAplikaciaWin, GetType(tDennikDokladSablona), sablona)
            oVyber.zobrazOkno("Výber šablóny denníka")
            sablona = CType(oVyber.HlavnyEditObjekt, tDennikDokladSablona)
        End Sub

    End Class

End Namespace
