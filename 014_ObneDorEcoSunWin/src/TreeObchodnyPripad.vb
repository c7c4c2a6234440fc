''' <summary>
''' Shows a tree of tPripad records limited to the case type given to the constructor, filtered as
''' Typ equal to that enum's integer value. On load it creates a unit of work, binds the filtered
''' collection to the tree panel with EditProjekt as the edit form type, and when Brarotor is set it
''' retitles the form using a resource string.
''' </summary>
Public Class TreeObchodnyPripad
    Private oeTypPripadu As Data.eTypPripadu
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, leTypPripadu As Data.eTypPripadu)

        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        oeTypPripadu = leTypPripadu
        ' Pridajte všetky ďalšie inicializácie po volaní InitializeComponent().

    End Sub

    Private Sub TreeObchodnyPripad_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim olokUow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim lXPCoKategoriePripadu As New Fw.Data.XPCollectionSun(olokUow, GetType(Data.tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", CInt(oeTypPripadu)))
        UPanelTreePripad1.InitAsParent(lXPCoKategoriePripadu, GetType(EditProjekt), AplikaciaWin)
        ' With Brarotor on, the title is rebuilt through DajTextBrarotor.
        If DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Brarotor = True Then Me.Text = DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).DajTextBrarotor(Me.Text, My.Resources.Pro_GridKampan_KampaneStrom)
    End Sub

End Class
