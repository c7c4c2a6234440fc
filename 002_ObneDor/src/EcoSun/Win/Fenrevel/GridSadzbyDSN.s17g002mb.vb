Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s17g002mb: the list window of tSadzbaDSN records ("Sadzby DSN") that 002's bridge (MostikWinFenrevelDll.2 InitMdiOkna) registers
    ''' in the menu; in no part, written in the plainest form of its sibling lists (GridMJ): one grid panel over the
    ''' records, EditSadzbyDSN opens a chosen row.
    ''' </summary>
    Public Class GridSadzbyDSN
        Inherits bXtraFormEcoSun

        Friend WithEvents UPanelGridZoznam As uPanelGrid

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
            MyBase.New(lAplikaciaWin, lGridFormParam)
            Inicializuj()
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            Inicializuj()
        End Sub

        Private Sub Inicializuj()
            UPanelGridZoznam = New uPanelGrid()
            UPanelGridZoznam.Name = "UPanelGridZoznam"
            UPanelGridZoznam.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(UPanelGridZoznam)
            Name = "GridSadzbyDSN"
            Text = "Sadzby DSN"
        End Sub

        Private Sub GridSadzbyDSN_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Dim lUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            Dim lCS As New XPServerCollectionSourceSun(lUOW, GetType(tSadzbaDSN))
            UPanelGridZoznam.InitAsParent(lCS, GetType(EditSadzbyDSN), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
