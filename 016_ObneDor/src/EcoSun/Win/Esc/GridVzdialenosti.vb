Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Esc
Public Class GridVzdialenosti
    Inherits bXtraFormEcoSun

#Region "Konstruktor a načítanie"

    ''' <summary>
    ''' Konštruktor novej inštancie formulára
    ''' </summary>
    ''' <param name="lAplikaciaWin">Objekt aplikačného rozhrania</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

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
        ' Each load opens a new unit of work, so the grid shows the distances as they are when the
        ' form opens.
        Dim xpcoll_sours As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tVzdialenosti))

        ' Property names are separated by semicolons, and the list must be set before InitAsParent
        ' receives the source.
        xpcoll_sours.DisplayablePropertiesSun = "VzdialenostMestoOd;VzdialenostMestoDo;VzdialenostKm"
        ' EditVzdialenosti is the form used to edit a single distance record from this grid.
        Me.UPanelGridCisVzdialenosti1.InitAsParent(xpcoll_sours, GetType(EditVzdialenosti), AplikaciaWin, False, False)

    End Sub
#End Region
End Class
End Namespace
