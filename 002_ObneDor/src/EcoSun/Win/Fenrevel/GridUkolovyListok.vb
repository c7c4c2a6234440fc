' Shows piece-rate wage slips in a grid. The second constructor chains to the first and then
' stores the grid parameters and form mode. On load, a new unit of work feeds a server-side
' collection filtered by slip type. The grid panel is then initialised as parent, with the edit
' form type chosen by two application settings.
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridUkolovyListok
    Inherits Fw.Win.bXtraForm


#Region " Windows Form Designer generated code "

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto vola Designer Windows Form.
        InitializeComponent()

        ' Pridajte do kodu za InitializeComponent akykolvek iny kod inicializacie.
    End Sub
    ''' <summary>
    ''' MyClass.New makes InitializeComponent run before the parameters are stored. RezimFormu is
    ''' read from lGridFormParametre, so that argument must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyClass.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.UkolovyListok
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    Private Sub GridProduktivita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyBase.UrobNadpisRot("Mzdové (úkolové) lístky", True)

        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)

        ' The collection is limited to slips whose Typ is AkoProdukt, so slips of any other type
        ' do not appear in this grid.
        Dim loSource As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tUkolovyListok), DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) x.Typ = eTypUkolovyListok.AkoProdukt), False)

        Dim lSD As SpolocneData = ADE.SpolocneAppDataEcoSun

        ' Nortevik is checked before Rallevik, so when both are set the Nortevik editor opens; the plain
        ' editor is used only when neither is set.
        If ADE.SpolocneAppData.Nortevik Then
            Me.UPanelGridProduktivita1.InitAsParent(loSource, GetType(EditUkolovyListokNortevik), AplikaciaWin, False, False)
        ElseIf lSD.Rallevik Then
            Me.UPanelGridProduktivita1.InitAsParent(loSource, GetType(EditUkolovyListokRallevik), AplikaciaWin, False, False)
        Else
            Me.UPanelGridProduktivita1.InitAsParent(loSource, GetType(EditUkolovyListok), AplikaciaWin, False, False)
        End If

    End Sub

End Class
End Namespace
