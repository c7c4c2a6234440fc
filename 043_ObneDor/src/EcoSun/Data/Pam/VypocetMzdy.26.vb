' Shared payroll calculation helpers: one reconciles health insurance contributions across an
' employee's employment relationships, one looks up the pay item definition valid for a month, and
' one counts the days in a month. The health insurance check reads the per-employee dictionary of
' calculation results, which is keyed by employment relationship. It picks one entry, recomputes
' both contributions from the summed assessment bases and books any difference onto that entry.
' The definition lookup queries either the cached collection or a supplied unit of work.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Variables"
#End Region

#Region "Spoločné funkcie"
    ''' <summary>
    ''' Recomputes employee and employer health contributions on the combined bases of all
    ''' relationships, so the total can differ from the sum of the per-relationship amounts. The
    ''' whole difference is posted to one relationship. Nothing is changed when the selected entry
    ''' follows foreign legislation.
    ''' </summary>
    Private Sub KontrolaZdravotnehoPoistenia(in_Zamestnanec As Guid, lZamestnanec As tPamKmen, lOdvodyDoZdravPoistovne As tZdravPoistovnaOdvody)
        Dim lPracPomerOID As Guid
        Dim lPamMzdyVypocet As PamMzdyVypocet = Nothing

        ' The loop stops at the entry flagged Prvy. If no entry is flagged, the last entry visited
        ' receives the difference.
        For pmvi = 0 To DictPamMzdyVypocet(in_Zamestnanec).Keys.Count - 1
            lPracPomerOID = DictPamMzdyVypocet(in_Zamestnanec).Keys(pmvi)
            Dim lPamPraPomer As tPamPracovnyPomer = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", lPracPomerOID)), tPamPracovnyPomer)
            lPamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec)(lPracPomerOID)
            lPamMzdyVypocet.ZahranicnaLegislativa = lPamPraPomer.Parametre.PodlaZahrLegislativy
            If IsNothing(lPamMzdyVypocet) Then
                ' A nonzero result means the basic pay components were not computed, so this
                ' relationship is skipped.
                If VypocetZakladnychMzdovychZloziek(lPamPraPomer) <> 0 Then
                    Continue For
                Else
                    lPamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec)(lPracPomerOID)
                    lPamMzdyVypocet.ZahranicnaLegislativa = lPamPraPomer.Parametre.PodlaZahrLegislativy
                End If
            End If

            If IsNothing(lPamMzdyVypocet) Then Continue For

            If lPamMzdyVypocet.Prvy = True Then
                lPamMzdyVypocet.ZahranicnaLegislativa = lPamPraPomer.Parametre.PodlaZahrLegislativy
                Exit For
            End If
        Next pmvi

        If IsNothing(lPamMzdyVypocet) = False AndAlso lPamMzdyVypocet.ZahranicnaLegislativa = False Then
            Dim lZdravPoist = From lpp In DictPamMzdyVypocet(in_Zamestnanec)
                              Order By lpp.Value.VymeriavaciZakladZP Descending
                              Select lpp.Key, lpp.Value.VymeriavaciZakladZP, lpp.Value.VymeriavaciZakladZPztel, lpp.Value.ZdravotnePoistenieZamestnanec, lpp.Value.DopocetDoMinPreZPZnec, lpp.Value.ZdravotnePoistenieZamestnavatel

            ' The sums cover every relationship in the dictionary, whichever entry was selected
            ' above.
            Dim lSumVymeriavaciZakladZP As Decimal = lZdravPoist.Sum(Function(x) x.VymeriavaciZakladZP)
            Dim lSumVymeriavaciZakladZPztel As Decimal = lZdravPoist.Sum(Function(x) x.VymeriavaciZakladZPztel)
            Dim lSumZdravotnePoistenieZamestnanec As Decimal = lZdravPoist.Sum(Function(x) x.ZdravotnePoistenieZamestnanec)
            Dim lSumZdravotnePoistenieZamestnanecZnizene As Decimal = 0
            Dim lSumZdravotnePoistenieZamestnavatel As Decimal = lZdravPoist.Sum(Function(x) x.ZdravotnePoistenieZamestnavatel)
            Dim lSumDopocetDoMinPreZPZnec As Decimal = lZdravPoist.Sum(Function(x) x.DopocetDoMinPreZPZnec)
            Dim lSumZdravotnePoistenieZamestnavatelZnizene As Decimal = 0
            Dim lDopZdPoiZam As Decimal = 0
            Dim lDopZdPoiZat As Decimal = 0

            ' The listed health statuses use the reduced rates. All other statuses use the
            ' standard employee and employer rates.
            Select Case lZamestnanec.PamKmenParametre.ZdravotnyStav
                Case enumZdravotnyStav.ZPS_Nemocensky,
                     enumZdravotnyStav.ZPS_Rodičovský_do3rokov,
                     enumZdravotnyStav.ZPS_ZdravotníckaKonkurencieSchopnosti,
                     enumZdravotnyStav.ZPS_Invalidny,
                     enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                    lSumZdravotnePoistenieZamestnavatelZnizene = lSumVymeriavaciZakladZPztel * lOdvodyDoZdravPoistovne.OdvodZamestnavatelZnizeny
                    lSumZdravotnePoistenieZamestnanecZnizene = lSumVymeriavaciZakladZP * lOdvodyDoZdravPoistovne.OdvodZamestnanecZnizeny
                Case Else
                    lSumZdravotnePoistenieZamestnavatelZnizene = lSumVymeriavaciZakladZPztel * lOdvodyDoZdravPoistovne.OdvodZamestnavatel
                    lSumZdravotnePoistenieZamestnanecZnizene = lSumVymeriavaciZakladZP * lOdvodyDoZdravPoistovne.OdvodZamestnanec
            End Select

            ' The product of base and rate is truncated, then divided by 100. Example: base
            ' 1234.56 at rate 4 gives 4938.24, which floors to 4938 and becomes 49.38.
            lSumZdravotnePoistenieZamestnavatelZnizene = Math.Floor(lSumZdravotnePoistenieZamestnavatelZnizene) / 100 ' t.j. na haliere nadol
            lSumZdravotnePoistenieZamestnanecZnizene = Math.Floor(lSumZdravotnePoistenieZamestnanecZnizene) / 100 ' t.j. na haliere nadol
            ' Only the employee amount is clamped at zero.
            If lSumZdravotnePoistenieZamestnanecZnizene < 0 Then lSumZdravotnePoistenieZamestnanecZnizene = 0

            ' Example: two relationships stored 24.00 each, while the combined base 1200.38 at
            ' rate 4 gives 48.01. The difference of 0.01 is added to the selected entry.
            If lSumZdravotnePoistenieZamestnanecZnizene <> lSumZdravotnePoistenieZamestnanec Then
                lDopZdPoiZat = lSumZdravotnePoistenieZamestnanecZnizene - lSumZdravotnePoistenieZamestnanec
                lPamMzdyVypocet.ZdravotnePoistenieZamestnanec = lPamMzdyVypocet.ZdravotnePoistenieZamestnanec + lDopZdPoiZat
            End If

            If lSumZdravotnePoistenieZamestnavatelZnizene <> lSumZdravotnePoistenieZamestnavatel Then
                lDopZdPoiZam = lSumZdravotnePoistenieZamestnavatelZnizene - lSumZdravotnePoistenieZamestnavatel
                lPamMzdyVypocet.ZdravotnePoistenieZamestnavatel = lPamMzdyVypocet.ZdravotnePoistenieZamestnavatel + lDopZdPoiZam
            End If

            If lDopZdPoiZat <> 0 OrElse lDopZdPoiZam <> 0 Then
                ' The entry is written back to the dictionary only when a difference was posted.
                DictPamMzdyVypocet(in_Zamestnanec)(lPracPomerOID) = lPamMzdyVypocet
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the newest definition for the code whose PlatnostOd is on or before the first day of
    ''' the target month, or Nothing if there is none. An omitted in_Rok is 0, so the class Rok is
    ''' used instead. The month always comes from Mesiac.
    ''' </summary>
    Public Function VytvorAktualnuDefiniciuMzdovejPolozky(in_Kod As String, Optional in_Uow As UnitOfWorkEcoSun = Nothing, Optional in_Rok As Integer = Nothing, Optional in_Mesiac As Integer = Nothing) As tDefiniciaMzdovaPolozka
        Dim lDefMzdPol As List(Of tDefiniciaMzdovaPolozka) = Nothing
        Dim lPlatnostOd As DateTime = New DateTime(IIf(in_Rok = Nothing, Rok, in_Rok), Mesiac, 1)
        ' Without a unit of work, the cached dc_DefiniciaMzdovaPolozka collection is queried.
        ' Otherwise an XPQuery runs against in_Uow.
        If IsNothing(in_Uow) Then
            lDefMzdPol = (From a In dc_DefiniciaMzdovaPolozka Where a.Kod = in_Kod AndAlso a.PlatnostOd <= lPlatnostOd Order By a.PlatnostOd Descending Take 1).ToList()
        Else
            lDefMzdPol = (From a In New XPQuery(Of tDefiniciaMzdovaPolozka)(in_Uow) Where a.Kod = in_Kod AndAlso a.PlatnostOd <= lPlatnostOd Order By a.PlatnostOd Descending Take 1).ToList()
        End If

        If lDefMzdPol.Count > 0 Then
            Return lDefMzdPol(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Takes the first day of the month, moves one month ahead and steps back one day to reach the
    ''' last day. For a leap-year February, the first of March minus one day is the 29th, so the
    ''' result is 29.
    ''' </summary>
    Public Function DajPocetKalendarnychDniVMesiaci(in_Mesiac As Integer, in_Rok As Integer) As Integer
        Dim lDatum As Date = New DateTime(in_Rok, in_Mesiac, 1)
        lDatum = lDatum.AddMonths(1)
        lDatum = lDatum.AddDays(-1)

        Return lDatum.Day
    End Function
#End Region
End Class
End Namespace
