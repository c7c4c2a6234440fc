Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s17g002mb: the list window of tPlatobnyTerminal records ("Platobné terminály") that 002's bridge (MostikWinFenrevelDll.2 InitMdiOkna) registers
    ''' in the menu; in no part, written in the plainest form of its sibling lists (GridMJ): one grid panel over the
    ''' records, ObneDor.SelneRix.Win.Fenrevel.EditPlatobnyTerminal opens a chosen row.
    ''' </summary>
    Public Class GridPlatobnyTerminal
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
            Name = "GridPlatobnyTerminal"
            Text = "Platobné terminály"
        End Sub

        Private Sub GridPlatobnyTerminal_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Dim lUOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            Dim lCS As New XPServerCollectionSourceSun(lUOW, GetType(tPlatobnyTerminal))
            UPanelGridZoznam.InitAsParent(lCS, GetType(ObneDor.SelneRix.Win.Fenrevel.EditPlatobnyTerminal), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
