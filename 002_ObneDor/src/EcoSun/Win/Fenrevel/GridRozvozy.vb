' Shows tRozvoz records in a parent grid with two child grids ("Suradnice" and "Doklady") and a
' map panel. Load builds a unit of work and a server collection source, wires the grids and a
' helper that joins the parent grid to the map, then starts a timer. The timer's first tick
' attaches the helper to both panels and loads map data. Selecting the "Mapa" tab recalculates the
' route, and the ZjednoduseneRozvozy setting hides the map and route groups.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridRozvozy

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.EcoSunOasis
    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Private Sub GridLinky_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stops before creating data objects when the form is opened in the designer.
        If Systemove.IsDesignMode Then Exit Sub
        Dim lUoW = New UnitOfWorkEcoSun(AplikaciaData)

        Dim xpCollectionSourceOne = New XPServerCollectionSourceSun(lUoW, GetType(Data.tRozvoz))

        UPanelMapaBing1.InitAsForm()

        ' Rows of the parent grid are edited through the EditRozvoz form, and copying is turned
        ' off for it.
        UPanelGridLinky.InitAsParent(xpCollectionSourceOne, GetType(EditRozvoz), AplikaciaWin, False, False)
        UPanelGridLinky.VypniCopy()

        ' Both child grids follow the current row of the parent grid, and the route grid is
        ' view-only.
        UPanelGridTrasa.InitAsChildPanel(UPanelGridLinky, "Suradnice", Nothing, AplikaciaWin, False, False)
        UPanelGridVe1.InitAsChildPanel(UPanelGridLinky, "Doklady", Nothing, AplikaciaWin, False, False)
        UPanelGridTrasa.jePrezeraciMod = True
        UPanelGridTrasa.ZakazEdit = True


        lEcoSunMapaGridHelper = New RozvozEcoSunMapaGridHelper(UPanelGridLinky, UPanelMapaBing1)

        UPanelMapaBing1.ReadOnly = True
        BTimer1.Enabled = True 'Aby sa nehadzala chyba pri otvoreni  

        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZjednoduseneRozvozy Then
            grpMapa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grpTrasa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BTimer1_Tick(sender As Object, e As EventArgs) Handles BTimer1.Tick
        ' The timer is disabled first, so the helper is attached and the map loaded once, after
        ' Load has finished.
        BTimer1.Enabled = False
        UPanelGridLinky.oSunMapaGridHelper = lEcoSunMapaGridHelper
        UPanelMapaBing1.oSunMapaGridHelper = UPanelGridLinky.oSunMapaGridHelper
        lEcoSunMapaGridHelper.NacitajDataDoMapy()
    End Sub

    Private Sub TabbedControlGroup1_SelectedPageChanged(sender As Object, eventArgs As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroup1.SelectedPageChanged
        ' Under Option Compare Text, the "Mapa" check ignores case, and a change with no previous
        ' page does not trigger a route calculation.
        If eventArgs.PrevPage IsNot Nothing And eventArgs.Page.Text = "Mapa" Then
            UPanelMapaBing1.RouteVypocitat()

        End If

    End Sub

    Private lEcoSunMapaGridHelper As EcoSunMapaGridHelper

    Public Class RozvozEcoSunMapaGridHelper
        Inherits EcoSunMapaGridHelper

        Public Sub New(lUnapnelGrid As uPanelGrid, lUnapnelMapa As uPanelMapaAzure)
            MyBase.New(lUnapnelGrid, lUnapnelMapa)
        End Sub
        Private Doklad As tDokladVE

        ''' <summary>
        ''' Only sets the map's route start time from DatumRozvoz, and this assumes the route passed
        ''' in is a tRozvoz; for Nothing it does nothing.
        ''' </summary>
        Public Overrides Sub PridajDatazRozvozu(akaTrasa As tTrasa)
            If akaTrasa IsNot Nothing Then
                UpanelMapa.TrasaDatumCasZaciatok = CType(akaTrasa, tRozvoz).DatumRozvoz
            End If
        End Sub

    End Class
End Class
End Namespace
