Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Public Class PlatidlaVociUhradam
    Inherits bXtraForm

    Dim Zoznam As XPCollectionSun(Of tPlatidlaVociUhradam)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' pZoznam is shown as given; this form does not load it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pZoznam As XPCollectionSun(Of tPlatidlaVociUhradam))
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zoznam = pZoznam

    End Sub
    ''' <summary>
    ''' Read-only list: new, delete, edit and double-click actions are switched off before the grid
    ''' is bound to the collection from the constructor.
    ''' </summary>
    Private Sub PlatidlaVociUhradam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        UPanelGridZoznam.NovyDisabled = True
        UPanelGridZoznam.VymazDisabled = True
        UPanelGridZoznam.VypniEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        UPanelGridZoznam.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)
    End Sub
End Class
