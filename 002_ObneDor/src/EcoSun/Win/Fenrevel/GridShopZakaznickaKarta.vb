' Shows customer cards in a parent grid, with movement and device grids as children of it. On
' load, a unit of work and a server-mode source over tZakaznickaKarta feed the parent panel. The
' movement grid is locked unless the user has full access. The parent panel is initialised before
' both child panels.
Imports Fw = ObneDor.Fw
Imports Ec = ObneDor.EcoSun.Data
Imports EcWin = ObneDor.EcoSun.Win
Imports Scan = ObneDor.EcoSun.Win.Fenrevel
Namespace EcoSun.Win.Fenrevel
Public Class GridShopZakaznickaKarta


    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParam As Fw.Win.GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParam)

        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Konstruktor pre skenovanie bez parametrov
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <remarks></remarks>
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    Private Sub GridShopZakaznickaKarta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lui As New Ec.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lxpSource As New Fw.Data.XPServerCollectionSourceSun(lui, GetType(Ec.tZakaznickaKarta))

        ' In the designer, the method stops here, before any access check or panel setup.
        If Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        ' Any access level other than Total makes the movement grid view-only, with no marking,
        ' editing, adding, deleting or double-click actions.
        If CType(AplikaciaDataEcoSun, Fw.Data.AplikaciaData).AktualnyUzivatel.Pristup("SHOP_ZAKAZNIKPOHYB") <> Fw.Data.ePristup.Total Then
            uPanelGridPohyby.NechcemOznacX = True
            uPanelGridPohyby.OpravaDisabled = True
            uPanelGridPohyby.NovyDisabled = True
            uPanelGridPohyby.VymazDisabled = True
            uPanelGridPohyby.VypniEdit = True
            uPanelGridPohyby.NechcemNovyDvojklik = True
            uPanelGridPohyby.NieBaseGridDvojklik = True
        End If

        ' The parent panel must be initialised first, because both child panels are attached to
        ' it.
        uPanelZakaznickaKarta.InitAsParent(lxpSource, GetType(EditShopZakaznickaKarta), Me.AplikaciaWin, False, False)
        uPanelGridPohyby.InitAsChildPanel(uPanelZakaznickaKarta, "Pohyby", GetType(EditShopZakaznickaKartaPohyb), Me.AplikaciaWin, False, False)
        ' Unlike the movement grid, no edit form type is passed here.
        UPanelGridZariadenie.InitAsChildPanel(uPanelZakaznickaKarta, $"{"Zariadenia"}", Nothing, Me.AplikaciaWin, True, False)

    End Sub

End Class
End Namespace
