' Shows tSuvisiaceZariadenie records in a grid panel backed by a server-mode collection on its own
' unit of work, with EditSuvisiaceZariadenie as the edit form. Load builds the data source, hides
' the new, edit and copy buttons, and may change the title. Later activations reload the grid.
' Each time the panel raises RefreshChildData, the rows are recoloured by the case status.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars

Public Class GridMedialneVysielanie
    Inherits bXtraForm

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' The parameter object must not be Nothing, because its RezimFormu is read right away.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    ''' <summary>
    ''' Volaná po aktivovaní formulára
    ''' </summary>
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' If the flag is not set yet, the first activation only sets it and does not refresh.
        ' Every later activation reloads the grid.
        If RefreshPoActivate Then
            Me.UPanelGridMedialneVysielanie1.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub


    ''' <summary>
    ''' Volá sa po prvotnom vytvorení formulára.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridMedialneVysielanie_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' vytvorenie kolekcii a ich inicializácia a naviazanie
        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim oXPServerCollectionSource As New XPServerCollectionSourceSun(oUow, GetType(tSuvisiaceZariadenie))
        UPanelGridMedialneVysielanie1.InitAsParent(oXPServerCollectionSource, GetType(EditSuvisiaceZariadenie), AplikaciaWin, False, False)

        'nastavenie tlačidiel
        UPanelGridMedialneVysielanie1.BarButtonItemNovy.Visibility = BarItemVisibility.Never
        UPanelGridMedialneVysielanie1.BarButtonItemOprava.Visibility = BarItemVisibility.Never
        UPanelGridMedialneVysielanie1.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never

        ' When the shared Brarotor flag is set, the form takes the statistics title from the
        ' resources.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.Text = My.Resources.Štatistiky_vysielaní
        End If
    End Sub

    Private Sub GridPoruchyFarby() Handles UPanelGridMedialneVysielanie1.RefreshChildData
        ' This runs after every refresh, so the old conditions are cleared first. Otherwise the
        ' same rule would be added again each time.
        UPanelGridMedialneVysielanie1.GridView.FormatConditions.Clear()
        NastavFarby(Color.Black, "'0 Rezervované'")
        NastavFarby(Color.Blue, "'1 Nové'")
        NastavFarby(Color.Orange, "'2 Vyrobené'")
        NastavFarby(Color.DarkSeaGreen, "'3 Pripr. na vysielanie'")
        NastavFarby(Color.Green, "'4 Vysiela sa'")
        NastavFarby(Color.Red, "'5 Odvysielané'")
        NastavFarby(Color.Gray, "'6 Zrušené'")

    End Sub

    Private Sub NastavFarby(ByVal farba As Color, ByVal stav As String)
        Dim frm As New DevExpress.XtraGrid.StyleFormatCondition

        frm.ApplyToRow = True
        frm.Appearance.ForeColor = farba
        frm.Appearance.Options.UseForeColor = True
        frm.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

        ' The status is passed with its own quotes. For example, '4 Vysiela sa' gives
        ' [Pripad.Stav.Stav] = '4 Vysiela sa', which turns matching rows green.
        frm.Expression = "[Pripad.Stav.Stav] = " + stav
        UPanelGridMedialneVysielanie1.GridView.FormatConditions.Add(frm)
    End Sub

End Class
