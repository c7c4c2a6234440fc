Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Formulár pre výpis platidiel
''' </summary>
Public Class GridDruhyPlatidiel
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' inicializácia 
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Inicializačný konštruktor iba s parametrami aplikácie
    ''' </summary>
    ''' <param name="lAplikaciaWin">Parametre aplikácie</param>
    ''' <remarks>
    ''' Použije sa keď rodičovský formulár neposiela žiadne 
    ''' dodatočné informácie
    ''' </remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds this to the form's Load; every load creates a
    ''' fresh unit of work for the tDruhPlatidla collection.
    ''' </summary>
    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUoW As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim ds As New XPServerCollectionSourceSun(oUoW, GetType(tDruhPlatidla))
        Dim aTyp = GetType(EditDruhyPlatidiel)
        ' EditDruhyPlatidiel is the editor type the panel opens for a row.
        UPanelGridKarta.InitAsParent(ds, aTyp, Me.AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
