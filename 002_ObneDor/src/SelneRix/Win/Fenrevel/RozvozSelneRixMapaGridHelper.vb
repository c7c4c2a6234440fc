' Keeps map pushpins in step with a grid of delivery documents. The constructor stores the
' delivery record. The two start-time methods copy its date onto the map panel. NacitajDataDoMapy
' recolours pins to match the focused grid row. The pins highlighted on one call are kept in
' BodAktualny and BodOldAktualny so the next call can reset them.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraMap
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
    Public Class RozvozSelneRixMapaGridHelper
        Inherits SelneRixMapaGridHelper

        Private Rozvoz As tRozvoz
        ''' <summary>
        ''' When set, the pin whose ID equals this value is coloured Vybrany on each refresh, in
        ''' addition to the focused document's pin.
        ''' </summary>
        Public AkyDokladJeGuid As Guid?

        Private PovodnaFarba As ePushPinFarba
        Private BodAktualny, InyBodAktualny, BodOldAktualny As MapPushpin
        Private aktualnaDoklad As tDokladVE

        Public Sub New(ByVal lUnapnelGrid As uPanelGrid, ByVal lUnapnelMapa As uPanelMapaAzure, ByVal lRozvoz As tRozvoz)
            MyBase.New(lUnapnelGrid, lUnapnelMapa)
            Rozvoz = lRozvoz
        End Sub

        Public Overrides Sub PridajDatazRozvozu(ByVal akaTrasa As tTrasa)
            ' The route is cast to tRozvoz, so callers must pass that subtype.
            If akaTrasa IsNot Nothing Then UpanelMapa.TrasaDatumCasZaciatok = CType(akaTrasa, tRozvoz).DatumRozvoz
        End Sub

        Public Sub ZmenZaciatok()
            If Rozvoz IsNot Nothing Then UpanelMapa.TrasaDatumCasZaciatok = Rozvoz.DatumRozvoz
        End Sub

        Public Overrides Sub NacitajDataDoMapy()
            PridalNovyBod = False
            If UpanelMapa.PushPinZoznam Is Nothing Then Return
            Dim akaVeta = UpanelGrid.GridView.GetRow(UpanelGrid.GridView.FocusedRowHandle)
            ' Resets the pin highlighted on the last call to the normal colour before the new
            ' focus is applied.
            If BodOldAktualny IsNot Nothing Then
                UpanelMapa.PushPinFarba(BodAktualny, ePushPinFarba.Bezna)
                BodOldAktualny = Nothing
            End If
            If akaVeta Is Nothing Then Return
            If TypeOf akaVeta Is tDokladVE Then
                aktualnaDoklad = CType(akaVeta, tDokladVE)
                BodAktualny = MapaAzureBase.PushPinHladatID(UpanelMapa.PushPinZoznam, aktualnaDoklad.Oid)
                ' Both statements after the colon belong to the If, so BodOldAktualny is set only
                ' when a pin was found.
                If BodAktualny IsNot Nothing Then BodOldAktualny = BodAktualny : UpanelMapa.PushPinFarba(BodAktualny, ePushPinFarba.Aktualny)
                If AkyDokladJeGuid.HasValue Then
                    InyBodAktualny = MapaAzureBase.PushPinHladatID(UpanelMapa.PushPinZoznam, AkyDokladJeGuid.Value)
                    If InyBodAktualny IsNot Nothing Then BodOldAktualny = InyBodAktualny : UpanelMapa.PushPinFarba(InyBodAktualny, ePushPinFarba.Vybrany)
                End If
                ' The first pin in the list is always painted Domov last, overriding any Aktualny
                ' or Vybrany colour it received above.
                If UpanelMapa.PushPinZoznam.Count > 0 Then UpanelMapa.PushPinFarba(UpanelMapa.PushPinZoznam(0), ePushPinFarba.Domov)
            End If
        End Sub
    End Class
End Namespace
