' Computes the monthly tax bonus for an employee's children as part of the payroll calculation, in
' three variants. Each variant selects the employee's children whose bonus window overlaps the
' month given by the class fields Rok and Mesiac. For each child it adds a PamRodinaVypocet record
' to DictPamRodinaVypocet, keyed by the work relationship Oid, and adds up per-child caps. It then
' takes a percentage of a base derived from gross wage and returns the smaller amount through
' lBonus, storing the parts on lMzdyVypocet. The two newer variants first end the bonus period of
' over-age children in a separate unit of work that is committed at once.
Option Strict Off
Option Explicit On
Option Infer On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Partial Public Class VypocetMzdy
  Implements IDisposable

  ''' <summary>
  ''' Both constants are used as year counts added to birth dates in the age checks;
  ''' PamCas_KlzaveVolno is also compared with the age value from DajVekDietata2023.
  ''' </summary>
  Private Const PamCas_KlzaveVolno As Integer = 18
  Private Const PamCas_Absencia As Integer = 25

  ''' <summary>
  ''' Sets lBonus to the lower of two amounts: the summed per-child caps, each reduced when the base
  ''' exceeds CZDPreZnizovanieDB, and a percentage of the base that depends on the number of
  ''' children. When no child matches, lBonus and lMzdyVypocet are left unchanged.
  ''' </summary>
  Private Sub DanovyBonusOdRoku2025(ByRef lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lBonus As Decimal)

    ' Runs before the children are queried, and commits any end dates it sets in its own unit of
    ' work rather than in EditUOW.
    VypniDanovyBonusDetomNad18(lPracPomer)

    ' Selects children whose bonus overlaps the month: BonusOd before the first day of the next
    ' month, and BonusDo empty or on or after the first day of this month. For example, with
    ' Mesiac 3 the bounds are the first of month 4 and the first of month 3. When Mesiac equals
    ' PamCas_PVsNahradouNesledovane, the upper bound rolls over to January 1 of Rok + 1.
    Dim xpcDieta = New XPCollection(EditUOW, GetType(tPamRodina), CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=? And 
                                                                                      {NameOf(tPamRodina.DanovyBonus)}=? And 
                                                                                      {NameOf(tPamRodina.TypOsoby)}=? And 
                                                                                      {NameOf(tPamRodina.BonusOd)}<? And 
                                                                                      (IsNull({NameOf(tPamRodina.BonusDo)}) Or {NameOf(tPamRodina.BonusDo)}>=?)", lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1), New Date(Rok, Mesiac, 1)))
    ' The count of all matched children selects the percentage band below, and a count of zero
    ' skips the whole calculation.
    Dim iPocetDiet = xpcDieta.Count
    If iPocetDiet > 0 Then

      Dim DBmaxCiastky As Decimal = 0
      Dim DBMaxPreDietaVekovaKat1 As Decimal = 100
      Dim DBMaxPreDietaVekovaKat2 As Decimal = 50
      Dim DBmin As Decimal = 0
      Dim DBMaxpreVsetkyDeti As Decimal = 0
      Dim DBzCZD As Decimal = 0
      Dim Ciastka As Decimal = 0

      ' Items with code M2_903 for the same year and month are summed and subtracted from the base
      ' below.
      Dim PolozkyPracPomerMzdaVyp = DictPamMzdyVypocetPolozky(lPracPomer.Oid).FindAll(Function(c) c.Rok = Rok And c.Mesiac = Mesiac And c.MzdovaPolozka.Kod = "M2_903")
      Ciastka = PolozkyPracPomerMzdaVyp.Sum(Function(v) v.Ciastka)

      ' Base = gross wage − total employee insurance + DDSZamestnavatel − the M2_903 sum. For
      ' example, 1500 − 200 + 20 − 0 = 1320.
      lMzdyVypocet.VymeriavaciZakladPreDB = lMzdyVypocet.HrubaMzda -
                                            PoistneZamestnanecSpolu(lMzdyVypocet) _
                                            + lMzdyVypocet.DDSZamestnavatel - Ciastka

      ' Every euro of base above CZDPreZnizovanieDB lowers both caps by one tenth, rounded to
      ' cents. With an excess of 300, the caps become 70 and 20. With an excess of 600 they become
      ' 40 and 0, because 50 − 60 is clamped to zero.
      If (lMzdyVypocet.VymeriavaciZakladPreDB > CZDPreZnizovanieDB) Then
        DBMaxPreDietaVekovaKat1 = 100 - Math.Round((lMzdyVypocet.VymeriavaciZakladPreDB - CZDPreZnizovanieDB) / 10, 2, MidpointRounding.AwayFromZero)
        If DBMaxPreDietaVekovaKat1 < 0 Then
          DBMaxPreDietaVekovaKat1 = 0
        End If
        DBMaxPreDietaVekovaKat2 = 50 - Math.Round((lMzdyVypocet.VymeriavaciZakladPreDB - CZDPreZnizovanieDB) / 10, 2, MidpointRounding.AwayFromZero)
        If DBMaxPreDietaVekovaKat2 < 0 Then
          DBMaxPreDietaVekovaKat2 = 0
        End If
      End If

      For Each objDieta As tPamRodina In xpcDieta
        Dim objRodinaVypocet = DajNovyZaznamRodinaVypocet(objDieta, lPracPomer)
        Dim iVekDietata As Integer = DatoveFunkciePAM.DajVekDietata2025(objDieta.DatumNarodenia.Date, Rok, Mesiac)
        objRodinaVypocet.VekDietata = iVekDietata
        objRodinaVypocet.DanovyBonus = True

        ' Children whose age value equals PamCas_SprevadzanieClenaRodiny get the first, higher
        ' cap; all others get the second.
        If iVekDietata = PamCas_SprevadzanieClenaRodiny Then
          DBMaxpreVsetkyDeti += DBMaxPreDietaVekovaKat1
        Else
          DBMaxpreVsetkyDeti += DBMaxPreDietaVekovaKat2
        End If

        ' The list for this work relationship is created on first use, so records from several
        ' children accumulate under one key.
        If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
          DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
        End If
        DictPamRodinaVypocet.Item(lPracPomer.Oid).Add(objRodinaVypocet)
      Next

      ' A base of zero or less leaves DBzCZD at 0, so the bonus becomes 0.
      If lMzdyVypocet.VymeriavaciZakladPreDB > 0 Then
        ' One to five children each have their own percentage, and six or more share
        ' PercentoNaDBPre6Deti.
        Select Case iPocetDiet
          Case 1
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre1Dieta / 100), 2, MidpointRounding.AwayFromZero)
          Case 2
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre2Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case 3
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre3Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case 4
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre4Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case 5
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre5Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case Else
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre6Deti / 100), 2, MidpointRounding.AwayFromZero)
        End Select
      End If

      ' Takes the smaller of the cap sum and the percentage amount. For example, caps 100 + 50 =
      ' 150 and DBzCZD = 120 give a bonus of 120.
      If DBMaxpreVsetkyDeti < DBzCZD Then DBmaxCiastky = DBMaxpreVsetkyDeti Else DBmaxCiastky = DBzCZD
      lBonus = DBmaxCiastky
      lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Nový
      lMzdyVypocet.PocetDetiPreDB = iPocetDiet
      lMzdyVypocet.NovyDBmaxCiastky = DBMaxpreVsetkyDeti
      lMzdyVypocet.NovyDBzCZD = DBzCZD
    End If

  End Sub

  ''' <summary>
  ''' Same flow as the 2025 variant, but with fixed caps of 140 and 50 and no income-based
  ''' reduction. The base also leaves out DDSZamestnavatel and the M2_903 items, and the percentage
  ''' step has no positivity check on the base.
  ''' </summary>
  Private Sub DanovyBonusOdRoku2023(ByRef lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lBonus As Decimal)

    ' Ends the bonus of children past the 25-year limit, committed in its own unit of work before
    ' the children are queried.
    VypniDanovyBonusDetomNad25(lPracPomer)

    Dim xpcDieta = New XPCollection(EditUOW, GetType(tPamRodina), CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=? And 
                                                                                      {NameOf(tPamRodina.DanovyBonus)}=? And 
                                                                                      {NameOf(tPamRodina.TypOsoby)}=? And 
                                                                                      {NameOf(tPamRodina.BonusOd)}<? And 
                                                                                      (IsNull({NameOf(tPamRodina.BonusDo)}) Or {NameOf(tPamRodina.BonusDo)}>=?)", lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1), New Date(Rok, Mesiac, 1)))
    Dim iPocetDiet = xpcDieta.Count
    If iPocetDiet > 0 Then

      Dim DBmaxCiastky As Decimal = 0
      Dim DBMaxPreDietaVekovaKat1 As Decimal = 140
      Dim DBMaxPreDietaVekovaKat2 As Decimal = 50
      Dim DBmin As Decimal = 0
      Dim DBMaxpreVsetkyDeti As Decimal = 0
      Dim DBzCZD As Decimal = 0

      ' The base here is only gross wage minus total employee insurance.
      lMzdyVypocet.VymeriavaciZakladPreDB = lMzdyVypocet.HrubaMzda -
                                            PoistneZamestnanecSpolu(lMzdyVypocet)

      For Each objDieta As tPamRodina In xpcDieta
        Dim objRodinaVypocet = DajNovyZaznamRodinaVypocet(objDieta, lPracPomer)
        Dim iVekDietata As Integer = DatoveFunkciePAM.DajVekDietata2023(objDieta.DatumNarodenia.Date, Rok, Mesiac)
        objRodinaVypocet.VekDietata = iVekDietata
        objRodinaVypocet.DanovyBonus = True

        ' The higher cap of 140 applies when DajVekDietata2023 returns a value equal to
        ' PamCas_KlzaveVolno; otherwise the cap is 50.
        If iVekDietata = PamCas_KlzaveVolno Then
          DBMaxpreVsetkyDeti += DBMaxPreDietaVekovaKat1
        Else
          DBMaxpreVsetkyDeti += DBMaxPreDietaVekovaKat2
        End If

        If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
          DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
        End If
        DictPamRodinaVypocet.Item(lPracPomer.Oid).Add(objRodinaVypocet)
      Next

      Select Case iPocetDiet
        Case 1
          DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre1Dieta / 100), 2, MidpointRounding.AwayFromZero)
        Case 2
          DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre2Deti / 100), 2, MidpointRounding.AwayFromZero)
        Case 3
          DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre3Deti / 100), 2, MidpointRounding.AwayFromZero)
        Case 4
          DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre4Deti / 100), 2, MidpointRounding.AwayFromZero)
        Case 5
          DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre5Deti / 100), 2, MidpointRounding.AwayFromZero)
        Case Else
          DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre6Deti / 100), 2, MidpointRounding.AwayFromZero)
      End Select

      ' The bonus is the smaller of the summed caps and the percentage amount.
      If DBMaxpreVsetkyDeti < DBzCZD Then DBmaxCiastky = DBMaxpreVsetkyDeti Else DBmaxCiastky = DBzCZD
      lBonus = DBmaxCiastky
      lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Nový
      lMzdyVypocet.PocetDetiPreDB = iPocetDiet
      lMzdyVypocet.NovyDBmaxCiastky = DBMaxpreVsetkyDeti
      lMzdyVypocet.NovyDBzCZD = DBzCZD
    End If
  End Sub

  ''' <summary>
  ''' Splits on the processed period ObdobieRokMesiac compared with a fixed threshold. From the
  ''' threshold on, the result is the higher of the per-child minimum sum (DBmin) and the capped
  ''' percentage amount, and lMzdyVypocet records which method won. Before it, a per-child amount is
  ''' added into lBonus for each eligible child.
  ''' </summary>
  Private Sub DanovyBonusDoRoku2022(ByRef lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lBonus As Decimal)

    Dim xpcDieta = New XPCollection(EditUOW, GetType(tPamRodina), CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=? And 
                                                                                      {NameOf(tPamRodina.DanovyBonus)}=? And 
                                                                                      {NameOf(tPamRodina.TypOsoby)}=? And 
                                                                                      {NameOf(tPamRodina.BonusOd)}<? And 
                                                                                      (IsNull({NameOf(tPamRodina.BonusDo)}) Or {NameOf(tPamRodina.BonusDo)}>=?)", lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1), New Date(Rok, Mesiac, 1)))
    Dim iPocetDiet = xpcDieta.Count
    If iPocetDiet > 0 Then

      Dim DBmaxCiastky As Decimal = 0
      Dim DBMaxPreDietaVekovaKat1 As Decimal = 0
      Dim DBMaxPreDietaVekovaKat2 As Decimal = 0
      Dim DBmin As Decimal = 0
      Dim DBMaxpreVsetkyDeti As Decimal = 0
      Dim DBzCZD As Decimal = 0

      ' ObdobieRokMesiac is compared as a year-and-month number, so later periods compare greater.
      If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 202207 Then
        lMzdyVypocet.VymeriavaciZakladPreDB = lMzdyVypocet.HrubaMzda -
                                        PoistneZamestnanecSpolu(lMzdyVypocet)

        For Each objDieta As tPamRodina In xpcDieta

          ' Skipped children get no record and add nothing to the caps or DBmin, yet they still
          ' count in iPocetDiet for the percentage band.
          If objDieta.PoberaObedyZadarmo Then Continue For

          Dim objRodinaVypocet = DajNovyZaznamRodinaVypocet(objDieta, lPracPomer)
          Dim iVekDietata As Integer = DatoveFunkciePAM.DajVekDietata(objDieta.DatumNarodenia.Date, Rok, Mesiac)
          objRodinaVypocet.VekDietata = iVekDietata
          objRodinaVypocet.DanovyBonus = True

          ' DBmin collects the per-child amounts from DajDanovyBonusNaDieta202207.
          DBmin += DajDanovyBonusNaDieta202207(objDieta, iVekDietata)
          ' If gross wage is below DanovyBonusMinDanZakl, DBmin is reset on every pass, so it ends
          ' the loop at zero and the minimum method cannot win.
          If Not (lMzdyVypocet.HrubaMzda >= PamNastaveniaGlobal.DanovyBonusMinDanZakl) Then
            DBmin = 0
          End If

          ' An age value of 6 or PamCas_SprevadzanieClenaRodiny adds 70 to the cap sum; any other
          ' value adds 40.
          If iVekDietata = 6 OrElse iVekDietata = PamCas_SprevadzanieClenaRodiny Then
            DBMaxpreVsetkyDeti += 70
          Else
            DBMaxpreVsetkyDeti += 40
          End If

          If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
            DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
          End If
          DictPamRodinaVypocet.Item(lPracPomer.Oid).Add(objRodinaVypocet)
        Next

        Select Case iPocetDiet
          Case 1
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre1Dieta / 100), 2, MidpointRounding.AwayFromZero)
          Case 2
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre2Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case 3
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre3Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case 4
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre4Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case 5
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre5Deti / 100), 2, MidpointRounding.AwayFromZero)
          Case Else
            DBzCZD = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre6Deti / 100), 2, MidpointRounding.AwayFromZero)
        End Select

        If DBMaxpreVsetkyDeti < DBzCZD Then DBmaxCiastky = DBMaxpreVsetkyDeti Else DBmaxCiastky = DBzCZD
        ' The minimum wins only when strictly greater; a tie takes the capped amount and the Nový
        ' method.
        If DBmin > DBmaxCiastky Then
          lBonus = DBmin
          lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Pôvodný
        Else
          lBonus = DBmaxCiastky
          lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Nový
        End If
        lMzdyVypocet.PocetDetiPreDB = iPocetDiet
        lMzdyVypocet.PovodnyVypocetDB = DBmin
        lMzdyVypocet.NovyDBmaxCiastky = DBMaxpreVsetkyDeti
        lMzdyVypocet.NovyDBzCZD = DBzCZD
      Else
        ' Below DanovyBonusMinDanZakl nothing is added, and lBonus keeps the value it came in
        ' with.
        If PamNastaveniaGlobal.DanovyBonusMinDanZakl <= lMzdyVypocet.HrubaMzda Then
          ' Reads the employee's Rodina collection and applies the same window filter in memory
          ' instead of through a query.
          For Each objDieta As tPamRodina In lPracPomer.Zamestnanec.Rodina
            If objDieta.DanovyBonus AndAlso
             objDieta.TypOsoby = enumTypOsoby.Dieťa AndAlso
             objDieta.BonusOd < New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1) AndAlso
             (objDieta.BonusDo = Nothing OrElse objDieta.BonusDo >= New Date(Rok, Mesiac, 1)) Then
              ' If the first day of the month falls after the 25th birthday, the bonus ends on
              ' that birthday and a notice is written. Otherwise the child's amount is added
              ' through DajDanovyBonusNaDieta, which receives the running lBonus and returns the
              ' new total.
              If (New Date(Rok, Mesiac, 1) - objDieta.DatumNarodenia.AddYears(PamCas_Absencia)).TotalDays > 0 Then
                objDieta.BonusDo = objDieta.DatumNarodenia.AddYears(PamCas_Absencia)
                ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Dovŕšený vek 25 rokov! Zastavenie výplaty daňového bonusu", False, "")
              Else
                lBonus = DajDanovyBonusNaDieta(lPracPomer, lBonus, objDieta)
              End If
            End If
          Next
        End If
      End If
    End If

  End Sub

  ''' <summary>
  ''' Ends the bonus of matched children who turned 18 before the current month and still have no
  ''' end date. It writes a notice for each one and commits the changes in its own unit of work.
  ''' </summary>
  Private Sub VypniDanovyBonusDetomNad18(lPracPomer As tPamPracovnyPomer)
    Using uow As New UnitOfWorkEcoSun(EditUOW.AplikaciaDataEcoSun)
      Dim xpc = New XPCollection(uow, GetType(tPamRodina),
                                 CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=? And 
                                                            {NameOf(tPamRodina.DanovyBonus)}=? And 
                                                            {NameOf(tPamRodina.TypOsoby)}=? And 
                                                            {NameOf(tPamRodina.BonusOd)}<? And 
                                                            (IsNull({NameOf(tPamRodina.BonusDo)}) Or {NameOf(tPamRodina.BonusDo)}>=?)",
                                                        lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa,
                                                        New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1),
                                                        New Date(Rok, Mesiac, 1)))
      For Each objDieta As tPamRodina In xpc
        ' The BonusDo = Nothing check keeps a child who already has an end date from being changed
        ' or reported again.
        If (New Date(Rok, Mesiac, 1) - objDieta.DatumNarodenia.AddYears(PamCas_KlzaveVolno)).TotalDays > 0 AndAlso
           objDieta.BonusDo = Nothing Then
          ' The end date is a fixed constant, not the 18th birthday.
          objDieta.BonusDo = New Date(2024, 12, 31)
          ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Dovŕšený vek 18 rokov! Zastavenie výplaty daňového bonusu", False, "")
        End If
      Next
      uow.CommitChanges()
    End Using
  End Sub

  ''' <summary>
  ''' For each matched child who turned 25 before the first day of the month, BonusDo is set to the
  ''' 25th birthday and a notice is written. Unlike the 18 variant, an existing BonusDo is
  ''' overwritten. All changes are committed together at the end.
  ''' </summary>
  Private Sub VypniDanovyBonusDetomNad25(lPracPomer As tPamPracovnyPomer)
    Using uow As New UnitOfWorkEcoSun(EditUOW.AplikaciaDataEcoSun)
      Dim xpc = New XPCollection(uow, GetType(tPamRodina),
                                 CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=? And 
                                                            {NameOf(tPamRodina.DanovyBonus)}=? And 
                                                            {NameOf(tPamRodina.TypOsoby)}=? And 
                                                            {NameOf(tPamRodina.BonusOd)}<? And 
                                                            (IsNull({NameOf(tPamRodina.BonusDo)}) Or {NameOf(tPamRodina.BonusDo)}>=?)",
                                                        lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa,
                                                        New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1),
                                                        New Date(Rok, Mesiac, 1)))
      For Each objDieta As tPamRodina In xpc
        If (New Date(Rok, Mesiac, 1) - objDieta.DatumNarodenia.AddYears(PamCas_Absencia)).TotalDays > 0 Then
          objDieta.BonusDo = objDieta.DatumNarodenia.AddYears(PamCas_Absencia)
          ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Dovŕšený vek 25 rokov! Zastavenie výplaty daňového bonusu", False, "")
        End If
      Next
      uow.CommitChanges()
    End Using
  End Sub

  ''' <summary>
  ''' Returns one child's minimum bonus from the global DanovyBonus. An age value of 6 gives double
  ''' the amount, 15 gives 1.85 times rounded to cents, and any other value gives the base amount.
  ''' With DanovyBonus 40 this is 80, 74 or 40.
  ''' </summary>
  Private Function DajDanovyBonusNaDieta202207(ByRef in_Dieta As tPamRodina, in_Vekdietata As Integer) As Decimal
    Dim Sucet As Decimal = 0
    Dim DanovyBonusNaDeti As Decimal = PamNastaveniaGlobal.DanovyBonus * 2
    Dim DanovyBonusNaDeti18_25 As Decimal = Math.Round(PamNastaveniaGlobal.DanovyBonus * 1.85D, 2, MidpointRounding.AwayFromZero)
    Dim DanovyBonusNaDeti_ostatne As Decimal = PamNastaveniaGlobal.DanovyBonus

    If in_Vekdietata = 6 Then
      Sucet += DanovyBonusNaDeti
    ElseIf in_Vekdietata = 15 Then
      ' For an age value of 15, a child with PoberaObedyZadarmo contributes nothing.
      If in_Dieta.PoberaObedyZadarmo Then
      Else
        Sucet += DanovyBonusNaDeti18_25
      End If
    Else
      Sucet += DanovyBonusNaDeti_ostatne
    End If
    Return Sucet
  End Function

  ''' <summary>
  ''' Builds the per-month record for one child, copying its bonus window and stamping the current
  ''' Rok and Mesiac. The caller must add the record to DictPamRodinaVypocet, because nothing here
  ''' stores it.
  ''' </summary>
  Private Function DajNovyZaznamRodinaVypocet(lDieta As tPamRodina, ByRef lPracPomer As tPamPracovnyPomer) As PamRodinaVypocet

    Dim vRodinaVypocet As New PamRodinaVypocet With {.BonusOd = lDieta.BonusOd,
                                                     .BonusDo = lDieta.BonusDo,
                                                     .Mesiac = Mesiac,
                                                     .PracovnyPomer = lPracPomer,
                                                     .Rodina = lDieta,
                                                     .Rok = Rok}

    Return vRodinaVypocet
  End Function

End Class
