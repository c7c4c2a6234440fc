Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Esc
Public Class GridUcelSC
    Inherits bXtraFormEcoSun

#Region "Konstruktor a načítanie"

    ''' <summary>
    ''' Konštruktor novej inštancie formulára
    ''' </summary>
    ''' <param name="lAplikaciaWin">Objekt aplikačného rozhrania</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        ' The base constructor gets the application object before InitializeComponent builds the
        ' controls.
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Konštruktor novej inštancie formulára
    ''' </summary>
    ''' <param name="lAplikaciaWin">Objekt aplikačného rozhrania</param>
    ''' <param name="lGridFormParametre">Parametre gridformu</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' Chaining to the other constructor builds the controls before the grid parameters are
        ' applied.
        Me.New(lAplikaciaWin)

        ' GridFormParam has to be assigned first, because the next line reads the form mode from
        ' it.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' Udalosť načítania formulára
    ''' </summary>
    ''' <param name="sender">Objekt odosielateľa udalosti</param>
    ''' <param name="e">Argumenty udalosti</param>
    ''' <remarks></remarks>
    Private Sub GridKmen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'nacitaj data do gridu sami
        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Each load opens a new unit of work, so the grid shows the records as they are when the
        ' form opens.
        Dim xpcoll_sours As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tUcelSC))

        ' Only the property named here is offered to the grid, and it must be set before
        ' InitAsParent receives the source.
        xpcoll_sours.DisplayablePropertiesSun = "UcelSCNazov"
        ' EditUcelSC is the form used to edit a single record from this grid.
        Me.UPanelGridUcelSC.InitAsParent(xpcoll_sours, GetType(EditUcelSC), AplikaciaWin, False, False)


    End Sub
#End Region
End Class
End Namespace
