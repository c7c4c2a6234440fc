' PotvrdeniePreRZD.NacitaniePrijmovPrePotvrdenie2022/2023, written from their callers (SpocitajPrijmyPreZam, called by 003's
' uPanelGridPotvrdeniePreRZD / uPanelGridRocneZD "Načítanie údajov pre potvrdenie na RZD"), the certificate's fields
' (tPamRocneZDPrijmy) and the year's monthly payroll results (tPamMzdyVypocet) they are loaded from.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public Class PotvrdeniePreRZD

    ''' <summary>
    ''' 2022: the tax bonus is also split at the July 2022 change (DanovyBonusDO_062022 / DanovyBonusOD_072022).
    ''' </summary>
    Sub NacitaniePrijmovPrePotvrdenie2022(ByVal in_Rok As Integer, ByVal in_Criteria As CriteriaOperator)
        NacitaniePrijmov(in_Rok, in_Criteria, True)
    End Sub

    Sub NacitaniePrijmovPrePotvrdenie2023(ByVal in_Rok As Integer, ByVal in_Criteria As CriteriaOperator)
        NacitaniePrijmov(in_Rok, in_Criteria, False)
    End Sub

    ''' <summary>
    ''' Sums each employee's monthly results of the year into the own employer's income record (MojaOrganizacia) of the
    ''' employee's yearly settlement, creating both when missing. Records marked Nenapocitavat are left as they are.
    ''' in_Criteria further filters the monthly results.
    ''' </summary>
    Private Sub NacitaniePrijmov(ByVal in_Rok As Integer, ByVal in_Criteria As CriteriaOperator, ByVal in_Rozdelit2022 As Boolean)
        Dim lKriterium As CriteriaOperator = CriteriaOperator.Parse("Rok=?", in_Rok)
        If Not ReferenceEquals(in_Criteria, Nothing) Then lKriterium = CriteriaOperator.And(lKriterium, in_Criteria)
        Dim lVypocty As New XPCollectionSun(Of tPamMzdyVypocet)(Uow, lKriterium)

        For Each lSkupina In lVypocty.Cast(Of tPamMzdyVypocet)().Where(Function(v) v.PracPomer IsNot Nothing AndAlso v.PracPomer.Zamestnanec IsNot Nothing).GroupBy(Function(v) v.PracPomer.Zamestnanec)
            Dim lZamestnanec As tPamKmen = lSkupina.Key
            Dim lRocneZD As tPamRocneZD = Uow.FindObject(Of tPamRocneZD)(CriteriaOperator.Parse("Zamestnanec.Oid=? And Rok=?", lZamestnanec.Oid, in_Rok))
            If lRocneZD Is Nothing Then
                lRocneZD = New tPamRocneZD(Uow)
                lRocneZD.Rok = in_Rok
                lRocneZD.Zamestnanec = lZamestnanec
            End If
            Dim lPrijmy As tPamRocneZDPrijmy = lRocneZD.Prijmy.Cast(Of tPamRocneZDPrijmy)().FirstOrDefault(Function(p) p.MojaOrganizacia)
            If lPrijmy Is Nothing Then
                lPrijmy = New tPamRocneZDPrijmy(Uow)
                lPrijmy.RocneZD = lRocneZD
                lPrijmy.MojaOrganizacia = True
            ElseIf lPrijmy.Nenapocitavat Then
                Continue For
            End If
            lPrijmy.Rok = in_Rok

            Dim lMesiace As List(Of Integer) = lSkupina.Select(Function(v) v.Mesiac).Distinct().OrderBy(Function(m) m).ToList()
            lPrijmy.Prijem = lSkupina.Sum(Function(v) v.HrubaMzda)
            lPrijmy.Socialne = lSkupina.Sum(Function(v) v.NpOdvodZamestnanec + v.SpOdvodZamestnanec + v.IpOdvodZamestnanec + v.PvnOdvodZamestnanec + v.OspOdvodZamestnanec)
            lPrijmy.Zdravotne = lSkupina.Sum(Function(v) v.ZdravotnePoistenieZamestnanec)
            lPrijmy.PreddavokDan = lSkupina.Sum(Function(v) v.Dan)
            lPrijmy.DanovyBonus = lSkupina.Sum(Function(v) v.DanovyBonus)
            If in_Rozdelit2022 Then
                lPrijmy.DanovyBonusDO_062022 = lSkupina.Where(Function(v) v.Mesiac <= 6).Sum(Function(v) v.DanovyBonus)
                lPrijmy.DanovyBonusOD_072022 = lSkupina.Where(Function(v) v.Mesiac >= 7).Sum(Function(v) v.DanovyBonus)
            End If
            Dim lBonusy(12) As Decimal
            For Each lVypocet As tPamMzdyVypocet In lSkupina
                If lVypocet.Mesiac >= 1 AndAlso lVypocet.Mesiac <= 12 Then lBonusy(lVypocet.Mesiac) += lVypocet.DanovyBonus
            Next
            lPrijmy.DbJanuar = lBonusy(1) : lPrijmy.DbFebruar = lBonusy(2) : lPrijmy.DbMarec = lBonusy(3)
            lPrijmy.DbApril = lBonusy(4) : lPrijmy.DbMaj = lBonusy(5) : lPrijmy.DbJun = lBonusy(6)
            lPrijmy.DbJul = lBonusy(7) : lPrijmy.DbAugust = lBonusy(8) : lPrijmy.DbSeptember = lBonusy(9)
            lPrijmy.DbOktober = lBonusy(10) : lPrijmy.DbNovember = lBonusy(11) : lPrijmy.DbDecember = lBonusy(12)
            lPrijmy.PocetMesiacov = lMesiace.Count
            lPrijmy.MesiaceZuctCiselne = String.Join(",", lMesiace)
            lPrijmy.Save()
            lRocneZD.Save()
        Next
        Uow.CommitChanges()
    End Sub

End Class
