' Fills period-dependent parameter values into a settings structure and computes figures used for
' statistics. KontrolaNastaveniaPamGlobal picks a block of fixed values from the year-month period
' held in the unit of work's ROT data. NastavNacitanieVykazov reads and updates flags on the first
' tPamPracovneParametre record inside its own unit of work, then commits. The remaining functions
' sum amounts over tSocPoistovna records, return fixed amounts by period, and average a per-day
' count of contracts minus absences, returned through the first element of the array the caller
' passes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable
#Region "Kontrola nastaveni parametrov paragrafy"
    ''' <summary>
    ''' Writes its values straight into the caller's pamNastaveniaGlobal. Periods before 202401
    ''' match no branch and leave the structure untouched.
    ''' </summary>
    Public Shared Sub KontrolaNastaveniaPamGlobal(ByRef pamNastaveniaGlobal As tNastaveniaPamGlobal, ByRef editUOW As UnitOfWorkEcoSun)
        ' With no unit of work there is no period to test, so the settings are left exactly as
        ' passed in.
        If editUOW Is Nothing Then Return

        ' The period is compared as a year*100+month integer. For example, March 2025 gives
        ' 202503, which fails the 202601 test and takes the 202501 branch. The branches must stay
        ' in descending order, because the first matching lower bound wins.
        Dim lRokMesiac As Integer = editUOW.AplikaciaData.ROT.ObdobieRokMesiac

        If lRokMesiac >= 202601 Then
            pamNastaveniaGlobal.MinimalnaMzda = 915
            pamNastaveniaGlobal.MinHodinovaTarifa = 5.259D
            pamNastaveniaGlobal.Rezim1Hod = 40
            pamNastaveniaGlobal.Rezim2Hod = 38.75D
            pamNastaveniaGlobal.Rezim3Hod = 37.5D
            pamNastaveniaGlobal.ZvysitPriemZarobok = True
            pamNastaveniaGlobal.StupNarocKoef1 = 1
            pamNastaveniaGlobal.StupNarocKoef2 = 1.2D
            pamNastaveniaGlobal.StupNarocKoef3 = 1.4D
            pamNastaveniaGlobal.StupNarocKoef4 = 1.6D
            pamNastaveniaGlobal.StupNarocKoef5 = 1.8D
            pamNastaveniaGlobal.StupNarocKoef6 = 2
            pamNastaveniaGlobal.TyzdenPracUvazok = 40
            pamNastaveniaGlobal.MaxPocDniPlateneVolno = 7
            pamNastaveniaGlobal.MaxPocDniSCR = 7
            ' This is 14 here, while the 2025 and 2024 blocks set it to 7. NahradaPrijmuPocDniZam
            ' likewise moves from 10 to 14.
            pamNastaveniaGlobal.MaxPocDniSCR14dni = 14
            pamNastaveniaGlobal.OdpocitatelneMinimum = 497.23D
            pamNastaveniaGlobal.MaximalnyDVZ = 100.2083D
            pamNastaveniaGlobal.NahradaPrijmuPocDniZam = 14
            pamNastaveniaGlobal.NahradaPrijmuPrve3Dni = 25
            pamNastaveniaGlobal.NahradaPrijmuDalsieDni = 55
            pamNastaveniaGlobal.OslobPoistDo18Rok = 200
            pamNastaveniaGlobal.OslobPoistDo26Rok = 200
            pamNastaveniaGlobal.MaxVyskaOPpreZP = 380
            pamNastaveniaGlobal.MaxVyskaPreDNO = 731.64D


            ' These five fields act as floors: a stored value is raised to the minimum only when
            ' it is lower, so a higher value configured elsewhere survives. The floors match 50%,
            ' 100%, 40%, 20% and 20% of MinHodinovaTarifa 5.259, rounded up, e.g. 5.259*0.4 =
            ' 2.1036 gives 2.11.
            If pamNastaveniaGlobal.PriplatokSobota < 2.63 Then pamNastaveniaGlobal.PriplatokSobota = 2.63
            If pamNastaveniaGlobal.PriplatokNedela < 5.26 Then pamNastaveniaGlobal.PriplatokNedela = 5.26
            If pamNastaveniaGlobal.PriplatokNocnaSmena < 2.11D Then pamNastaveniaGlobal.PriplatokNocnaSmena = 2.11D
            If pamNastaveniaGlobal.PriplatokPohotovost < 1.06 Then pamNastaveniaGlobal.PriplatokPohotovost = 1.06
            If pamNastaveniaGlobal.StazeneProstredie < 1.06D Then pamNastaveniaGlobal.StazeneProstredie = 1.06D
            ' The percentage fields are filled only when still zero. Any nonzero value, even one
            ' below the default, is kept.
            If pamNastaveniaGlobal.PriplatokSviatokPercento = 0 Then pamNastaveniaGlobal.PriplatokSviatokPercento = 100
            If pamNastaveniaGlobal.PercentoKurzArbeit = 0 Then pamNastaveniaGlobal.PercentoKurzArbeit = 60
            If pamNastaveniaGlobal.PoveternostneVplyvy = 0 Then pamNastaveniaGlobal.PoveternostneVplyvy = 60
        ElseIf lRokMesiac >= 202501 Then
            pamNastaveniaGlobal.MinimalnaMzda = 816
            pamNastaveniaGlobal.MinHodinovaTarifa = 4.69D
            pamNastaveniaGlobal.Rezim1Hod = 40
            pamNastaveniaGlobal.Rezim2Hod = 38.75D
            pamNastaveniaGlobal.Rezim3Hod = 37.5D
            pamNastaveniaGlobal.ZvysitPriemZarobok = True
            pamNastaveniaGlobal.StupNarocKoef1 = 1
            pamNastaveniaGlobal.StupNarocKoef2 = 1.2D
            pamNastaveniaGlobal.StupNarocKoef3 = 1.4D
            pamNastaveniaGlobal.StupNarocKoef4 = 1.6D
            pamNastaveniaGlobal.StupNarocKoef5 = 1.8D
            pamNastaveniaGlobal.StupNarocKoef6 = 2
            pamNastaveniaGlobal.TyzdenPracUvazok = 40
            pamNastaveniaGlobal.MaxPocDniPlateneVolno = 7
            pamNastaveniaGlobal.MaxPocDniSCR = 7
            pamNastaveniaGlobal.MaxPocDniSCR14dni = 7
            pamNastaveniaGlobal.OdpocitatelneMinimum = 479.48D
            pamNastaveniaGlobal.NahradaPrijmuPocDniZam = 10
            pamNastaveniaGlobal.MaximalnyDVZ = 94.0274D
            pamNastaveniaGlobal.NahradaPrijmuPrve3Dni = 25
            pamNastaveniaGlobal.NahradaPrijmuDalsieDni = 55
            pamNastaveniaGlobal.OslobPoistDo18Rok = 200
            pamNastaveniaGlobal.OslobPoistDo26Rok = 200
            pamNastaveniaGlobal.MaxVyskaOPpreZP = 380
            pamNastaveniaGlobal.MaxVyskaPreDNO = 731.64D

            ' For 2025 the floors are exact fractions of MinHodinovaTarifa 4.69: 4.69*0.5 = 2.345,
            ' 4.69*0.4 = 1.876, 4.69*0.2 = 0.938.
            If pamNastaveniaGlobal.PriplatokSobota < 2.345 Then pamNastaveniaGlobal.PriplatokSobota = 2.345
            If pamNastaveniaGlobal.PriplatokNedela < 4.69 Then pamNastaveniaGlobal.PriplatokNedela = 4.69
            If pamNastaveniaGlobal.PriplatokNocnaSmena < 1.876D Then pamNastaveniaGlobal.PriplatokNocnaSmena = 1.876D
            If pamNastaveniaGlobal.PriplatokPohotovost < 0.938 Then pamNastaveniaGlobal.PriplatokPohotovost = 0.938
            If pamNastaveniaGlobal.StazeneProstredie < 0.938D Then pamNastaveniaGlobal.StazeneProstredie = 0.938D
            If pamNastaveniaGlobal.PriplatokSviatokPercento = 0 Then pamNastaveniaGlobal.PriplatokSviatokPercento = 100
            If pamNastaveniaGlobal.PercentoKurzArbeit = 0 Then pamNastaveniaGlobal.PercentoKurzArbeit = 60
            If pamNastaveniaGlobal.PoveternostneVplyvy = 0 Then pamNastaveniaGlobal.PoveternostneVplyvy = 60
        ElseIf lRokMesiac >= 202401 Then
            ' Unlike the two newer periods, this block sets no floors or defaults for the
            ' supplement and percentage fields, so they stay as the caller left them.
            pamNastaveniaGlobal.MinimalnaMzda = 750
            pamNastaveniaGlobal.MinHodinovaTarifa = 4.31D
            pamNastaveniaGlobal.Rezim1Hod = 40
            pamNastaveniaGlobal.Rezim2Hod = 38.75D
            pamNastaveniaGlobal.Rezim3Hod = 37.5D
            pamNastaveniaGlobal.ZvysitPriemZarobok = True
            pamNastaveniaGlobal.StupNarocKoef1 = 1
            pamNastaveniaGlobal.StupNarocKoef2 = 1.2D
            pamNastaveniaGlobal.StupNarocKoef3 = 1.4D
            pamNastaveniaGlobal.StupNarocKoef4 = 1.6D
            pamNastaveniaGlobal.StupNarocKoef5 = 1.8D
            pamNastaveniaGlobal.StupNarocKoef6 = 2
            pamNastaveniaGlobal.TyzdenPracUvazok = 40
            pamNastaveniaGlobal.MaxPocDniPlateneVolno = 7
            pamNastaveniaGlobal.MaxPocDniSCR = 7
            pamNastaveniaGlobal.MaxPocDniSCR14dni = 7
            pamNastaveniaGlobal.OdpocitatelneMinimum = 470.54D
            pamNastaveniaGlobal.NahradaPrijmuPocDniZam = 10
            pamNastaveniaGlobal.MaximalnyDVZ = 85.7425D
            pamNastaveniaGlobal.NahradaPrijmuPrve3Dni = 25
            pamNastaveniaGlobal.NahradaPrijmuDalsieDni = 55
            pamNastaveniaGlobal.OslobPoistDo18Rok = 200
            pamNastaveniaGlobal.OslobPoistDo26Rok = 200
            pamNastaveniaGlobal.MaxVyskaOPpreZP = 380
            pamNastaveniaGlobal.MaxVyskaPreDNO = 731.64D
        End If
    End Sub

#End Region

#Region "Funkcie pre statistiku"
    ''' <summary>
    ''' Adds VratCiastkuSocialne for every tSocPoistovna record the collection loads in in_Uow,
    ''' passing the same month, year, criteria and irregular flag each time, with False as the last
    ''' argument. An empty collection yields 0.
    ''' </summary>
    Public Shared Function PoistneSpoluSocialnaPoistovna(in_Uow As UnitOfWorkEcoSun, in_Mesiac As Integer, in_Rok As Integer, in_ZaHS As CriteriaOperator, Optional in_Nepravidelny As Boolean = False) As Decimal

        PoistneSpoluSocialnaPoistovna = 0

        Dim pXPCollection As New XPCollectionSun(Of tSocPoistovna)(in_Uow)

        Dim pXPCollectionEnum As IEnumerator(Of tSocPoistovna) = Nothing

        ' Skips creating an enumerator when nothing was loaded. The result then stays at the 0 set
        ' above.
        If pXPCollection.Count > 0 Then
            Dim lSP As tSocPoistovna = Nothing
            Try
                pXPCollectionEnum = pXPCollection.GetEnumerator
                While pXPCollectionEnum.MoveNext
                    lSP = pXPCollectionEnum.Current
                    PoistneSpoluSocialnaPoistovna += VratCiastkuSocialne(in_Uow, lSP.Oid, in_Mesiac, in_Rok, in_ZaHS, in_Nepravidelny, False)
                End While
            Finally
                If pXPCollectionEnum IsNot Nothing Then
                    pXPCollectionEnum.Dispose()
                End If
            End Try
        End If
    End Function

    ''' <summary>
    ''' Steps once, at 202701. For example, 202612 gives 200 and 202701 gives 300.
    ''' </summary>
    Public Shared Function DajOOPpreSocialnuPoistovnu(in_RokMesiac As Integer) As Decimal

        Dim lVypocet As Decimal

        If in_RokMesiac >= 202701 Then
            lVypocet = 300
        Else
            lVypocet = 200
        End If

        Return lVypocet
    End Function

    ''' <summary>
    ''' The period argument is not read; every period gets 350.
    ''' </summary>
    Public Shared Function OslobodenaCiastkaZamSutaz(in_RokMesiac As Integer) As Decimal

        Return 350
    End Function
    ''' <summary>
    ''' Acts as a test-and-set on one flag per report type (1 to 4). It returns the flag's previous
    ''' value, but only while a matching report exists for the current ROT period and year. Unless
    ''' lIbaHodnota is set, the flag is then turned on, so a first call returns False and later
    ''' calls return True once the report exists. Any other code clears all four flags and returns
    ''' False.
    ''' </summary>
    Public Shared Function NastavNacitanieVykazov(ByRef lAplikaciaData As AplikaciaDataEcosun, lKtoreVykazy As Integer, Optional lIbaHodnota As Boolean = False) As Boolean
        NastavNacitanieVykazov = False
        ' Works in its own unit of work built from lAplikaciaData, so the commit below does not
        ' touch the caller's pending changes.
        Using lUnit As New UnitOfWorkEcoSun(lAplikaciaData)

            'nastav v parametroch
            Dim lDotazPPamParametre As New XPCollectionSun(Of tPamPracovneParametre)(lUnit)

            Dim lPamParam As tPamPracovneParametre = Nothing

            ' When no parameter record exists, one is created with all four flags off. It is
            ' persisted by the commit at the end even in lIbaHodnota mode.
            If lDotazPPamParametre.Count = 0 Then
                lPamParam = New tPamPracovneParametre(lUnit)
                With lPamParam
                    .PrepocitatOdvodyZP = False
                    .PrepocitatOdvodySP = False
                    .PrepocitatOdvodySPNep = False
                    .PrepocitatOdvodyZPDiv = False
                End With
            Else
                ' Only the first record in collection order is read or updated, even if several
                ' exist.
                lPamParam = lDotazPPamParametre(0)
            End If
            Select Case lKtoreVykazy
                Case 1
                    NastavNacitanieVykazov = lPamParam.PrepocitatOdvodyZP
                    If NastavNacitanieVykazov Then
                        ' The report is looked up by Mesiac equal to ROT.Obdobie and Rok equal to
                        ' the application year. Without such a record the stored flag alone cannot
                        ' make the result True.
                        Dim lVykaz As tVykazZdravotnaPoistovna = lUnit.FindObject(Of tVykazZdravotnaPoistovna)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tVykazZdravotnaPoistovna.Mesiac), NameOf(tVykazZdravotnaPoistovna.Rok)), lUnit.AplikaciaData.ROT.Obdobie, lUnit.AplikaciaData.ROT.AppRok.Rok.ToInteger))
                        If lVykaz Is Nothing Then NastavNacitanieVykazov = False
                    End If
                    ' The flag is set after its old value has been read, so this call still
                    ' reports the earlier state.
                    If Not lIbaHodnota Then lPamParam.PrepocitatOdvodyZP = True
                Case 2
                    NastavNacitanieVykazov = lPamParam.PrepocitatOdvodySP
                    If NastavNacitanieVykazov Then
                        Dim lVykaz As tVykazSocialnaPoistovna = lUnit.FindObject(Of tVykazSocialnaPoistovna)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tVykazZdravotnaPoistovna.Mesiac), NameOf(tVykazZdravotnaPoistovna.Rok)), lUnit.AplikaciaData.ROT.Obdobie, lUnit.AplikaciaData.ROT.AppRok.Rok.ToInteger))
                        If lVykaz Is Nothing Then NastavNacitanieVykazov = False
                    End If
                    If Not lIbaHodnota Then lPamParam.PrepocitatOdvodySP = True
                Case 3
                    NastavNacitanieVykazov = lPamParam.PrepocitatOdvodyZPDiv
                    If NastavNacitanieVykazov Then
                        Dim lVykaz As tVykazZdravotnaPoistovnaDividendy = lUnit.FindObject(Of tVykazZdravotnaPoistovnaDividendy)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tVykazZdravotnaPoistovnaDividendy.Mesiac), NameOf(tVykazZdravotnaPoistovnaDividendy.Rok)), lUnit.AplikaciaData.ROT.Obdobie, lUnit.AplikaciaData.ROT.AppRok.Rok.ToInteger))
                        If lVykaz Is Nothing Then NastavNacitanieVykazov = False
                    End If
                    If Not lIbaHodnota Then lPamParam.PrepocitatOdvodyZPDiv = True
                Case 4
                    NastavNacitanieVykazov = lPamParam.PrepocitatOdvodySPNep
                    If NastavNacitanieVykazov Then
                        Dim lVykaz As tVykazSocialnaPoistovnaNepravidelny = lUnit.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok)), lUnit.AplikaciaData.ROT.Obdobie, lUnit.AplikaciaData.ROT.AppRok.Rok.ToInteger))
                        If lVykaz Is Nothing Then NastavNacitanieVykazov = False
                    End If
                    If Not lIbaHodnota Then lPamParam.PrepocitatOdvodySPNep = True
                ' Resets every flag, so each later call for codes 1 to 4 returns False until that
                ' code has been called once without lIbaHodnota.
                Case Else
                    lPamParam.PrepocitatOdvodyZP = False
                    lPamParam.PrepocitatOdvodySP = False
                    lPamParam.PrepocitatOdvodyZPDiv = False
                    lPamParam.PrepocitatOdvodySPNep = False
            End Select

            ' Runs on every path, including read-only calls and the reset branch.
            lPamParam.Save()
            lUnit.CommitChanges()
        End Using
    End Function

    ''' <summary>
    ''' Puts into lVyp(0) the average, over the inclusive date range, of a daily figure: active
    ''' contracts with DruhZamestnania in the listed codes, minus absences of the listed kinds on
    ''' that day. lVyp must already have at least one element. Nothing-valued enum options and a
    ''' zero in_DoplnkovyKod add no filter.
    ''' </summary>
    Public Shared Sub NacitajStatistikuPoctyZamestnancov(ByRef lUow As UnitOfWorkEcoSun, ByRef lVyp() As Decimal, lDatumZaciatok As Date, lDatumKoniec As Date, Optional in_HsString As String = Nothing, Optional lPohlavie As enumPohlavie = Nothing, Optional lPrepocitanystav As Boolean = False, Optional lKategoria As enumKategoriaCinnostPam = Nothing, Optional lSkratenyPracCas As Boolean = False, Optional in_DoplnkovyKod As Integer = 0)
        Dim lPrepocet As Decimal = 0
        Dim lCelkomPrac As Decimal = 0
        Dim lMesiac As Integer = lDatumZaciatok.Month
        Dim lRok As Integer = lDatumZaciatok.Year
        ' The range counts both ends, so 1 to 31 March gives 31. If lDatumKoniec precedes
        ' lDatumZaciatok, the count is zero or negative, the loop does not run, and the division
        ' at the end has a zero or negative divisor.
        Dim lPocetDni As Integer = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, lDatumZaciatok, lDatumKoniec) + 1)
        Dim lDatum As Date = Nothing
        Dim lJeNadcasDen As Boolean = False
        Dim lPlanKalDni As tPlanovaciKalendarDni = Nothing
        For i As Integer = 0 To lPocetDni - 1
            lDatum = lDatumZaciatok.AddDays(i)
            lJeNadcasDen = False
            ' A planning calendar day with DruhSmeny -1 on this date marks the day the same way a
            ' weekend does.
            lPlanKalDni = lUow.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPlanovaciKalendarDni.OdDatum), NameOf(tPlanovaciKalendarDni.DruhSmeny)), lDatum, -1))
            If lPlanKalDni IsNot Nothing Then lJeNadcasDen = True
            If lDatum.DayOfWeek = DayOfWeek.Saturday Or lDatum.DayOfWeek = DayOfWeek.Sunday Then lJeNadcasDen = True
            ' On marked days the previous day's figure is reused instead of queried. For example,
            ' Friday 12 makes Saturday and Sunday count 12 as well. Because lPrepocet starts at 0,
            ' a range beginning on a weekend still queries its first day, and so does any marked
            ' day that follows a zero.
            If lJeNadcasDen = False Or lPrepocet = 0 Then
                Dim lWhereCriteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} <= ? And ({1} >= ? Or Isnull({2})) And {3}.{4} In('000','001','002','014')", NameOf(tPamPracovnyPomer.Zaciatok), NameOf(tPamPracovnyPomer.Koniec), NameOf(tPamPracovnyPomer.Koniec), NameOf(tPamPracovnyPomer.DruhZamestnania), NameOf(tPamPracovnyPomer.DruhZamestnania)), lDatum, lDatum)
                If Not String.IsNullOrEmpty(in_HsString) Then lWhereCriteria = CriteriaOperator.And(lWhereCriteria, DajCriteriaPreStrediskoZoString(in_HsString, String.Format("{0}.{1}.{2}", NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.HS), NameOf(tHS.Nazov))))
                ' Enum and integer options are tested as Booleans, so the filter applies only when
                ' the value is nonzero.
                If lPohlavie Then lWhereCriteria = CriteriaOperator.And(lWhereCriteria, CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tPamKmen.Pohlavie)), lPohlavie))
                If lKategoria Then lWhereCriteria = CriteriaOperator.And(lWhereCriteria, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=?", NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.PracovnaFunkcia), NameOf(tCisPracFunkciaPam.Kategoria)), lKategoria))

                ' A contract counts when its Koniec is on or after the day, but an absence counts
                ' only when its ObdobieDo is strictly after the day. An absence ending on that
                ' date is therefore not subtracted.
                Dim lWherecriteriaNep As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} <= ? And ({1} > ? Or Isnull({2})) And {3}.{4}.{5} IN('000','001','002','014')", NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.DruhZamestnania), NameOf(tPamPracovnyPomer.DruhZamestnania)), lDatum, lDatum)
                lWherecriteriaNep = CriteriaOperator.And(lWherecriteriaNep, CriteriaOperator.Parse(String.Format("{0} IN(4,5,3009,3010,1017,211,1014,1015,17,18,61,1086,221,72)", NameOf(tPamNepritomnost.DruhNepritomnosti)))) 'neberiem MD az vtedy ked mu to prislo ze chyba ESS koetad neberiem uz odmeny
                If Not String.IsNullOrEmpty(in_HsString) Then lWherecriteriaNep = CriteriaOperator.And(lWherecriteriaNep, DajCriteriaPreStrediskoZoString(in_HsString, String.Format("{0}.{1}.{2}.{3}", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.HS), NameOf(tHS.Nazov))))
                If lPohlavie Then lWherecriteriaNep = CriteriaOperator.And(lWherecriteriaNep, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=?", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tPamKmen.Pohlavie)), lPohlavie))
                If lKategoria Then lWherecriteriaNep = CriteriaOperator.And(lWherecriteriaNep, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}=?", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.PracovnaFunkcia), NameOf(tCisPracFunkciaPam.Kategoria)), lKategoria))

                ' This narrows only the contract query. The absence query keeps its other filters
                ' but not this one.
                If lSkratenyPracCas Then lWhereCriteria = CriteriaOperator.And(lWhereCriteria, CriteriaOperator.Parse(String.Format("{0}.{1}<{2}.{3}", NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodin), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodinZP))))

                If in_DoplnkovyKod Then
                    lWhereCriteria = CriteriaOperator.And(lWhereCriteria, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.StatisDoplnkovyKod)), in_DoplnkovyKod))
                    lWherecriteriaNep = CriteriaOperator.And(lWherecriteriaNep, CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.StatisDoplnkovyKod)), in_DoplnkovyKod))
                End If

                Dim lCriteriaPauz As CriteriaOperator = Nothing
                Dim lCriteriaPauzNep As CriteriaOperator = Nothing
                ' In plain mode each record counts 1. In the converted mode each record counts
                ' UvazokHodin/UvazokHodinZP, e.g. 20/40 adds 0.5.
                If lPrepocitanystav = False Then
                    lCriteriaPauz = CriteriaOperator.Parse("Count()")
                    lCriteriaPauzNep = CriteriaOperator.Parse("Count()")
                Else
                    lCriteriaPauz = CriteriaOperator.Parse(String.Format("Sum({0}.{1}/{2}.{3})", NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodin), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodinZP)))
                    lCriteriaPauzNep = CriteriaOperator.Parse(String.Format("Sum({0}.{1}.{2}/{3}.{4}.{5})", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodin), NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodinZP)))
                End If

                ' Excluding a zero UvazokHodinZP keeps the ratio in the Sum defined. The same
                ' filter also applies in count mode, so such records are never counted.
                lWhereCriteria = CriteriaOperator.And(lWhereCriteria, CriteriaOperator.Parse(String.Format("{0}.{1}<>?", NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodinZP)), 0))
                lWherecriteriaNep = CriteriaOperator.And(lWherecriteriaNep, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}<>?", NameOf(tPamNepritomnost.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.UvazokHodinZP)), 0))

                lPrepocet = lUow.Evaluate(GetType(tPamPracovnyPomer), lCriteriaPauz, lWhereCriteria)
                'pocet pauz
                lPrepocet -= lUow.Evaluate(GetType(tPamNepritomnost), lCriteriaPauzNep, lWherecriteriaNep)
            End If
            lCelkomPrac += lPrepocet
        Next
        ' Divides by all days in the range, including the marked days carried forward. For
        ' example, a total of 300 over 30 days gives 10.00, with midpoints rounded away from zero.
        lVyp(0) = Math.Round(lCelkomPrac / lPocetDni, 2, MidpointRounding.AwayFromZero)
    End Sub
#End Region
End Class
