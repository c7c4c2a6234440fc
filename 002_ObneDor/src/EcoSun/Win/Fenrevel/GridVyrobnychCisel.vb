' Shows a read-only grid of records in a tab control, listing either all of them or only those
' belonging to one object given to the constructor. On load, the form creates a unit of work,
' picks the grid mode, fills the main collection and initialises the top panel as parent. Tab
' pages then build their child panels when they are first initialised.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Public Class GridVyrobnychCisel
    Inherits bXtraForm

    ''' <summary>
    ''' This is created in Load rather than in the constructors, and it is passed to the collection
    ''' fill.
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' This is handed unchanged to the collection fill and is an empty string unless the third
    ''' constructor receives a value.
    ''' </summary>
    Dim LenJednoVC As String
    ''' <summary>
    ''' When this is Nothing, the grid runs in All mode; otherwise it runs in Parent mode.
    ''' </summary>
    Private ReadOnly KatalogAleboKarta As XPObjectObneDor
    Private MainCollection As XPCollectionSun


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pKatalogAleboKarta As XPObjectObneDor, ByVal Optional llenjednoVc As String = "")
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        KatalogAleboKarta = pKatalogAleboKarta
        LenJednoVC = llenjednoVc
    End Sub

    Private Sub GridVyrobnychCisel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' This skips the data setup when the form is opened in the designer.
        If Systemove.IsDesignMode Then Return

        Uow = New UnitOfWorkEcoSun(AplikaciaData)

        'Ak neposlal som v konštruktore Typ panelu,tak ho poznám podľa KatalogAleBoKarta,preto,ak neposli,Mal by obsahovať objekt
        If KatalogAleboKarta Is Nothing Then
            UPanelGridVyrobneCisla.RezimGriduVyrCis = uPanelGridVyrobneCislaSumar.eRezimGriduVyrCis.All
        Else
            UPanelGridVyrobneCisla.RezimGriduVyrCis = uPanelGridVyrobneCislaSumar.eRezimGriduVyrCis.Parent
        End If


        ' This must run before InitAsParent, which receives MainCollection as its data source.
        UPanelGridVyrobneCisla.MainCollectionPreKatalogAleboKartu(MainCollection, Uow, KatalogAleboKarta, LenJednoVC)

        UPanelGridVyrobneCisla.ZakazEdit = True

        UPanelGridVyrobneCisla.InitAsParent(MainCollection, Nothing, AplikaciaWin, True, False, Nothing)

    End Sub

    Private Sub TabControllVyrobCisla_PageInit(ByVal page As bXtraTabPage) Handles TabControllVyrobCisla.PageInit
        Dim Panel As uPanelGrid


        If page Is TabPohyby Then
            'Ak je podriadeny, tak by mal poznat svojho Parenta
            Panel = New uPanelGrid
            ' Child panels are tied to UPanelGridVyrobneCisla through the named relation
            ' "PohybyKarta" or "Prilohy".
            page.AddPanel(Panel, LayNew)
            ' This makes the movements panel view-only.
            Panel.ZapniLenPrezeranie()
            'Pozor, pre podriadene uzly sa nastavuje Parent.
            Panel.InitAsChildPanel(UPanelGridVyrobneCisla, "PohybyKarta", Nothing, AplikaciaWin, False, False)
        ElseIf page Is TabPrilohy Then

            Dim Panel2 As uPanelGridFileEcoSun = New uPanelGridFileEcoSun

            page.AddPanel(Panel2, LayNew)
            Panel2.InitAsChildPanel(UPanelGridVyrobneCisla, "Prilohy", Nothing, AplikaciaWin, False, False)
        End If
    End Sub

End Class
End Namespace
