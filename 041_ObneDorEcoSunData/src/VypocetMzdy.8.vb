' Works out, one month at a time, the employee assessment base already reached and the insured
' days for that month. It also scales that month's maximum base to those days and records
' per-month flags in a shared dictionary keyed by year and month.
' PridajMesiacNaRozdelenieVymerZakladu is the entry point. It sends the current payroll month
' (Rok, Mesiac) to PocetDniAktualnyVZ and any other month to PocetDniMinulyVZ, which reads stored
' payroll rows through EditUOW. DajOdpracovaneHodinyPreSP gets a month's worked hours in the same
' way, from the supplied record or the database.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.pkgGeneral
Imports System.Runtime.CompilerServices

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' lDosiahnutyVZ, lPocetDniNemocenskehoPoistenia and lMaxVZMesiac come back changed to the
    ''' caller. Because lZoznamMesiacov.Add throws on a key that already exists, each month can be
    ''' added only once per dictionary.
    ''' </summary>
    Private Sub PridajMesiacNaRozdelenieVymerZakladu(ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_NepravidelnyPrijem As Integer, ByRef lAktRokMesiac As DateTime, ByRef lPocetDniNemocenskehoPoistenia As Integer, lZoznamMesiacov As Dictionary(Of Integer, Dictionary(Of String, Integer)), ByRef lDosiahnutyVZ As Decimal, ByRef lListPamMzdyVypocet As List(Of PamMzdyVypocet), ByRef lMaxVZMesiac As Decimal)
        Dim lNastaveniePomeryPreSP As enumNastaveniePomeryPreSP = enumNastaveniePomeryPreSP.ZiadneNastavenie
        If lAktRokMesiac.Month = Mesiac AndAlso lAktRokMesiac.Year = Rok Then
            ' nagrandia aj dni do spravneho VZ za aktualny Mesiac a Rok
            PocetDniAktualnyVZ(in_PracPomer, lAktRokMesiac, lPocetDniNemocenskehoPoistenia, lDosiahnutyVZ, lListPamMzdyVypocet)
            If lListPamMzdyVypocet.Count > 0 AndAlso lListPamMzdyVypocet(0).DniNemPoistSpoluZaPracPomery > lPocetDniNemocenskehoPoistenia Then
                lNastaveniePomeryPreSP = enumNastaveniePomeryPreSP.MaximalnyZNajvyssej
            Else
                lNastaveniePomeryPreSP = enumNastaveniePomeryPreSP.MaximalnyZAktualnehoPP
            End If
        Else
            PocetDniMinulyVZ(in_PracPomer, in_NepravidelnyPrijem, lAktRokMesiac, lPocetDniNemocenskehoPoistenia, lDosiahnutyVZ, lListPamMzdyVypocet, lMaxVZMesiac)
        End If
        ' A month insured on every calendar day keeps its full maximum. Otherwise the maximum is
        ' scaled to the insured days.
        If lPocetDniNemocenskehoPoistenia <> DajPocetKalendarnychDniVMesiaci(lAktRokMesiac.Month, lAktRokMesiac.Year) Then
            If lNastaveniePomeryPreSP = enumNastaveniePomeryPreSP.MaximalnyZNajvyssej Then
                ' The daily maximum is truncated to cents before multiplying. For example, 7000
                ' over 30 days gives 233.333…, then 23333.33, Int gives 23333, so 233.33; times 20
                ' days that is 4666.60.
                lMaxVZMesiac = (Int(lMaxVZMesiac / DajPocetKalendarnychDniVMesiaci(lAktRokMesiac.Month, lAktRokMesiac.Year) * 100) / 100) * lListPamMzdyVypocet(0).DniNemPoistSpoluZaPracPomery
                lMaxVZMesiac = lMaxVZMesiac - lDosiahnutyVZ
            Else
                lMaxVZMesiac = (Int(lMaxVZMesiac / DajPocetKalendarnychDniVMesiaci(lAktRokMesiac.Month, lAktRokMesiac.Year) * 100) / 100) * lPocetDniNemocenskehoPoistenia
            End If
        End If
        ' Builds a yyyyMM key, for example March 2023 gives "2023" + "03", which is 202303.
        Dim lRokMesiac As Integer = CInt(lAktRokMesiac.Year.ToString() + lAktRokMesiac.Month.ToString().PadLeft(2, "0"c))

        ' The branch depends on the application's period ObdobieRokMesiac, not on the month being
        ' processed.
        If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 202212 Then
            ' SP is 1 only when the scaled maximum still exceeds the base already reached. UP is
            ' always 1.
            If lMaxVZMesiac > lDosiahnutyVZ Then
                Dim lNahradaPrijmu = New Dictionary(Of String, Integer)
                lNahradaPrijmu.Add("SP", 1)
                lZoznamMesiacov.Add(lRokMesiac, lNahradaPrijmu)
                lZoznamMesiacov(lRokMesiac).Add("UP", 1)
            Else
                Dim lNahradaPrijmu = New Dictionary(Of String, Integer)
                lNahradaPrijmu.Add("SP", 0)
                lZoznamMesiacov.Add(lRokMesiac, lNahradaPrijmu)
                lZoznamMesiacov(lRokMesiac).Add("UP", 1)
            End If
            lZoznamMesiacov(lRokMesiac).Add("KALDNI", lPocetDniNemocenskehoPoistenia)
        Else
            Dim lNahradaPrijmu = New Dictionary(Of String, Integer)
            lNahradaPrijmu.Add("SP", 1)
            lZoznamMesiacov.Add(lRokMesiac, lNahradaPrijmu)
            lZoznamMesiacov(lRokMesiac).Add("UP", 1)
        End If
    End Sub

    Private Sub PocetDniMinulyVZ(ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_NepravidelnyPrijem As Integer, ByRef lAktRokMesiac As DateTime, ByRef lPocetDniNemocenskehoPoistenia As Integer, ByRef lDosiahnutyVZ As Decimal, ByRef lListPamMzdyVypocet As List(Of PamMzdyVypocet), ByRef lMaxVZMesiac As Decimal)
        ' Sums VymeriavaciZakladSPZamestnanec over every employment of the employee for that
        ' month, leaving out rows flagged NepravidelnyPrijem. The next statement adds corrections
        ' from tVykazSocPoistPrilNepravidelny for that month, but only from reports in year Rok up
        ' to month Mesiac.
        lDosiahnutyVZ = CType(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymeriavaciZakladSPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? And {3}=? And {4}=? And {5}=?", "PracPomer", "Zamestnanec", "Oid", "Rok", "Mesiac", "NepravidelnyPrijem"),
                                                                    in_PracPomer.Zamestnanec.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month, False)), Decimal)

        ' pripocitam aj uprava VZ za minule roky
        lDosiahnutyVZ += CType(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", "VZSPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}<=?", "Zamestnanec", "Oid", "RokSpatne", "MesiacSpatne", "Rok", "Mesiac"),
                                                                    in_PracPomer.Zamestnanec.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month, Rok, Mesiac)), Decimal)

        ' Before 2026, days are summed over all employments of the employee. From 2026 on, only
        ' this employment's PocetDniNemocenskehoPoistenia is summed.
        If lAktRokMesiac.Year < 2026 Then
            lPocetDniNemocenskehoPoistenia = CType(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "DniNemPoistZaPPSpolu")), CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? And {3}=? And {4}=?", "PracPomer", "Zamestnanec", "Oid", "Rok", "Mesiac"),
                                                                 in_PracPomer.Zamestnanec.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month)), Integer)
        Else
            lPocetDniNemocenskehoPoistenia = CType(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "PocetDniNemocenskehoPoistenia")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Rok", "Mesiac"),
                                                    in_PracPomer.Oid, lAktRokMesiac.Year, lAktRokMesiac.Month)), Integer)
        End If

        ' With no stored days and an Uprava income, days are counted from the calendar. For an
        ' employment starting on 10 April this gives 30 − 10 + 1 = 21; otherwise it is the whole
        ' month.
        If lPocetDniNemocenskehoPoistenia = 0 AndAlso in_NepravidelnyPrijem = enumNepravidelnyPrijem.Uprava Then
            Dim lDatumZaciatku As DateTime = New DateTime(lAktRokMesiac.Year, lAktRokMesiac.Month, 1)
            Dim lDatumKoniec As Date = lDatumZaciatku.AddMonths(1).AddDays(-1)
            If in_PracPomer.Zaciatok.Year = lAktRokMesiac.Year AndAlso in_PracPomer.Zaciatok.Month = lAktRokMesiac.Month Then
                lPocetDniNemocenskehoPoistenia = lDatumKoniec.Day - in_PracPomer.Zaciatok.Day + 1
            Else
                lPocetDniNemocenskehoPoistenia = lDatumKoniec.Day
            End If
        End If
    End Sub

    Private Function DajOdpracovaneHodinyPreSP(in_PracPomer As tPamPracovnyPomer, in_PamMzdyVypocetAktual As PamMzdyVypocet, in_Spatne As DateTime) As Decimal
        DajOdpracovaneHodinyPreSP = 0
        ' For the current payroll month the hours come from the supplied in-memory record rather
        ' than the database.
        If in_Spatne.Year = Rok AndAlso in_Spatne.Month = Mesiac Then
            DajOdpracovaneHodinyPreSP = in_PamMzdyVypocetAktual.OdpracovaneHodiny
        Else
            ' When no stored record exists for that employment and month, the result stays 0.
            Dim lPamMzdyVypocet As tPamMzdyVypocet = EditUOW.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Rok", "Mesiac"), in_PracPomer.Oid, in_Spatne.Year, in_Spatne.Month))
            If lPamMzdyVypocet IsNot Nothing Then
                DajOdpracovaneHodinyPreSP = lPamMzdyVypocet.OdpracovaneHodiny
            End If
        End If
    End Function

End Class
