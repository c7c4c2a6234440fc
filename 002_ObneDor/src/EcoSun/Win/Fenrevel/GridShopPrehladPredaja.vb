' Shows sales receipts (tParagon) in a master grid, with two child grids linked to it for the
' "Polozky" and "Platby" collections. The Load handler sets the caption and builds a unit of work
' and a server-mode source over tParagon. It then stops in design mode, or configures the three
' panels and binds them.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridShopPrehladPredaja

#Region " Konstruktory "

    ''' <summary>
    ''' Passes the grid parameters on to the base form, then builds the designer controls.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    Private Sub GridShopPrehladPredaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Prehľad predaja", False)

        ' The unit of work and the server-mode collection source over tParagon feed the master
        ' grid bound below.
        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim linqIFSource As New XPServerCollectionSourceSun(Uow, GetType(tParagon))

        'Ak je designmode tak skonci
        If Systemove.IsDesignMode Then Exit Sub

        ' All three panels get the flags named for disabling new, delete, edit and double-click
        ' handling.
        Me.uPanelGridShopPredaj.TypZobrazeniaGridu = uPanelGridShopPredaj.eTypZobrazeniaGridu.Prehlad
        Me.uPanelGridShopPredaj.NovyDisabled = True
        Me.uPanelGridShopPredaj.VymazDisabled = True
        Me.uPanelGridShopPredaj.VypniEdit = True
        Me.uPanelGridShopPredaj.NechcemNovyDvojklik = True
        Me.uPanelGridShopPredaj.NieBaseGridDvojklik = True

        Me.uPanelGridShopPredajPol.NechcemOznacX = True
        Me.uPanelGridShopPredajPol.NovyDisabled = True
        Me.uPanelGridShopPredajPol.VymazDisabled = True
        Me.uPanelGridShopPredajPol.VypniEdit = True
        Me.uPanelGridShopPredajPol.NechcemNovyDvojklik = True
        Me.uPanelGridShopPredajPol.NieBaseGridDvojklik = True

        Me.uPanelGridPlatby.NechcemOznacX = True
        Me.uPanelGridPlatby.NovyDisabled = True
        Me.uPanelGridPlatby.VymazDisabled = True
        Me.uPanelGridPlatby.VypniEdit = True
        Me.uPanelGridPlatby.NechcemNovyDvojklik = True
        Me.uPanelGridPlatby.NieBaseGridDvojklik = True

        ' The master panel is initialized first because both child panels take it as their parent
        ' and bind to its "Polozky" and "Platby" members.
        Me.uPanelGridShopPredaj.InitAsParent(linqIFSource, GetType(EditShopPredajKlasik), Me.AplikaciaWin, False, False)
        Me.uPanelGridShopPredajPol.InitAsChildPanel(Me.uPanelGridShopPredaj, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        Me.uPanelGridPlatby.InitAsChildPanel(Me.uPanelGridShopPredaj, "Platby", Nothing, Me.AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
