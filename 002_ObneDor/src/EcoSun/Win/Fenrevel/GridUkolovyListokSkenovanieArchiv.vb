' Lists every tUkolovyListokArchiv record, unfiltered, in a grid panel. On load it sets the
' caption, opens a new unit of work and binds a server-side collection source to the panel. The
' constructors chain as in the scanned grid, so designer setup precedes copying the grid
' parameters.
Namespace EcoSun.Win.Fenrevel
Public Class GridUkolovyListokSkenovanieArchiv
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' ModulLock prepiseme na typ zariadenia
    ''' </summary>
    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.ScanDokumentov

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        ' GridFormParam's RezimFormu is read at once, so the parameters must not be Nothing.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridUkolovyListokSkenovanieArchiv_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Mzdové lístky - archív skenovania", True)
        Dim oUow = New Data.UnitOfWorkEcoSun(AplikaciaData)

        ' No criteria are passed, so all archive rows are listed, not only those with Typ equal to
        ' 1.
        Dim tmpXpCollection = New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(Data.tUkolovyListokArchiv))

        ' Nothing is passed as the edit form type, and binding does not depend on the Rallevik
        ' flag.
        UPanelGridUkolListSkenArchiv.InitAsParent(tmpXpCollection, Nothing, AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
