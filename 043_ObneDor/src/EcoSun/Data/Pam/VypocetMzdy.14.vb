' Works out, month by month, which social insurance items a given month of an employee's
' assessment base counts towards, as part of the payroll calculation class.
' PridajMesiacNaRozdelenieVymerZakladu is the entry point: it has the days and the achieved base
' filled in by PocetDniAktualnyVZ for the month being calculated or by PocetDniMinulyVZ for
' earlier months. It then prorates the monthly maximum and records per-month "SP" and "UP" flags
' in the caller's dictionary. DajOdpracovaneHodinyPreSP separately returns worked hours for a
' month. All of them read the calculation month from the class fields Rok and Mesiac and query
' through EditUOW.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

        ''' <summary>
        ''' Results go back through ByRef parameters: the insurance days, the achieved base and
        ''' lMaxVZMesiac, which is overwritten with the prorated maximum. Each month may be added
        ''' only once, because Dictionary.Add throws ArgumentException on a key already present.
        ''' </summary>
        Private Sub PridajMesiacNaRozdelenieVymerZakladu(ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_NepravidelnyPrijem As Integer, ByRef lAktRokMesiac As Date, ByRef lPocetDniNemocenskehoPoistenia As Integer, ByVal lZoznamMesiacov As Dictionary(Of Date, Dictionary(Of String, Integer)), ByRef lDosiahnutyVZ As Decimal, ByRef lListPamMzdyVypocet As List(Of Pam.VypocetMzdy.PamMzdyVypocet), ByRef lMaxVZMesiac As Decimal)
            Dim lEnumNastaveniePomerPreSP As enumNastaveniePomeryPreSP = enumNastaveniePomeryPreSP.ZiadneNastavenie
            ' Only the month being calculated uses the in-memory results; past months are read
            ' from stored records, and there the setting stays ZiadneNastavenie.
            If lAktRokMesiac.Month = Mesiac And lAktRokMesiac.Year = Rok Then
                '1adok pre vypočet v aktuálnom mesiaci 
                PocetDniAktualnyVZ(in_PracPomer, lAktRokMesiac, lPocetDniNemocenskehoPoistenia, lDosiahnutyVZ, lListPamMzdyVypocet)
                ' When the days summed over all employment relationships exceed this
                ' relationship's days, the maximum is based on that combined figure.
                If lListPamMzdyVypocet.Count > 0 AndAlso lListPamMzdyVypocet(0).DniNemPoistSpoluZaPracPomery > lPocetDniNemocenskehoPoistenia Then
                    lEnumNastaveniePomerPreSP = enumNastaveniePomeryPreSP.MaximalnyZNajvyssej
                Else
                    lEnumNastaveniePomerPreSP = enumNastaveniePomeryPreSP.MaximalnyZAktualnehoPP
                End If
            Else
                'minulé mesiace
                PocetDniMinulyVZ(in_PracPomer, in_NepravidelnyPrijem, lAktRokMesiac, lPocetDniNemocenskehoPoistenia, lDosiahnutyVZ, lListPamMzdyVypocet, lMaxVZMesiac)
            End If
            ' A partial month scales the maximum by truncating the daily amount to cents. For
            ' example, with a maximum of 2000, a 30-day month and 15 days: 2000/30 gives 66.666…,
            ' which truncates to 66.66, and 66.66 × 15 = 999.90.
            If lPocetDniNemocenskehoPoistenia <> DajPocetKalendarnychDniVMesiaci(lAktRokMesiac.Month, lAktRokMesiac.Year) Then
                If lEnumNastaveniePomerPreSP = enumNastaveniePomeryPreSP.MaximalnyZNajvyssej Then
                    ' Uses the combined day count, and the next line takes away the base already
                    ' achieved, which leaves the room still available.
                    lMaxVZMesiac = (Int(((lMaxVZMesiac / (DajPocetKalendarnychDniVMesiaci(lAktRokMesiac.Month, lAktRokMesiac.Year))) * 100)) / 100) * lListPamMzdyVypocet(0).DniNemPoistSpoluZaPracPomery
                    lMaxVZMesiac = lMaxVZMesiac - lDosiahnutyVZ
                Else
                    lMaxVZMesiac = (Int(((lMaxVZMesiac / (DajPocetKalendarnychDniVMesiaci(lAktRokMesiac.Month, lAktRokMesiac.Year))) * 100)) / 100) * lPocetDniNemocenskehoPoistenia
                End If
            End If

            ' ObdobieRokMesiac is compared as a year-month number. From 202212 onward, SP is set
            ' only when the maximum exceeds the achieved base, while UP is 1 in every branch.
            If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 202212 Then
                If lMaxVZMesiac > lDosiahnutyVZ Then
                    'vymeriavací základ je nižší ako 1/12 priemerku. 
                    Dim DictSP As New Dictionary(Of String, Integer) From {{"SP", 1}}
                    lZoznamMesiacov.Add(lAktRokMesiac, DictSP)
                    lZoznamMesiacov(lAktRokMesiac).Add("UP", 1)
                Else
                    Dim DictUP As New Dictionary(Of String, Integer) From {{"SP", 0}}
                    lZoznamMesiacov.Add(lAktRokMesiac, DictUP)
                    lZoznamMesiacov(lAktRokMesiac).Add("UP", 1)
                End If
            Else
                ' Before that period, both flags are always 1.
                Dim Dict As New Dictionary(Of String, Integer) From {{"SP", 1}}
                lZoznamMesiacov.Add(lAktRokMesiac, Dict)
                lZoznamMesiacov(lAktRokMesiac).Add("UP", 1)
            End If
        End Sub
        ''' <summary>
        ''' The base is summed for the employee across all employment relationships, excluding
        ''' irregular-income rows. Retroactive irregular-report amounts are then added when they
        ''' target this month and were reported in the current year up to the current month. If an
        ''' aggregate yields Nothing, CDec turns it into 0.
        ''' </summary>
        Private Sub PocetDniMinulyVZ(ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_NepravidelnyPrijem As Integer, ByRef lAktRokMesiac As Date, ByRef lPocetDniNemocenskehoPoistenia As Integer, ByRef lDosiahnutyVZ As Decimal, ByRef lListPamMzdyVypocet As List(Of Pam.VypocetMzdy.PamMzdyVypocet), ByRef lMaxVZMesiac As Decimal)
            lDosiahnutyVZ = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum(VymeriavaciZakladSPZamestnanec)"), CriteriaOperator.Parse("PracPomer.Zamestnanec.Oid=? And Rok=? And Mesiac=? And NepravidelnyPrijem=?", in_PracPomer.Zamestnanec.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month, False)))
            '1adok 1.úprava VZ…aby sa zahrnutím rozpustených preddavkov
            lDosiahnutyVZ += CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse("Sum(VZSPZamestnanec)"), CriteriaOperator.Parse("Zamestnanec.Oid=? And RokSpatne=? And MesiacSpatne=? And Rok=? And Mesiac<=?", in_PracPomer.Zamestnanec.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month, Rok, Mesiac)))
            ' Days are summed for the employee with no irregular-income filter.
            lPocetDniNemocenskehoPoistenia = CInt(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum(PocetDniNemocenskehoPoistenia)"), CriteriaOperator.Parse("PracPomer.Zamestnanec.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Zamestnanec.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month)))

            ' With no recorded days and in_NepravidelnyPrijem equal to 3, the days are counted
            ' from the calendar instead.
            If lPocetDniNemocenskehoPoistenia = 0 Then
                If in_NepravidelnyPrijem = 3 Then
                    Dim DatumDo As Date
                    DatumDo = New Date(lAktRokMesiac.Year, lAktRokMesiac.Month, 1).AddMonths(1).AddDays(-1)
                    ' For example, a relationship starting on the 10th of a 31-day month gives 31
                    ' − 10 + 1 = 22 days.
                    If in_PracPomer.Zaciatok.Year = lAktRokMesiac.Year AndAlso in_PracPomer.Zaciatok.Month = lAktRokMesiac.Month Then
                        'ak sa spätne poisťuje v tom mesiaci kedy sa zamestnal tak sa začne dňom od kedy nastupuje do práce
                        lPocetDniNemocenskehoPoistenia = DatumDo.Day - in_PracPomer.Zaciatok.Day + 1
                    Else
                        lPocetDniNemocenskehoPoistenia = DatumDo.Day
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' For the calculation month, the hours come from the current in-memory result; otherwise
        ''' they come from the stored record of this employment relationship, not of the whole
        ''' employee, and the result is 0 when no record exists.
        ''' </summary>
        Private Function DajOdpracovaneHodinyPreSP(ByVal in_PracPomer As tPamPracovnyPomer, in_PamMzdyVypocetAktual As PamMzdyVypocet, in_Spatne As Date) As Decimal
            DajOdpracovaneHodinyPreSP = 0

            If in_Spatne.Year = Rok AndAlso in_Spatne.Month = Mesiac Then
                DajOdpracovaneHodinyPreSP = in_PamMzdyVypocetAktual.OdpracovaneHodiny
            Else
                Dim pPamMzdyVypocet As tPamMzdyVypocet = EditUOW.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=?", in_PracPomer.Oid, in_Spatne.Year, in_Spatne.Month))
                If Not pPamMzdyVypocet Is Nothing Then
                    DajOdpracovaneHodinyPreSP = pPamMzdyVypocet.OdpracovaneHodiny
                End If
            End If
        End Function

    End Class

End Namespace
