' Redraws the map from the route row that has focus in the grid, then tells listeners that the map
' changed. The map is refreshed only when the base flag JeTrasZaklad is set. In that case the map
' is cleared, the route's optimisation and transport types are copied to the panel, subclasses get
' a chance to add delivery data, and the route is computed through its waypoints.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EcoSunMapaGridHelper : Inherits SunMapaGridHelper

    Public Event ZmenilMapu As EventHandler


    Public aktualnaTrasa As tTrasa
    Public adresa As tAdresa

    Public Sub New(ByVal lPanelGrid As uPanelGrid, ByVal lPanelMapa As uPanelMapaAzure)
        MyBase.New(lPanelGrid, lPanelMapa)
    End Sub

    Public Sub New(ByVal lPanelGrid As uPanelGrid, ByVal lPanelMapa As uPanelMapaAzure, ByVal ladresa As tAdresa)
        MyBase.New(lPanelGrid, lPanelMapa)
        Me.adresa = ladresa
    End Sub
    Public Overrides Sub NacitajDataDoMapy()

        PridalNovyBod = False
        If JeTrasZaklad Then
            Dim aPosledneVybate = UpanelGrid.GridView.GetRow(UpanelGrid.GridView.FocusedRowHandle)

            ' The map is cleared before the null check, so when no row has focus the map stays
            ' empty.
            UpanelMapa.MapaVymazatVsetko()
            If aPosledneVybate IsNot Nothing Then
                UpanelGrid.GridView.RefreshRow(UpanelGrid.GridView.FocusedRowHandle)

                If TypeOf aPosledneVybate Is tTrasa Then
                    aktualnaTrasa = CType(aPosledneVybate, tTrasa)
                    UpanelMapa.MapaVymazatVsetko()
                    ' Both calculation types are set before RouteVypocitatNakreslit so that the
                    ' route is computed with this route's settings.
                    UpanelMapa.VypocetOptimalizaciaTyp = aktualnaTrasa.TypVypocetOptimalizacia
                    UpanelMapa.VypocetDopravaTyp = aktualnaTrasa.TypVypocetDoprava
                    PridajDatazRozvozu(aktualnaTrasa)
                    UpanelMapa.RouteVypocitatNakreslit(aktualnaTrasa.VratPrechodoveBodyPushPin())

                End If
            End If

        End If

        ' Raised on every call, even when nothing was drawn, with Nothing as both sender and
        ' arguments.
        RaiseEvent ZmenilMapu(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Empty hook called between clearing the map and computing the route, so an override can place
    ''' extra points first.
    ''' </summary>
    Public Overridable Sub PridajDatazRozvozu(ByVal akaTrasa As tTrasa)

    End Sub


    Public Overrides Sub UkazBodNaTrase()

    End Sub

    Public Overrides Sub UlozDataZMapy()

    End Sub
End Class
