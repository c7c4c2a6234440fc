' Lists town records (tMesto) in a grid panel, in the same way as the other grid forms. The
' constructors set up the components and the optional grid parameters. The Load handler binds a
' server-side collection source over tMesto to the panel, with EditMesta as the edit form type.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class GridMesta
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
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpParentGrid As XPServerCollectionSourceSun
        xpParentGrid = New XPServerCollectionSourceSun(uow, GetType(tMesto))
        ' Only the town name column is displayed, since this semicolon-separated property list has
        ' a single entry.
        xpParentGrid.DisplayablePropertiesSun = "MestoNazov"
        UPanelGridMesta.InitAsParent(xpParentGrid, GetType(EditMesta), Me.AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
