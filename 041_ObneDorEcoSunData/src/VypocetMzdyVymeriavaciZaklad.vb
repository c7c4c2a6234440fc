Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

' Written from their callers (no copy of the payroll holds them): members of VypocetMzdy that
' VypocetMzdy.3.vb, .8.vb and .19.vb call.
Partial Public Class VypocetMzdy

    ''' <summary>
    ''' Typ zamestnanca SP (tcisDruhRLFO.TypZamestnancaSPcislo), as VypocetMzdy.3.vb compares it.
    ''' </summary>
    Private Enum TypZamestnanca
        _3_ZivnostnikNepravidelnyPrijem = 3
    End Enum

    ''' <summary>
    ''' The month being calculated is not stored yet, so unlike PocetDniMinulyVZ the base already
    ''' reached comes from this run's results of the employee's other employments
    ''' (lListPamMzdyVypocet, regular income only) and the insured days from this employment's
    ''' result in DictPamMzdyVypocet.
    ''' </summary>
    Private Sub PocetDniAktualnyVZ(ByRef in_PracPomer As tPamPracovnyPomer, ByRef lAktRokMesiac As DateTime, ByRef lPocetDniNemocenskehoPoistenia As Integer, ByRef lDosiahnutyVZ As Decimal, ByRef lListPamMzdyVypocet As List(Of PamMzdyVypocet))
        lDosiahnutyVZ = 0
        If lListPamMzdyVypocet IsNot Nothing Then
            For Each lVypocet As PamMzdyVypocet In lListPamMzdyVypocet
                If Not lVypocet.NepravidelnyPrijem Then lDosiahnutyVZ += lVypocet.VymeriavaciZakladSPZamestnanec
            Next
        End If

        lPocetDniNemocenskehoPoistenia = 0
        If DictPamMzdyVypocet.ContainsKey(in_PracPomer.Zamestnanec.Oid) AndAlso DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid).ContainsKey(in_PracPomer.Oid) Then
            lPocetDniNemocenskehoPoistenia = CInt(DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PocetDniNemocenskehoPoistenia)
        End If
    End Sub

    ''' <summary>
    ''' Regular income: the ELDP assessment base of the year is the sum of the employment's social
    ''' insurance bases of that year. With one record in the year it all goes to in_lELDP; with
    ''' more, it is shared by the insured days of each record and the last one takes the rest, so
    ''' the records add up to the yearly total (as VymeriavaciZakladELDPZECN shares by months).
    ''' </summary>
    Private Sub VymeriavaciZakladELDP(in_Rok As Integer, in_PracPomer As tPamPracovnyPomer, in_lELDP As tPamELDP, in_lPocetVietVRoku As Integer)
        Dim lVymeriavaciZakladSPRok As Decimal = New XPQuery(Of tPamMzdyVypocet)(EditUOW) _
                                    .Where(Function(s) s.PracPomer.Oid = in_PracPomer.Oid And s.Rok = in_Rok And Not s.NepravidelnyPrijem) _
                                    .Sum(Function(s) s.VymeriavaciZakladSPZamestnanec)

        If in_lPocetVietVRoku <= 1 Then
            If in_lELDP IsNot Nothing Then in_lELDP.VZ = lVymeriavaciZakladSPRok
        Else
            Dim lVety As List(Of tPamELDP) = New XPCollection(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, EditUOW,
                                                CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.Rok)}=? And {NameOf(tPamELDP.Importovany)}=?", in_PracPomer.Oid, in_Rok, False)) _
                                                .OrderBy(Function(v) v.PoistOd).ToList()
            Dim lDniSpolu As Integer = lVety.Sum(Function(v) CInt(DateDiff(DateInterval.Day, v.PoistOd, v.PoistDo) + 1))
            Dim lZostatok As Decimal = lVymeriavaciZakladSPRok
            For i As Integer = 0 To lVety.Count - 1
                If i = lVety.Count - 1 OrElse lDniSpolu = 0 Then
                    lVety(i).VZ = lZostatok
                    lZostatok = 0
                Else
                    lVety(i).VZ = Math.Round(lVymeriavaciZakladSPRok * CInt(DateDiff(DateInterval.Day, lVety(i).PoistOd, lVety(i).PoistDo) + 1) / lDniSpolu, 2, MidpointRounding.AwayFromZero)
                    lZostatok -= lVety(i).VZ
                End If
            Next
        End If

        EditUOW.CommitChanges()
    End Sub

End Class
