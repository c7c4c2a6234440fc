''' <summary>
''' Shows FTP connection records in a grid panel that is filled when the form loads, from a
''' server-side collection source over a new unit of work, with EditPripojenieFTP passed as the edit
''' form type.
''' </summary>
Public Class GridPripojenieFTP

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Tento volanie je vyžiadané návrhárom.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu za volanie InitializeComponent().

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Chains to the basic constructor so InitializeComponent runs before the grid parameters
        ' are stored.
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre

        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridPripojenieFTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim uow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim serverCollectionSource As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Fw.Data.tPripojenieFTP))
        ' Semicolon-separated list that sets Nazov and Server as the displayable properties.
        serverCollectionSource.DisplayablePropertiesSun = "Nazov;Server"
        UPanelGridPripojenieFTP.InitAsParent(serverCollectionSource, GetType(Fw.Win.EditPripojenieFTP), Me.AplikaciaWin, False, False)
    End Sub


End Class
