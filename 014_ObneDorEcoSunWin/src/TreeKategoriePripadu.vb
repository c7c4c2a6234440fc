''' <summary>
''' On load, builds a collection of all tKategoriaPripadu records on a new unit of work and passes
''' it to the tree panel, with EditKategoriaProjektu as the edit form type.
''' </summary>
Public Class TreeKategoriePripadu


    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky ďalšie inicializácie po volaní InitializeComponent().

    End Sub

    Private Sub TreeObchodnyPripad_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim olokUow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim lXPCoKategoriePripadu As New Fw.Data.XPCollectionSun(olokUow, GetType(Data.tKategoriaPripadu))
        UPanelTreeKategoriaKontaktu1.InitAsParent(lXPCoKategoriePripadu, GetType(EditKategoriaProjektu), AplikaciaWin)
    End Sub

End Class
