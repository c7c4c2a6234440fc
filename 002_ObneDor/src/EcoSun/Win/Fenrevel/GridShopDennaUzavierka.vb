' Shows tDennaUzavierka records in a parent grid with two read-only child grids. On load the form
' sets its title and builds a unit of work with a server-side collection source over
' tDennaUzavierka. Outside the designer it turns off adding, deleting, editing and double-click
' actions on both child panels. It then binds the parent panel to that source and attaches the
' child panels to it as Paragony and ZasuvkaZapisy.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class GridShopDennaUzavierka

    ''' <summary>
    ''' Passes the grid form parameters to the base form along with the application.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' Toto volanie je potrebné pre projektanta.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je potrebné pre projektanta.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    Private Sub GridShopDennaUzavierka_Load(sender As Object, e As EventArgs) Handles Me.Load

        UrobNadpisRot("Denné uzávierky", False)

        ' The unit of work and source are created even in design mode, before the check below.
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim zdroj As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tDennaUzavierka))


        ' In the designer the panels stay uninitialized, so no data is bound.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Both child panels get the same six flags, set before any panel is initialized.
        UPanelGridBlocky.NechcemOznacX = True
        UPanelGridBlocky.NovyDisabled = True
        UPanelGridBlocky.VymazDisabled = True
        UPanelGridBlocky.VypniEdit = True
        UPanelGridBlocky.NechcemNovyDvojklik = True
        UPanelGridBlocky.NieBaseGridDvojklik = True

        UPanelGridZasuvka.NechcemOznacX = True
        UPanelGridZasuvka.NovyDisabled = True
        UPanelGridZasuvka.VymazDisabled = True
        UPanelGridZasuvka.VypniEdit = True
        UPanelGridZasuvka.NechcemNovyDvojklik = True
        UPanelGridZasuvka.NieBaseGridDvojklik = True

        UPanelGridShopDU.InitAsParent(zdroj, Nothing, AplikaciaWin, False, False)

        ' Children are attached only after the parent has its source.
        UPanelGridBlocky.InitAsChildPanel(UPanelGridShopDU, "Paragony", Nothing, AplikaciaWin, False, False)

        UPanelGridZasuvka.InitAsChildPanel(UPanelGridShopDU, "ZasuvkaZapisy", Nothing, AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Layout upgrades are passed unchanged to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade '#7290
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
