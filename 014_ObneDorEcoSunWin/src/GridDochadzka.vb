' A form that shows tDochadzka records in a parent grid panel, with EditDochadzka as its edit
' form, and a linked child panel for "Sumare".
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridDochadzka
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
        ' Pridajte akékoľvek inicializáciu za volanie InitializeComponent().
    End Sub
    ''' <summary>
    ''' Chains to the base constructor first, so InitializeComponent runs before the grid parameters
    ''' and form mode are copied in.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Call Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Me.UrobNadpisRot(My.Resources.MdiNavDochadzka, True)

        ' Opens its own unit of work for the server-side collection source that feeds the parent
        ' grid.
        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim csKampane = New XPServerCollectionSourceSun(uow, GetType(tDochadzka))
        UPanelGridKampane.InitAsParent(csKampane, GetType(EditDochadzka), AplikaciaWin, False, False)
        ' Must follow InitAsParent, because the child panel is attached to the already initialised
        ' parent panel.
        UPanelGridSumar.InitAsChildPanel(UPanelGridKampane, "Sumare", Nothing, AplikaciaWin, False, False)
    End Sub
End Class
