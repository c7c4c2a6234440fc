' Shows a FIFO grid overview, with one form per record type. On load, the base form builds a
' server collection source through the overridable DajData and hands it to the panel. Each
' subclass overrides DajData with its own record type and relabels the form.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridPrehladFifofWelbenex
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Only the AplikaciaWin constructor creates this; the parameterless designer constructor
    ''' leaves it Nothing.
    ''' </summary>
    Public uow As UnitOfWorkEcoSun
    Public Sub New()

        ' Toto volanie je potrebné pre návrhára.
        InitializeComponent()

        ' Sem pridajte akýkoľvek inicializačný kód po InitializeComponent().
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
    End Sub

    Private Sub GridPrehlady_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        UPanelGridPrehladZakaziek.DC_Postfix = "F"
        ' DajData is overridable, so in a subclass this call gets that subclass's record type
        ' rather than tPomFifoF.
        UPanelGridPrehladZakaziek.InitAsParent(DajData(), Nothing, AplikaciaWin, False, False)
        Me.Text = "Fifo F"
    End Sub

    Public Overridable Function DajData() As XPServerCollectionSourceSun
        Return New XPServerCollectionSourceSun(uow, GetType(tPomFifoF))

    End Function
End Class
Public Class GridPrehladFifoPWelbenex
    Inherits GridPrehladFifofWelbenex
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

    End Sub

    ''' <summary>
    ''' This handler runs after the base Load handler, so its postfix and title replace the "F"
    ''' values set there.
    ''' </summary>
    Private Sub GridPrehlady_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        UPanelGridPrehladZakaziek.DC_Postfix = "P"
        Me.Text = "Fifo P"
    End Sub
    Overrides Function DajData() As XPServerCollectionSourceSun
        Return New XPServerCollectionSourceSun(uow, GetType(tPomFifoP))

    End Function
End Class
Public Class GridPrehladFifoVWelbenex
    Inherits GridPrehladFifofWelbenex
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

    End Sub

    ''' <summary>
    ''' Runs after the base handler, as in the P form, so "V" replaces the base "F" postfix and
    ''' title.
    ''' </summary>
    Private Sub GridPrehlady_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        UPanelGridPrehladZakaziek.DC_Postfix = "V"
        Me.Text = "Fifo V"
    End Sub
    Overrides Function DajData() As XPServerCollectionSourceSun
        Return New XPServerCollectionSourceSun(uow, GetType(tPomFifoV))

    End Function
End Class
End Namespace
