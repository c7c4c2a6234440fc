' Shared helpers for a yearly payroll tax settlement. They pick an age band for a child in a given
' month, choose which employment a tUPamRocneZD record settles through, and compute the deductible
' amount from the tax base. The calculations read limits from DanoveKonstanty, which
' NastavKonstantyNCZD overwrites for one year. That call must therefore come before
' VypocetOdpocitatelnejPolozkyOd2023 or VypocetOdpocitatelnejPolozkyOd2026, and calls for
' different years change each other's inputs. DajNCZD sets the constants itself. The file also
' builds IN criteria from comma lists and declares plain structures for KurzArbeit and wage data.
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Security.Principal
Imports DevExpress.Data.Async
Imports DevExpress.Data.Async.Helpers
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable

#Region "StatickéPremenné"

#End Region

    ''' <summary>
    ''' Compares the first day of the month with the date of the 15th birthday. Example: for a birth
    ''' on 2010-03-15, March 2025 gives 2025-03-01 minus 2025-03-15, which is negative, so the
    ''' result is 15. April gives plus 17 days, so the result is 18.
    ''' </summary>
    Public Shared Function DajVekDietata2025(in_DatumNarodenia As Date, in_Rok As Integer, in_Mesiac As Integer) As Integer
        If (New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(15)).TotalDays <= 0 Then
            Return 15
        Else
            Return 18
        End If
    End Function

    ''' <summary>
    ''' Works like DajVekDietata2025 with the 18th birthday. For a birth on 2005-06-01, June 2023
    ''' gives a difference of exactly 0 days and returns 18, while July 2023 returns 25.
    ''' </summary>
    Public Shared Function DajVekDietata2023(in_DatumNarodenia As Date, in_Rok As Integer, in_Mesiac As Integer) As Integer
        If (New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(18)).TotalDays <= 0 Then
            Return 18
        Else
            Return 25
        End If
    End Function

    ''' <summary>
    ''' Checks the bands in order, 6th birthday then 15th. A month whose first day is on or before
    ''' the 6th birthday returns 6, otherwise on or before the 15th returns 15, and anything later
    ''' returns 25.
    ''' </summary>
    Public Shared Function DajVekDietata(in_DatumNarodenia As Date, in_Rok As Integer, in_Mesiac As Integer) As Integer
        If (New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
            Return 6
        ElseIf (New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(15)).TotalDays <= 0 Then
            Return 15
        Else
            Return 25
        End If
    End Function

    ''' <summary>
    ''' Leaves an already chosen VyrovnatDanNaPP untouched. With exactly one employment it takes
    ''' that one. With zero or several it searches in order of preference, and the result can be
    ''' Nothing when the employee has no employment at all.
    ''' </summary>
    Public Shared Sub DoplnPracovnyPomerNaRZD(ByRef in_RocneZD As tPamRocneZD)
        If in_RocneZD.VyrovnatDanNaPP Is Nothing Then
            If in_RocneZD.Zamestnanec.PracovnePomery.Count = 1 Then
                in_RocneZD.VyrovnatDanNaPP = in_RocneZD.Zamestnanec.PracovnePomery.Item(0)
            Else
                ' First choice is an open employment (Koniec IS NULL) whose DruhRLFO has
                ' TypZamestnancaSP "ZEC".
                Dim vPP As tPamPracovnyPomer = in_RocneZD.Session.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.DruhRLFO)}.{NameOf(tcisDruhRLFO.TypZamestnancaSP)}=? And {NameOf(tPamPracovnyPomer.Koniec)} IS NULL", in_RocneZD.Zamestnanec.Oid, "ZEC"))
                If vPP Is Nothing Then
                    ' Second choice is any open employment of the employee.
                    vPP = in_RocneZD.Session.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamPracovnyPomer.Koniec)} IS NULL", in_RocneZD.Zamestnanec.Oid))
                    If vPP Is Nothing Then
                        ' No open employment is left at this point, so every candidate has a
                        ' Koniec, and sorting it descending puts the most recently ended
                        ' employment first.
                        Dim vPPO = New XPCollectionSun(in_RocneZD.Session, GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zamestnanec)}=?", in_RocneZD.Zamestnanec.Oid), New SortProperty(NameOf(tPamPracovnyPomer.Koniec), SortingDirection.Descending))
                        If vPPO.Count > 0 Then vPP = vPPO.Item(0)
                    End If
                End If
                in_RocneZD.VyrovnatDanNaPP = vPP
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Starts from the stored ZnizenieNaDanovnika. When a record is given, its ZakladDane replaces
    ''' in_ZakladDane. Without a record the stored value is 0 and only the passed base is used. The
    ''' record's ZnizenieNaManzelku may be changed as a side effect.
    ''' </summary>
    Public Shared Function VypocetOdpocitatelnejPolozkyOd2026(ByRef lRocneZD As tPamRocneZD, Optional ByRef in_NCZD As Decimal = 0, Optional ByRef in_ZakladDane As Decimal = 0) As Decimal
        VypocetOdpocitatelnejPolozkyOd2026 = 0

        If lRocneZD IsNot Nothing Then VypocetOdpocitatelnejPolozkyOd2026 = lRocneZD.ZnizenieNaDanovnika
        Dim vZC As Decimal = in_ZakladDane
        Dim vUzamknute As Boolean = False
        ' An in_NCZD of 0 means no override, so the yearly VyskaNZCD is used as the full amount.
        Dim vNZCD As Decimal = IIf(in_NCZD = 0, DanoveKonstanty.VyskaNZCD, in_NCZD)

        If lRocneZD IsNot Nothing Then
            vZC = lRocneZD.ZakladDane
            vUzamknute = lRocneZD.UzamkniNaDanovnika
        End If

        ' When UzamkniNaDanovnika is set, the stored ZnizenieNaDanovnika is kept as is, although
        ' the pensioner rule below can still set it to 0.
        If Not vUzamknute Then
            Select Case vZC
                Case Is <= DanoveKonstanty.DoSumyCelaNCZD
                    VypocetOdpocitatelnejPolozkyOd2026 = vNZCD
                Case Is >= DanoveKonstanty.OdSumyNulovaNCZD
                    VypocetOdpocitatelnejPolozkyOd2026 = 0
                Case Else
                    ' Middle band: the base divided by 3 is subtracted from SumaPreKratenieNCZD.
                    ' With the 2026 constants and a base of 30000, the result is 14661.11 -
                    ' 10000.00 = 4661.11.
                    VypocetOdpocitatelnejPolozkyOd2026 = CDec(DanoveKonstanty.SumaPreKratenieNCZD - Math.Round(vZC / 3, 2, MidpointRounding.AwayFromZero))
                    ' Without a record the middle band is treated as monthly and divided by 12.
                    ' The full and zero bands are returned unchanged.
                    If lRocneZD Is Nothing Then VypocetOdpocitatelnejPolozkyOd2026 = Math.Round(VypocetOdpocitatelnejPolozkyOd2026 / 12, 2)
            End Select
        End If
        If lRocneZD IsNot Nothing Then
            ' Old-age pensioners, with or without kept invalidity, get 0 when their status date is
            ' set and falls in a year before Rok. This overrides both the band result and a locked
            ' value.
            If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou Then
                ' A Date compared with Nothing is compared with its default value, so this skips
                ' an unset status date.
                If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStavOd <> Nothing Then
                    If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.Year < lRocneZD.Rok Then
                        VypocetOdpocitatelnejPolozkyOd2026 = 0
                    End If
                End If
            End If
            If lRocneZD IsNot Nothing Then
                ' Clears ZnizenieNaManzelku on the record itself once ZakladDane exceeds
                ' SumaKdeManzelkaBezNCZD. The caller sees the change through the object and not
                ' through the return value.
                If lRocneZD.ZnizenieNaManzelku > 0 Then
                    If lRocneZD.ZakladDane > DanoveKonstanty.SumaKdeManzelkaBezNCZD Then
                        lRocneZD.ZnizenieNaManzelku = 0
                    End If
                End If
            End If

        End If
    End Function

    ''' <summary>
    ''' Same steps as VypocetOdpocitatelnejPolozkyOd2026, except that the middle band divides the
    ''' base by 4. With the 2023 constants and a base of 30000, the result is 10361.36 - 7500.00 =
    ''' 2861.36.
    ''' </summary>
    Public Shared Function VypocetOdpocitatelnejPolozkyOd2023(ByRef lRocneZD As tPamRocneZD, Optional ByRef in_NCZD As Decimal = 0, Optional ByRef in_ZakladDane As Decimal = 0) As Decimal
        VypocetOdpocitatelnejPolozkyOd2023 = 0

        If lRocneZD IsNot Nothing Then VypocetOdpocitatelnejPolozkyOd2023 = lRocneZD.ZnizenieNaDanovnika
        Dim vZC As Decimal = in_ZakladDane
        Dim vUzamknute As Boolean = False
        Dim vNZCD As Decimal = IIf(in_NCZD = 0, DanoveKonstanty.VyskaNZCD, in_NCZD)

        If lRocneZD IsNot Nothing Then
            vZC = lRocneZD.ZakladDane
            vUzamknute = lRocneZD.UzamkniNaDanovnika
        End If

        If Not vUzamknute Then
            Select Case vZC
                Case Is <= DanoveKonstanty.DoSumyCelaNCZD
                    VypocetOdpocitatelnejPolozkyOd2023 = vNZCD
                Case Is >= DanoveKonstanty.OdSumyNulovaNCZD
                    VypocetOdpocitatelnejPolozkyOd2023 = 0
                Case Else
                    VypocetOdpocitatelnejPolozkyOd2023 = CDec(DanoveKonstanty.SumaPreKratenieNCZD - Math.Round(vZC / 4, 2, MidpointRounding.AwayFromZero))
                    If lRocneZD Is Nothing Then VypocetOdpocitatelnejPolozkyOd2023 = Math.Round(VypocetOdpocitatelnejPolozkyOd2023 / 12, 2)
            End Select
        End If
        If lRocneZD IsNot Nothing Then
            If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou Then
                If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStavOd <> Nothing Then
                    If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.Year < lRocneZD.Rok Then
                        VypocetOdpocitatelnejPolozkyOd2023 = 0
                    End If
                End If
            End If
            If lRocneZD IsNot Nothing Then
                If lRocneZD.ZnizenieNaManzelku > 0 Then
                    If lRocneZD.ZakladDane > DanoveKonstanty.SumaKdeManzelkaBezNCZD Then
                        lRocneZD.ZnizenieNaManzelku = 0
                    End If
                End If
            End If

        End If
    End Function

    ''' <summary>
    ''' Returns 0 for years before 2015, for bases up to 100 times ZivotneMinimum, and for plain
    ''' old-age pensioners whose status started before 1 January of in_Rok. The invalidity pensioner
    ''' state is not checked here.
    ''' </summary>
    Public Shared Function DajNCZD(in_Rok As Integer, in_ZakladDane As Decimal, in_Zamestnanec As tPamKmen) As Decimal
        DajNCZD = 0
        If in_Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Then
            ' This return comes before NastavKonstantyNCZD, so in that case DanoveKonstanty keeps
            ' whatever year was loaded last.
            If in_Zamestnanec.PamKmenParametre.ZdravotnyStavOd < New Date(in_Rok, 1, 1) Then
                Return DajNCZD
            End If
        End If

        NastavKonstantyNCZD(in_Rok)
        Dim vsumazivotneho As Decimal = DanoveKonstanty.ZivotneMinimum * 100
        Dim vsumazivotnehoNCZD As Decimal = DanoveKonstanty.ZivotneMinimum * 44.2D
        Dim vsumazivotnehoNCZDmin As Decimal = DanoveKonstanty.ZivotneMinimum * 176.8D
        Select Case in_Rok
            Case Is >= 2015
                ' For 2015, ZivotneMinimum is 198.09, which gives a threshold of 19809.00. A base
                ' of 20000 passes it, and 8755.578 - 5000 + 0.0049 rounds to 3755.58.
                If in_ZakladDane > Math.Round(vsumazivotneho, 2, MidpointRounding.AwayFromZero) Then
                    ' Adding 0.0049 before rounding away from zero lifts even a small part of a
                    ' cent. For example, 3755.581 becomes 3755.59 instead of 3755.58.
                    Dim vNCZD = DanoveKonstanty.KonstantaPreVypocetNCZD - (in_ZakladDane / 4) + 0.0049D
                    DajNCZD = Math.Round(vNCZD, 2, MidpointRounding.AwayFromZero)
                    ' Large bases make the formula negative, so the result is floored at 0.
                    If DajNCZD < 0 Then DajNCZD = 0
                End If
        End Select


    End Function

    ''' <summary>
    ''' Writes the limits for one year into DanoveKonstanty. Only KonstantaPreVypocetNCZD is set for
    ''' every year. For 2015 to 2022 only VyskaNZCD and ZivotneMinimum change, and for a year not
    ''' listed nothing else changes, so all other values remain from the previous call.
    ''' </summary>
    Public Shared Sub NastavKonstantyNCZD(in_PreRok As Integer)
        DanoveKonstanty.KonstantaPreVypocetNCZD = 8755.578
        Select Case in_PreRok
            Case 2015
                DanoveKonstanty.VyskaNZCD = 3803.33
                DanoveKonstanty.ZivotneMinimum = 198.09
            Case 2016
                DanoveKonstanty.VyskaNZCD = 3803.33
                DanoveKonstanty.ZivotneMinimum = 198.09
            Case 2017
                DanoveKonstanty.VyskaNZCD = 3803.33
                DanoveKonstanty.ZivotneMinimum = 199.48
            Case 2018
                DanoveKonstanty.VyskaNZCD = 3830.02
                DanoveKonstanty.ZivotneMinimum = 205.07
            Case 2019
                DanoveKonstanty.VyskaNZCD = 3937.35
                DanoveKonstanty.ZivotneMinimum = 210.2
            Case 2020
                DanoveKonstanty.VyskaNZCD = 4414.2
                DanoveKonstanty.ZivotneMinimum = 214.83
            Case 2021
                DanoveKonstanty.VyskaNZCD = 4511.43
                DanoveKonstanty.ZivotneMinimum = 214.83
            Case 2022
                DanoveKonstanty.VyskaNZCD = 4579.26
                DanoveKonstanty.ZivotneMinimum = 218.06
            ' From 2023 on, each year also sets the band limits and percentages read by the
            ' VypocetOdpocitatelnejPolozky functions.
            Case 2023
                DanoveKonstanty.DoSumyCelaNCZD = 21754.18
                DanoveKonstanty.VyskaNZCD = 4922.82
                DanoveKonstanty.SumaPreKratenieNCZD = 10361.36
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 59448.91
                DanoveKonstanty.OdSumyNulovaNCZD = 41445.46
                DanoveKonstanty.ZivotneMinimum = 234.42
                DanoveKonstanty.BonusNovyDo18 = 140
                DanoveKonstanty.BonusNovyNad18 = 50
                DanoveKonstanty.PercentoDB1 = 20
                DanoveKonstanty.PercentoDB2 = 27
                DanoveKonstanty.PercentoDB3 = 34
                DanoveKonstanty.PercentoDB4 = 41
                DanoveKonstanty.PercentoDB5 = 48
                DanoveKonstanty.PercentoDB6 = 55
            Case 2024
                DanoveKonstanty.DoSumyCelaNCZD = 24952.06
                DanoveKonstanty.VyskaNZCD = 5646.48
                DanoveKonstanty.SumaPreKratenieNCZD = 11884.5
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 68187.96
                DanoveKonstanty.OdSumyNulovaNCZD = 47538
                DanoveKonstanty.ZivotneMinimum = 268.88
                DanoveKonstanty.BonusNovyDo18 = 140
                DanoveKonstanty.BonusNovyNad18 = 50
                DanoveKonstanty.PercentoDB1 = 20
                DanoveKonstanty.PercentoDB2 = 27
                DanoveKonstanty.PercentoDB3 = 34
                DanoveKonstanty.PercentoDB4 = 41
                DanoveKonstanty.PercentoDB5 = 48
                DanoveKonstanty.PercentoDB6 = 55
            Case 2025
                DanoveKonstanty.DoSumyCelaNCZD = 25426.27
                DanoveKonstanty.VyskaNZCD = 5753.79
                DanoveKonstanty.SumaPreKratenieNCZD = 12110.36
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 69483.86
                DanoveKonstanty.OdSumyNulovaNCZD = 48441.43
                DanoveKonstanty.ZivotneMinimum = 273.99
                ' 2025 and 2026 set the Do15/Nad15 bonuses and PlnyDBDoSumy in place of the
                ' Do18/Nad18 bonuses, which keep their earlier values.
                DanoveKonstanty.BonusNovyDo15 = 100
                DanoveKonstanty.BonusNovyNad15 = 50
                DanoveKonstanty.PlnyDBDoSumy = 25740
                DanoveKonstanty.PercentoDB1 = 29
                DanoveKonstanty.PercentoDB2 = 36
                DanoveKonstanty.PercentoDB3 = 43
                DanoveKonstanty.PercentoDB4 = 50
                DanoveKonstanty.PercentoDB5 = 57
                DanoveKonstanty.PercentoDB6 = 64
            Case 2026
                DanoveKonstanty.DoSumyCelaNCZD = 26083.13
                DanoveKonstanty.VyskaNZCD = 5966.73
                DanoveKonstanty.SumaPreKratenieNCZD = 14661.11
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 60349.2
                DanoveKonstanty.OdSumyNulovaNCZD = 43983.32
                DanoveKonstanty.ZivotneMinimum = 284.13
                DanoveKonstanty.BonusNovyDo15 = 100
                DanoveKonstanty.BonusNovyNad15 = 50
                DanoveKonstanty.PlnyDBDoSumy = 27432
                DanoveKonstanty.PercentoDB1 = 29
                DanoveKonstanty.PercentoDB2 = 36
                DanoveKonstanty.PercentoDB3 = 43
                DanoveKonstanty.PercentoDB4 = 50
                DanoveKonstanty.PercentoDB5 = 57
                DanoveKonstanty.PercentoDB6 = 64
        End Select
    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Only records the disposed state in disposedValue. The disposing branch releases nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Follows the standard pattern: runs the managed cleanup path, then tells the garbage
        ' collector not to run a finalizer for this instance.
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Returns Nothing for a null or empty list. Otherwise each comma-separated item becomes a
    ''' quoted literal, so "01,O'B" with column Stredisko gives Stredisko IN('01','O''B').
    ''' </summary>
    Public Shared Function DajCriteriaPreStrediskoZoString(in_String As String, in_stlpec As String) As CriteriaOperator
        Dim vCriteria As CriteriaOperator = Nothing
        Dim vCasti As String = String.Empty

        If String.IsNullOrEmpty(in_String) Then
            Return vCriteria
        Else
            ' Items are not trimmed, so "A, B" produces 'A' and ' B' with a leading space.
            Dim vPomocny As String() = in_String.Split(",")
            If vPomocny.Count > 0 Then
                For Each vItem In vPomocny
                    If Not String.IsNullOrEmpty(vCasti) Then vCasti += ","
                    ' Doubling single quotes keeps an apostrophe inside a value from ending the
                    ' quoted literal in the parsed criteria.
                    vCasti += $"'{vItem.Replace("'", "''")}'"
                Next
                If Not String.IsNullOrEmpty(vCasti) Then vCriteria = CriteriaOperator.Parse($"{in_stlpec} IN({vCasti})")
            End If
        End If

        Return vCriteria
    End Function


    ''' <summary>
    ''' Holds planned and counted hours for one PracPomer on one Datum.
    ''' </summary>
    Public Structure HodinyKurzArbeit
        Public PracPomer As Guid
        Public Datum As Date
        Public PlanHodin As Decimal
        Public PocHodin As Decimal
    End Structure
    ''' <summary>
    ''' Identifies one employment by Oid and number, with its start and end dates.
    ''' </summary>
    Public Structure ZoznamPP
        Public Oid As Guid
        Public Zaciatok As Date
        Public Koniec As Date
        Public Cislo As Integer
    End Structure

    Public Structure TyzdneKurz
        Public PracPomer As Guid
        Public Tyzden As Integer
        Public HodinKurz As Decimal  ' skutočné hodiny z výkazov
        Public PlanHodin As Decimal
        Public DniKurz As Integer    ' dni s KurzArbeit v týždni
        Public Obmedzenia As String
    End Structure

    ''' <summary>
    ''' Holds monthly totals for one PracovnyPomer in Rok and Mesiac, with ObmedzeniaRozpis as free
    ''' text.
    ''' </summary>
    Public Structure PamVykazKurzArbeit
        Public PracovnyPomer As Guid
        Public Rok As Integer
        Public Mesiac As Integer
        Public PriemernyHodZarobok As Decimal
        Public PocetHodPrekazky As Decimal
        Public PocetHodOdpracovanych As Decimal
        Public PocetHodObmedzenia As Decimal
        Public VyplatenaNahrada As Decimal
        Public PocetDniPrekazky As Integer
        Public ObmedzeniaRozpis As String
    End Structure

    ''' <summary>
    ''' Inside a Structure, Dim declares public fields, so these members are as accessible as the
    ''' Public ones above.
    ''' </summary>
    Public Structure MzdyVypocet
        Dim PracPomer As Guid
        Dim OdpracovaneHodiny As Decimal
        Dim PriemerNaNahrady As Decimal
    End Structure

    Public Structure MzdyVypocetPol
        Dim PracovnyPomer As Guid
        Dim MzdovaPolozka As tDefiniciaMzdovaPolozka
        Dim Ciastka As Decimal
    End Structure
End Class
