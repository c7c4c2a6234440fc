Public Class GridKartaStavPripad

    ''' <summary>
    ''' Stays Nothing unless the collection constructor was used; Load checks it to pick the data
    ''' source.
    ''' </summary>
    Private ExtCollection As Fw.Data.XPCollectionSun

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Tento volanie je vyžiadané návrhárom.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu za volanie InitializeComponent().

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre

        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub


    ''' <summary>
    ''' Volním tohoto konštruktoru, vieme formám poslať rovno kolekciu, ktorú chceme zobraziť bez potreby volania metódy InitAsParent()
    ''' Krása.
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lKolekcia"></param>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lKolekcia As ObneDor.Fw.Data.XPCollectionSun)
        ' Unlike the other constructors, this one leaves GridFormParam and RezimFormu unset.
        MyBase.New(lAplikaciaWin)

        ' Tento volanie je vyžiadané návrhárom.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu za volanie InitializeComponent().

        ExtCollection = lKolekcia
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set before either InitAsParent call, so the grid is in view mode whether rows come from
        ' the database or from the supplied collection.
        UPanelGridHS.jePrezeraciMod = True

        If ExtCollection Is Nothing Then
            Dim uow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)

            Dim serverCollectionSource As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tKartaStavPripad))
            UPanelGridHS.InitAsParent(serverCollectionSource, Nothing, Me.AplikaciaWin, False, False)
        Else
            UPanelGridHS.InitAsParent(ExtCollection, Nothing, Me.AplikaciaWin, False, False, Nothing)
        End If
    End Sub

End Class
