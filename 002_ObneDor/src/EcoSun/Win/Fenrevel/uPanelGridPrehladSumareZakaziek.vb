' Grid panel of per-order totals that lets the user generate order overviews and open a comparison
' of them. PoInit sets up the year selector and an overview helper bound to the unit of work.
' Alt+S and the GP button regenerate overviews and refresh the grid. Alt+Z and the Prehlady button
' open a modal comparison dialog, which is enabled only while the grid has rows.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Tabuľka so sumármi za zákazky
''' </summary>
Public Class uPanelGridPrehladSumareZakaziek
    Inherits uPanelGrid

    ''' <summary>
    ''' Výber období
    ''' </summary>
    Private VyberObdobia As VyberObdobiaHelper
    ''' <summary>
    ''' Prehlady zakazok
    ''' </summary>
    Private prehladZakaziek As PrehladZakaziekHelper

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New()

        ' Dá sa vytvoriť pomocou návrhára komponentov.
        InitializeComponent()

    End Sub

    Private Sub uPanelGridPrehladyZakaziek_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Edit buttons are hidden only at runtime, so the designer still shows them.
        If DesignMode = False Then
            SkrytAZakazatEditTlacitka()
        End If
    End Sub

    Public Overrides Sub PoInit()

        '' pridame do baru Funkcie 
        PridajPolozkyNaHlavnyBar(BarFunkcie, 4)

        '' tabulka
        VyberObdobia = New VyberObdobiaHelper(Me, BarEditItemVyberRoka)

        ' The helper takes Uow, so Uow must already be set when PoInit runs.
        prehladZakaziek = New PrehladZakaziekHelper(Uow)

        MyBase.PoInit()

    End Sub


#Region "Vlastne metody"

    ''' <summary>
    ''' Ovladanie klavesovy skratiek
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        ' Not binds only to e.Control, so this reacts to Alt without Ctrl, e.g. Alt+S but not
        ' Ctrl+Alt+S.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.S
                    GenerujPrehlady()
                Case Keys.Z
                    ZobrazPrehladyZakazok()
            End Select
        End If


    End Sub

    Private Sub GridView_RowCountChanged() Handles GridView.RowCountChanged

        ' At 0 rows the comparison button is disabled, so there is nothing to compare.
        BarButtonItemPrehlady.Enabled = GridView.RowCount > 0

    End Sub

#End Region

#Region "Spravanie sa"

    Private Sub BarButtonItemGP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGP.ItemClick
        GenerujPrehlady()

    End Sub

    Private Sub BarButtonItemPrehlady_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrehlady.ItemClick

        ZobrazPrehladyZakazok()

    End Sub


#End Region

#Region "Metody"

    Private Sub GenerujPrehlady()

        Dim x = New tSumarKartaZakazkaRok(Uow)

        ' The user's answer becomes the first argument of the generation call.
        Dim sesitFrom As Boolean = Info.Yn("Generovať prehľad len za posledný rok?")

        prehladZakaziek.GenerujPrehladyZakaziek(sesitFrom, False)

        RefreshGrid()


    End Sub

    Private Sub ZobrazPrehladyZakazok()

        Dim sesitFrom As Boolean

        ' With one year or none, no question is asked and sesitFrom stays False.
        If prehladZakaziek.VratPocetRokov(Uow) > 1 Then
            sesitFrom = Info.Yn("Zobraziť prehľad zákazok len za posledný rok?")
        End If

        Dim pz = prehladZakaziek.GenerujPorovnanie(sesitFrom, True)

        Dim frmGrid = New GridPorovnanieZakProd(oAplikaciaWin, pz)
        frmGrid.ShowDialog()


    End Sub

#End Region

End Class
End Namespace
