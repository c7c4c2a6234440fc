' Computes health-insurance parts of a monthly payroll run: the insured days of an employment
' within a month, the health-insurance scope code for agreement workers based on health state, and
' the reconciliation of health contributions summed across all of an employee's employments onto
' one calculation record. It also finds the payroll item definition valid for a month and the
' number of days in a month. The methods read the shared Rok and Mesiac fields for the processed
' month. The reconciliation works on the employee's DictPamMzdyVypocet entries, keyed by
' employment Oid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports System.Runtime.Caching

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Counts the calendar days of the month that the employment covers, including both ends. For
    ''' March 2024 with a start on 10 March and no end, it counts 10 to 31, which is 22 days. A
    ''' start after the month gives 0.
    ''' </summary>
    Private Function DajDniZdravotnehoPoistenia(in_PracPomer As tPamPracovnyPomer, in_Mesiac As Integer, in_rok As Integer) As Integer
#Region "filter pre interval"
        Dim DatumDo, DatumOd As DateTime

        DatumOd = New DateTime(in_rok, in_Mesiac, 1)
        DatumDo = DatumOd.AddMonths(1).AddDays(-1)
        If in_PracPomer.Zaciatok > DatumOd AndAlso in_PracPomer.Zaciatok <= DatumDo Then
            DatumOd = in_PracPomer.Zaciatok
        ElseIf in_PracPomer.Zaciatok > DatumOd AndAlso in_PracPomer.Zaciatok > DatumDo Then
            Return 0
        End If
        ' An end before the month start makes the day difference negative. An end of 15 February
        ' against 1 March gives -14 + 1 = -13, which is then clamped to 0.
        If IsNothing(in_PracPomer.Koniec) = False AndAlso in_PracPomer.Koniec < DatumDo Then
            DatumDo = CDate(in_PracPomer.Koniec)
        End If
#End Region

        Dim lPocetDni As Integer

        lPocetDni = CInt(DateDiff(DateInterval.Day, DatumOd, DatumDo)) + 1
        If lPocetDni < 0 Then lPocetDni = 0
        Return lPocetDni
    End Function

    ''' <summary>
    ''' Sets the rozsahZP field to "0" (no health contribution) or "1" according to the kind of
    ''' agreement and the health state. The optional in_ZdravotnyStav overrides the master-data
    ''' state only in the final Else branch, because the earlier checks read
    ''' in_kmenParam.ZdravotnyStav directly.
    ''' </summary>
    Private Sub DohodariNastavenieZP(ByRef in_rozsahSP() As String, in_param As tPamPracovnyPomerParametre,
                                     in_kmenParam As tPamKmenParametre, Optional in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený)
        Dim lZdravotnyStav As enumZdravotnyStav = in_kmenParam.ZdravotnyStav

        If in_ZdravotnyStav <> enumZdravotnyStav.Neurčený Then
            lZdravotnyStav = in_ZdravotnyStav
        End If
        ' Reference date is the first day of the processed month, or the employment start if that
        ' is later. A health state valid before this date switches contributions off.
        Dim od As New DateTime(Rok, Mesiac, 1)
        If in_param.Rodic.Zaciatok > od Then
            od = in_param.Rodic.Zaciatok
        End If


        If in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
            rozsahZP = "0"
        ElseIf in_kmenParam.ZdravotnyStav <> enumZdravotnyStav.Neurčený AndAlso
               in_kmenParam.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod AndAlso
               in_kmenParam.ZdravotnyStav <> enumZdravotnyStav.Poberateľ_výsluhového_dôchodku AndAlso
               in_kmenParam.ZdravotnyStavOdZP < od Then
            rozsahZP = "0"
        ElseIf in_kmenParam.ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek AndAlso
               in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
            rozsahZP = "0"
        ElseIf in_kmenParam.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek AndAlso
               in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
            rozsahZP = "0"
        Else

            If lZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or
                 lZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou Then
                rozsahZP = "0"
            ElseIf lZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca Then

            ElseIf lZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent OrElse
                   lZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent Then
                rozsahZP = "0"
            Else

                ' Checks whether the employee type appears in the pipe-separated list. These
                ' cooperative member types never receive scope "1" for a service pension.
                If IsNothing(in_param.DruhRLFO) = False AndAlso
                   "ZECD2N|ZECD1N|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
                    'zamestnanec je spolupracujuci clen druzstva
                Else
                    If lZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku Then
                        rozsahZP = "1"
                    End If
                End If

            End If

            If New DateTime(Rok, Mesiac, 1) >= New DateTime(2018, 7, 1) Then
                If lZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca Then
                    rozsahZP = "0"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks one calculation record of the employee: the first one flagged Prvy, or otherwise the
    ''' last one visited. It then recomputes health contributions from the bases summed over all
    ''' employments and adds the difference against what was already charged onto that record.
    ''' </summary>
    Private Sub KontrolaZdravotnehoPoistenia(in_Zamestnanec As Guid, lZamestnanec As tPamKmen, lOdvodyDoZdravPoistovne As tZdravPoistovnaOdvody)
        Dim lOid As Guid
        Dim lPamMzdyVypocet As New PamMzdyVypocet
        For lPamMzdyVypocetX As Integer = 0 To DictPamMzdyVypocet(in_Zamestnanec).Keys.Count - 1
            lOid = DictPamMzdyVypocet(in_Zamestnanec).Keys(lPamMzdyVypocetX)
            Dim lPracPom As tPamPracovnyPomer
            lPracPom = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", lOid)), tPamPracovnyPomer)
            lPamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).Item(lOid)
            lPamMzdyVypocet.ZahranicnaLegislativa = lPracPom.Parametre.PodlaZahrLegislativy
            If IsNothing(lPamMzdyVypocet) Then
                ' When no record exists, the basic payroll components are computed, and the record
                ' is re-read only if that call returns 0.
                If VypocetZakladnychMzdovychZloziek(lPracPom) = 0 Then
                    lPamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec).Item(lOid)
                    lPamMzdyVypocet.ZahranicnaLegislativa = lPracPom.Parametre.PodlaZahrLegislativy
                End If
            End If
            If IsNothing(lPamMzdyVypocet) Then Continue For

            If lPamMzdyVypocet.Prvy = True Then
                lPamMzdyVypocet.ZahranicnaLegislativa = lPracPom.Parametre.PodlaZahrLegislativy
                Exit For
            End If
        Next

        ' Records under foreign legislation keep their per-employment contributions unchanged.
        If IsNothing(lPamMzdyVypocet) = False AndAlso lPamMzdyVypocet.ZahranicnaLegislativa = False Then

            'pre vsetky p4 vypocet zdravotnej upravim odosta kolko sme odviedli
            Dim lOstatnePracPomer = (From lpp In DictPamMzdyVypocet(in_Zamestnanec) Order By lpp.Value.VymeriavaciZakladZP Descending
                                Select lpp.Key, lpp.Value.VymeriavaciZakladZP, lpp.Value.VymeriavaciZakladZPztel, lpp.Value.ZdravotnePoistenieZamestnanec, lpp.Value.DopocetDoMinPreZPZnec, lpp.Value.ZdravotnePoistenieZamestnavatel)

            ' The bases and charged amounts are totals over every employment of the employee, so
            ' the sort order has no effect on them.
            Dim lVypocitanyOdvodZdravZam As Decimal = lOstatnePracPomer.Sum(Function(x) x.VymeriavaciZakladZP)
            Dim lVypocitanyOdvodZdravZamZtel As Decimal = lOstatnePracPomer.Sum(Function(x) x.VymeriavaciZakladZPztel)
            Dim lOdviedliZamestnanec As Decimal = lOstatnePracPomer.Sum(Function(x) x.ZdravotnePoistenieZamestnanec)
            Dim lOdviedliZamestnavatel As Decimal = lOstatnePracPomer.Sum(Function(x) x.ZdravotnePoistenieZamestnavatel)
            Dim lDopocetDoMinPreZPZnec As Decimal = lOstatnePracPomer.Sum(Function(x) x.DopocetDoMinPreZPZnec)

            Dim lDoplatokZamestnanec As Decimal = 0
            Dim lDoplatokZamestnavatel As Decimal = 0
            'prichadzam o znizenu sadzbu
            Select Case lZamestnanec.PamKmenParametre.ZdravotnyStav
                Case enumZdravotnyStav.Predčasný_starobný_dôchodca, enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent,
                 enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                    lDoplatokZamestnavatel = lVypocitanyOdvodZdravZamZtel * lOdvodyDoZdravPoistovne.OdvodZamestnavatelZnizeny
                    lDoplatokZamestnanec = lVypocitanyOdvodZdravZam * lOdvodyDoZdravPoistovne.OdvodZamestnanecZnizeny
                Case Else
                    lDoplatokZamestnavatel = lVypocitanyOdvodZdravZamZtel * lOdvodyDoZdravPoistovne.OdvodZamestnavatel
                    lDoplatokZamestnanec = lVypocitanyOdvodZdravZam * lOdvodyDoZdravPoistovne.OdvodZamestnanec
            End Select

            ' The product is floored and divided by 100. A base of 1234.56 at a rate of 4 gives
            ' 4938.24, floored to 4938, which gives 49.38. Only the employee amount is clamped at
            ' zero.
            lDoplatokZamestnavatel = Math.Floor(lDoplatokZamestnavatel) / 100
            lDoplatokZamestnanec = Math.Floor(lDoplatokZamestnanec) / 100
            If lDoplatokZamestnanec < 0 Then lDoplatokZamestnanec = 0

            Dim lRozdielZdravZam As Decimal = 0
            Dim lRozdielZdravZztel As Decimal = 0

            ' Only the difference is added to the chosen record, so the sum over all employments
            ' then equals the contribution on the combined base. For example, if 30.00 was charged
            ' and 31.50 is due, the record gets 1.50 more.
            If lDoplatokZamestnanec <> lOdviedliZamestnanec Then
                lRozdielZdravZam = lDoplatokZamestnanec - lOdviedliZamestnanec
                lPamMzdyVypocet.ZdravotnePoistenieZamestnanec += lRozdielZdravZam
            End If

            If lDoplatokZamestnavatel <> lOdviedliZamestnavatel Then
                lRozdielZdravZztel = lDoplatokZamestnavatel - lOdviedliZamestnavatel
                lPamMzdyVypocet.ZdravotnePoistenieZamestnavatel += lRozdielZdravZztel
            End If

            If lRozdielZdravZam <> 0 OrElse lRozdielZdravZztel <> 0 Then
                DictPamMzdyVypocet(in_Zamestnanec).Item(lOid) = lPamMzdyVypocet
            End If

        End If

    End Sub


    ''' <summary>
    ''' Returns the newest definition for the code whose PlatnostOd is on or before the first day of
    ''' the month, or Nothing if there is none. A year or month of 0 falls back to Rok or Mesiac.
    ''' Without a unit of work, the definitions are read from dc_DefiniciaMzdovaPolozka. Otherwise
    ''' they are queried through the given unit of work.
    ''' </summary>
    Public Function VytvorAktualnuDefiniciuMzdovejPolozky(in_Kod As String, Optional in_Uow As UnitOfWorkEcoSun = Nothing, Optional in_Rok As Integer = 0, Optional in_Mesiac As Integer = 0) As tDefiniciaMzdovaPolozka
        Dim lKod As String = in_Kod
        Dim lPlatnostK As Date = New Date(IIf(in_Rok = 0, Rok, in_Rok), IIf(in_Mesiac = 0, Mesiac, in_Mesiac), 1)
        Dim ldMPDef As List(Of tDefiniciaMzdovaPolozka) = Nothing
        If IsNothing(in_Uow) Then
            ldMPDef = (From a In dc_DefiniciaMzdovaPolozka Where (a.Kod = lKod And a.PlatnostOd <= lPlatnostK) Select a Order By a.PlatnostOd Descending).Take(1).ToList
        Else
            ldMPDef = (From a In New XPQuery(Of tDefiniciaMzdovaPolozka)(in_Uow) Where (a.Kod = lKod And a.PlatnostOd <= lPlatnostK) Select a Order By a.PlatnostOd Descending).Take(1).ToList
        End If

        If ldMPDef.Count > 0 Then
            Return ldMPDef(0)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes the day before the first day of the following month. For February 2024, 1 March minus
    ''' one day gives 29.
    ''' </summary>
    Public Function DajPocetKalendarnychDniVMesiaci(in_Mesiac As Integer, in_Rok As Integer) As Integer
        Dim laktDate As Date = New Date(in_Rok, in_Mesiac, 1)
        laktDate = laktDate.AddMonths(1)
        laktDate = laktDate.AddDays(-1)
        Return laktDate.Day
    End Function


End Class
