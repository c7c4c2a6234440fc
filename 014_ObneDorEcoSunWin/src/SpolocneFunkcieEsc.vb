' Shared, stateless helpers for trip records. One gets a route result for a vehicle using its
' newest fuel price through GoogleMapsVzdialenost. One builds the per-user path of the file that
' keeps last-entered values. One recomputes a trip's tank level from fuel drawn during the trip
' and outside any trip. Callers pass in the session or unit of work.
Imports System.Runtime.CompilerServices
Imports DevExpress.LookAndFeel
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class SpolocneFunkcieEsc

    ''' <summary>
    ''' Shows a warning and returns Nothing if the vehicle, origin, destination or API key is
    ''' missing, or if the key check fails. Otherwise it returns the route result even when JeOk is
    ''' False.
    ''' </summary>
    Public Shared Function DajVysledokTrasy(in_Uow As UnitOfWorkSun, in_ApiKey As String, in_motoroveVozidlo As tMotoroveVozidlo, in_Odkial As String, in_Kam As String) As VysledokTrasy
        Dim vyVysledok As VysledokTrasy = Nothing

        If in_motoroveVozidlo Is Nothing Then
            Info.Vystraha("Nezadané vozidlo!")
            Return vyVysledok
        End If

        If String.IsNullOrEmpty(in_Odkial) Then
            Info.Vystraha("Nie je miesto odkiaľ!")
            Return vyVysledok
        End If

        If String.IsNullOrEmpty(in_Kam) Then
            Info.Vystraha("Nie je zadané miesto kam!")
            Return vyVysledok
        End If

        If String.IsNullOrEmpty(in_ApiKey) Then
            Info.Vystraha("Chyba API kľúč!")
            Return vyVysledok
        End If

        ' Ziskanie ceny paliva POKIAL JE
        Using GMV As New GoogleMapsVzdialenost(in_ApiKey, 15)

            ' Rows are sorted by PalivoCenaPlatiOd descending, so index 0 is the price with the
            ' latest valid-from value.
            Dim CenaPaliva = New XPCollectionSun(Of tCenaPaliva)(in_Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_motoroveVozidlo.VozidloPalivo), New DevExpress.Xpo.SortProperty(String.Format("{0}", "PalivoCenaPlatiOd"), DevExpress.Xpo.DB.SortingDirection.Descending))

            Dim parCenaPaliva As New ParametrePaliva()
            ' With no price row, neither consumption nor price is set, so the route uses
            ' ParametrePaliva's defaults.
            If CenaPaliva IsNot Nothing AndAlso CenaPaliva.Count > 0 Then
                parCenaPaliva.Spotreba = in_motoroveVozidlo.VozidloSpotrebaPriemer
                parCenaPaliva.CenaZaLiter = CenaPaliva(0).PalivoCenaVyska
            End If

            ' The key is checked before any route is computed, so a rejected key ends the call
            ' early.
            Dim vyVysledokOverenia As VysledokOvereniaApi = GMV.OverApiKluc(15)
            If vyVysledokOverenia.JeOk = False Then
                Info.Vystraha(vyVysledokOverenia.Sprava, "Chyba API")
                Return vyVysledok
            End If

            vyVysledok = GMV.VypocitajTrasu(in_Odkial, in_Kam, parCenaPaliva, 15)

            ' Returning inside Using still disposes GMV. A failed result falls through to the
            ' final Return as a non-Nothing object.
            If vyVysledok.JeOk Then
                Return vyVysledok
            Else
                Info.Vystraha("Chyba:", vyVysledok.Chyba)
            End If
        End Using

        Return vyVysledok
    End Function

    Public Shared Function DajCestuOdlozSuboru(oAplikaciaData As AplikaciaData) As String
        Dim cSettingsAdresa As String = String.Empty
        ' Only the per-user folder is created here. The Default folder under the startup path is
        ' assumed to exist.
        If oAplikaciaData IsNot Nothing AndAlso oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            cSettingsAdresa = $"{ObneDor.Fw.Base.Retazce.AddBs(oAplikaciaData.Cesty.DatoveProstredia.Trim)}Settings\{oAplikaciaData.AktualnyUzivatel.LoginMeno.Trim}\"
            If My.Computer.FileSystem.DirectoryExists(cSettingsAdresa) = False Then
                My.Computer.FileSystem.CreateDirectory(cSettingsAdresa)
            End If
        Else
            cSettingsAdresa = $"{ObneDor.Fw.Base.Retazce.AddBs(Application.StartupPath)}Settings\Default\"
        End If

        Return cSettingsAdresa & "PosledneHodnotyEscSC.mem"
    End Function

    Public Shared Sub NaplnAktualnyStavNadrze(ByRef in_SC As tSluzobnaCesta, ByRef in_PredoslaJazda As tSluzobnaCesta, in_PredoslaNadrz As Decimal)
        ' Without a vehicle the tank level is left unchanged.
        If in_SC.SCVozidlo IsNot Nothing Then
            Dim sumaCerpanie As Decimal = 0D

            Dim idSC As Guid = in_SC.Oid
            Dim idVozidla As Guid = in_SC.SCVozidlo.Oid
            Dim datumOdchodu As Date = in_SC.SCOdchod

            Dim datumOd As Date = in_SC.SCPrichod

            Dim datumPredoslejJazdy As Date
            If in_PredoslaJazda IsNot Nothing Then
                datumPredoslejJazdy = in_PredoslaJazda.SCPrichod
            Else
                datumPredoslejJazdy = Date.MinValue
            End If

            ' Ziskam vsetky cerpania
            If in_SC.NakladySC.Count > 0 AndAlso in_SC.SCVozidlo IsNot Nothing Then
                Dim naklady = From p In New XPQuery(Of tNakladSC)(in_SC.Session, True) Select p
                sumaCerpanie = naklady.Where(Function(w) w.SC.Oid = idSC).Sum(Function(x) x.CerpaniePHL)
            End If

            'Spocitam aktualny stav
            Dim cerpanieMimoSC As Decimal = 0D

            ' Fuel drawn outside any trip for this vehicle counts up to departure. Without a
            ' previous trip there is no lower bound. With one, only draws dated from its arrival
            ' onward count; for arrival on day 1 and departure on day 5, days 1 to 5 inclusive are
            ' summed.
            If in_PredoslaJazda Is Nothing Then
                Dim nakladyMimoSC = From p In New XPQuery(Of tNakladSC)(in_SC.Session, True) Select p
                cerpanieMimoSC = nakladyMimoSC.Where(Function(w) w.SC Is Nothing AndAlso w.DatumCerpania <= datumOdchodu AndAlso w.SCVozidlo.Oid = idVozidla).Sum(Function(x) x.CerpaniePHL)
            Else
                Dim nakladyMimoSC = From p In New XPQuery(Of tNakladSC)(in_SC.Session, True) Select p
                cerpanieMimoSC = nakladyMimoSC.Where(Function(w) w.SC Is Nothing AndAlso w.DatumCerpania <= datumOdchodu AndAlso w.DatumCerpania >= datumPredoslejJazdy AndAlso w.SCVozidlo.Oid = idVozidla).Sum(Function(x) x.CerpaniePHL)
            End If

            in_SC.StavNadrze = in_SC.SCVozidlo.SpocitajAktualnyStavNadrze(in_PredoslaNadrz, in_SC.SCVozidlo, in_SC.SCPocetKM, sumaCerpanie)

            ' Outside-trip draws are added after the vehicle's calculation. If it returns 30 and
            ' 10 litres were drawn outside trips, StavNadrze becomes 40.
            in_SC.StavNadrze += cerpanieMimoSC

        End If
    End Sub

End Class
