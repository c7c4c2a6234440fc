' Shows the attachment rows of health-insurance reports for one insurer in the application's
' current month and year, sorted by Zamestnanec.RodneCislo. Only the constructor that takes a
' tZdravPoistovna stores the insurer. The Load handler then opens a unit of work, builds the
' filtered collection and passes it to the attachment grid panel, whose delete button is hidden.
' When the form is built through the other constructors, the insurer stays Nothing and the panel
' is never initialized.
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Pam
Public Class GridVykazZdrPoistovnaPriloha

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().

    End Sub

    ''' <summary>
    ''' Chains to the basic constructor and takes the form mode from the passed grid parameters; no
    ''' insurer is set, so Load fills nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' Set only by the insurer constructor; Load filters attachments by its Oid.
    ''' </summary>
    Dim lZdravPoistovna As tZdravPoistovna = Nothing
    ''' <summary>
    ''' Created in Load and used by the collection handed to the panel.
    ''' </summary>
    Dim uow As UnitOfWorkSelnerixPam
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal in_ZdravPoistovna As tZdravPoistovna)

        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        lZdravPoistovna = in_ZdravPoistovna
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().

    End Sub

    Private Sub GridVykazZdrPoistovnaPriloha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UPanelGridPrilohaVykazuZP1.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        uow = New UnitOfWorkSelnerixPam(Me.AplikaciaData)
        If lZdravPoistovna IsNot Nothing Then
            ' The format builds "Vykaz.ZdravPoistovna=? And Mesiac=? And Rok=?"; the three
            ' placeholders bind in order to the insurer's Oid, the current period and the year
            ' converted to Integer.
            Dim zVykazZdravotnañaPoistovanPriloha As New Fw.Data.XPCollectionSun(uow, GetType(tVykazZdravotnaPoistovnaPriloha), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", New Object() {
                                                                                                                                                                                        "Vykaz", "ZdravPoistovna",
                                                                                                                                                                                        "Mesiac",
                                                                                                                                                                                        "Rok"}),
                                                                                                                                                                New Object() {
                                                                                                                                                                                        lZdravPoistovna.Oid, uow.AplikaciaData.ROT.Obdobie, CInt(uow.AplikaciaData.ROT.AppRok.Rok)}))

            zVykazZdravotnañaPoistovanPriloha.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}", "Zamestnanec", "RodneCislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
            Me.UPanelGridPrilohaVykazuZP1.InitAsParent(zVykazZdravotnañaPoistovanPriloha, Nothing, Me.AplikaciaWin, False, False, Nothing)


        End If
    End Sub

    ''' <summary>
    ''' Delegates layout upgrades to the base reset handling.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
