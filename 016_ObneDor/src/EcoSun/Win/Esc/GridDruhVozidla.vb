' Lists vehicle-type records (tDruhVozidla) in a grid panel. The two-argument constructor first
' chains to the one-argument one, so InitializeComponent runs before the parameters are stored.
' The Load handler then binds a server-side collection source over tDruhVozidla to the panel, with
' EditDruhVozidla as the edit form type.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class GridDruhVozidla
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Volanie z používateľského GUI
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Volanie zo základného gridu - renderovanie do Listy FormPc
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' lGridFormParametre must not be Nothing, because its form mode is read at once.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridDruhVozidla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpParentGrid As XPServerCollectionSourceSun
        xpParentGrid = New XPServerCollectionSourceSun(uow, GetType(tDruhVozidla))
        xpParentGrid.DisplayablePropertiesSun = "DruhVozidlaKod;DruhVozidlaNazov"
        UPanelGridDruhVozidla.InitAsParent(xpParentGrid, GetType(EditDruhVozidla), Me.AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
