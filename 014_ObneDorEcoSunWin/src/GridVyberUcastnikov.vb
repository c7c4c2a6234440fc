' Shows a given participant collection in a read-only form with a parent grid and a dependent
' child grid; the constructor only stores inputs and sets browse mode, while grid binding waits
' for Load.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridVyberUcastnikov
    Inherits bXtraForm

    Public lzoznamUcastnici As XPCollectionSun
    Private oAplikaciaWin As AplikaciaWin

    Public Sub New(lAplikaciaWin As AplikaciaWin, zoznamUcastnici As XPCollectionSun)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        ' Kept in a field because the grid is bound to it only in the Load handler, not here.
        Me.lzoznamUcastnici = zoznamUcastnici
        Me.oAplikaciaWin = lAplikaciaWin

        Me.RezimFormu = eFormRezim.Browse
        Me.FormEditMod = Fw.Win.EditMod.Browse

        ' The child panel is switched to view-only before Load initializes it.
        UPanelGridZaznamyAbsolvovaneSkolenia.ZapniLenPrezeranie()
        
    End Sub
    
    Private Sub GridVyberUcastnikov_Load(sender As Object, e As EventArgs) Handles Me.Load
        
        UPanelGridVyberUcastnikov.Rezim = ePanelRezim.Prezeranie
        UPanelGridVyberUcastnikov.InitAsParent(lzoznamUcastnici,Nothing,oAplikaciaWin,False,False,Nothing)
        
        ' Must follow the parent's initialization, since the child is tied to that parent panel
        ' through the member name OsvedceniaOsoby.
        UPanelGridZaznamyAbsolvovaneSkolenia.InitAsChildPanel(UPanelGridVyberUcastnikov, "OsvedceniaOsoby", Nothing, oAplikaciaWin, False, False)
        
        UPanelGridZaznamyAbsolvovaneSkolenia.NastavBarNadpis(My.Resources.Pro_GridVyberUcastnikov_OsvedceniaOsoby)
        UPanelGridZaznamyAbsolvovaneSkolenia.NastavBarViditelnost(DevExpress.XtraBars.BarItemVisibility.Always)

        ' The parent grid's browse and refresh buttons are hidden, so this form offers neither.
        UPanelGridVyberUcastnikov.BarButtonItemPrezeranie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridVyberUcastnikov.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

End Class
