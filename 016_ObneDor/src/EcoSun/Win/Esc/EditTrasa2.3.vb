' Computes a trip's distance and travel time when the user validates an address. The form passes
' the departure and destination addresses to SpolocneFunkcieEsc.DajVysledokTrasy, using the API
' key held by BButtonEditAdresaOdchodJZ. On success it stores the rounded kilometres, sets arrival
' as departure plus travel seconds, and then updates the odometer readings. ZobrazStavTachometra
' reads SCPocetKM, so that value must be set before it is called.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Net.Http
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Esc
Partial Public Class EditTrasa2
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub DajKilometre(ByRef in_UOW As UnitOfWorkEcoSun, in_motoroveVozidlo As tMotoroveVozidlo, in_Odkial As String, in_Kam As String)

        Dim loResult As VysledokTrasy = SpolocneFunkcieEsc.DajVysledokTrasy(in_UOW, BButtonEditAdresaOdchodJZ.ApiKey, in_motoroveVozidlo, in_Odkial, in_Kam)

        If Not (loResult Is Nothing) AndAlso loResult.JeOk Then

            ' AwayFromZero rounding turns 12.5 km into 13, where the default banker's rounding
            ' would give 12.
            BTextEditKmSpolu.EditValue = Math.Round(CDec(loResult.Vzdialenost_km), 0, MidpointRounding.AwayFromZero)
            EditObjectTrasa.SCPocetKM = Math.Round(CDec(loResult.Vzdialenost_km), 0, MidpointRounding.AwayFromZero)
            EditObjectTrasa.SCPrichod = EditObjectTrasa.SCOdchod.AddSeconds(loResult.Cas_s)

            Me.ZobrazStavTachometra()

        Else
            ' A returned result carries its own error text, and only a missing result gets the
            ' generic message.
            If Not (loResult Is Nothing) Then
                Info.Vystraha("Chyba:", loResult.Chyba)
            Else
                Info.Vystraha("Chyba pri získavaní vzdialenosti!")
            End If

        End If

    End Sub

    Private Sub ZobrazStavTachometra()
        ' The end reading is only recomputed when a nonzero start reading exists: start 1000 and
        ' 25 km gives 1025, or 1050 when tab 1 (both directions) is selected.
        If CDec(BCalcEditTachoZaciatok.EditValue) <> 0 Then
            If TabbedControlGroupSposobZapisu.SelectedTabPageIndex = 1 Then ' iba dva smery
                BCalcEditTachoKoniec.EditValue = CDec(BCalcEditTachoZaciatok.EditValue) + EditObjectTrasa.SCPocetKM * 2
            Else
                BCalcEditTachoKoniec.EditValue = CDec(BCalcEditTachoZaciatok.EditValue) + EditObjectTrasa.SCPocetKM
            End If
            EditObjectTrasa.TachometerZaciatok = CDec(BCalcEditTachoZaciatok.EditValue)
            EditObjectTrasa.TachometerKoniec = CDec(BCalcEditTachoKoniec.EditValue)

        End If

    End Sub

    Private Sub BButtonEditCielCestyJZ_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditCielCestyJZ.Validated

        Me.DajKilometre(DirectCast(EditUnitOfWork, UnitOfWorkEcoSun), DirectCast(EditObject, tSluzobnaCesta).SCVozidlo, BButtonEditAdresaOdchodJZ.EditValue.ToString, BButtonEditCielCestyJZ.EditValue.ToString)

    End Sub

    ''' <summary>
    ''' Uses the plain departure and arrival editors rather than the JZ pair, with the same distance
    ''' calculation.
    ''' </summary>
    Private Sub BButtonEditAdresaPrichod_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditAdresaPrichod.Validated
        Me.DajKilometre(DirectCast(EditUnitOfWork, UnitOfWorkEcoSun), DirectCast(EditObject, tSluzobnaCesta).SCVozidlo, BButtonEditAdresaOdchod.EditValue.ToString, BButtonEditAdresaPrichod.EditValue.ToString)
    End Sub
End Class
End Namespace
