' Part of the payroll calculation class: cooperative locks, a deductible amount for health
' insurance, health-insurance day counts and the health-insurance range for agreement workers.
' Locks are stamps of database time, period and host name on an employee's tPamKmen row or on the
' tPamZrazkyKonstanty row valid for the month. A stamp blocks others only while it is recent,
' belongs to the same period and came from a different host. The deduction reads either the
' in-memory dictionaries or stored rows, chosen by whether PushMesiac/PushRok match Rok/Mesiac.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace SelneRix.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Indexes into the per-employment arrays of DictPamCas, the time types whose hours count as
    ''' unworked days in the health-insurance deduction.
    ''' </summary>
    Private Const PamCas_NeplateneVolno As Integer = 19
    Private Const PamCas_Absencia As Integer = 25
    Private Const PamCas_AbsenciaBezKrateniaDovolenky As Integer = 26
    Private Const PamCas_AbsenciaKratenieDov2Dni As Integer = 27


    ''' <summary>
    ''' Keyed by employment Oid; each entry is an array indexed by time-type code whose inner arrays
    ''' are summed as hours.
    ''' </summary>
    Private DictPamCas As Dictionary(Of Guid, Decimal()())
    ''' <summary>
    ''' Keyed first by employee Oid, then by employment Oid, giving that employment's calculation
    ''' row for the month.
    ''' </summary>
    Private DictPamMzdyVypocet As Dictionary(Of Guid, Dictionary(Of Guid, PamMzdyVypocet))

    ''' <summary>
    ''' Globalne nastavenia pre mzdovu agendu PamNastaveniaGlobal
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal


    ''' <summary>
    ''' Returns Nothing when the lock was taken, otherwise the login that last changed the blocking
    ''' row.
    ''' </summary>
    Public Function ZamkniMzdyZamestnanec(ByVal in_ZamestnanecOid As Guid) As String
        Dim errorLoginUser As String = Nothing
        Using uowSecurity As New UnitOfWorkSelneRix(Me.AplikaciaData)
            Dim Kmen As tPamKmen = (From d As tPamKmen In New XPQuery(Of tPamKmen)(DirectCast(uowSecurity, Session)) Where d.Oid = in_ZamestnanecOid).Single
            ' Time comes from the database server through EditUOW, so every host compares stamps
            ' against one clock.
            Dim datetimenow As Date = Convert.ToDateTime(DirectCast(Me.EditUOW, Session).Evaluate(Of XPObjectType)(New FunctionOperator(FunctionOperatorType.Now), Nothing))
            ' An employee lock blocks only if stamped in the last 2 minutes for the same period,
            ' where the period is year followed by unpadded month, by another host name.
            If (Not IsNothing(Kmen)) AndAlso (Kmen.MzdyZamokDatum > datetimenow.AddMinutes(-2)) AndAlso (Kmen.MzdyZamokObdobie = Me.Rok.ToString & Me.Mesiac.ToString) AndAlso (Kmen.MzdyZamokUser <> System.Net.Dns.GetHostName) Then
                errorLoginUser = Kmen.LogZmenilLogin
            Else
                ' Also checks the newest record by PlatnostOd whose Oid matches, but the lock
                ' itself is written only to Kmen.
                Dim Zrazky = (From d As tPamZrazkyKonstanty In New XPQuery(Of tPamZrazkyKonstanty)(DirectCast(uowSecurity, Session)) Where d.Oid = in_ZamestnanecOid Order By d.PlatnostOd Descending _
                   Select d.MzdyZamokDatum, d.MzdyZamokObdobie, d.MzdyZamokUser, d.LogZmenilLogin).Take(1).ToList
                If Zrazky.Count > 0 AndAlso (Zrazky(0).MzdyZamokDatum > datetimenow.AddMinutes(-2)) AndAlso (Zrazky(0).MzdyZamokObdobie = Me.Rok.ToString & Me.Mesiac.ToString) AndAlso (Zrazky(0).MzdyZamokUser <> System.Net.Dns.GetHostName) Then
                    errorLoginUser = Zrazky(0).LogZmenilLogin
                Else
                    Kmen.MzdyZamokDatum = datetimenow
                    Kmen.MzdyZamokObdobie = Me.Rok.ToString & Me.Mesiac.ToString
                    Kmen.MzdyZamokUser = System.Net.Dns.GetHostName
                    Kmen.SaveAndCommit()
                End If
            End If
        End Using
        Return errorLoginUser
    End Function

    ''' <summary>
    ''' Clears the employee stamp; MinValue makes the time test in ZamkniMzdyZamostnanec fail at
    ''' once.
    ''' </summary>
    Public Sub OdomkniMzdyZamestnanec(ByVal in_ZamestnanecOid As Guid)
        Using uowSecurity As New UnitOfWorkSelneRix(Me.AplikaciaData)
            Dim Kmen As tPamKmen = uowSecurity.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_ZamestnanecOid))
            Kmen.MzdyZamokDatum = Date.MinValue
            Kmen.MzdyZamokObdobie = Nothing
            Kmen.MzdyZamokUser = Nothing
            Kmen.SaveAndCommit()
        End Using
    End Sub

    ''' <summary>
    ''' Returns Nothing on success, otherwise the host name holding the lock, unlike the employee
    ''' lock, which returns a login.
    ''' </summary>
    Public Function ZamkniVypocetMiezd() As String
        Dim errorLoginUser As String = Nothing
        Using uowSecurity As New UnitOfWorkSelneRix(Me.AplikaciaData)
            Dim datetimenow As Date = Convert.ToDateTime(DirectCast(Me.EditUOW, Session).Evaluate(Of XPObjectType)(New FunctionOperator(FunctionOperatorType.Now), Nothing))

            ' Any employee locked by another host within the last 10 minutes for this period
            ' blocks the whole run.
            Dim Kmen As tPamKmen = uowSecurity.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("MzdyZamokDatum>? And MzdyZamokObdobie=? And MzdyZamokUser<>?", datetimenow.AddMinutes(-10), Me.Rok.ToString & Me.Mesiac.ToString, System.Net.Dns.GetHostName))
            If (Not IsNothing(Kmen)) Then
                errorLoginUser = Kmen.MzdyZamokUser
            Else
                Dim ZamokCas As Date = datetimenow.AddMinutes(-10)
                ' The run lock is stored on the constants record valid on the first day of the
                ' month.
                Dim Konst As tPamZrazkyKonstanty = XpoSelneRixPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), DirectCast(Me.EditUOW, Session), New Date(Me.Rok, Me.Mesiac, 1), Nothing, Nothing)
                If (Not IsNothing(Konst)) AndAlso (Konst.MzdyZamokDatum > ZamokCas) AndAlso (Konst.MzdyZamokObdobie = Me.Rok.ToString & Me.Mesiac.ToString) AndAlso (Konst.MzdyZamokUser <> System.Net.Dns.GetHostName) Then
                    errorLoginUser = Konst.MzdyZamokUser
                Else
                    Konst.MzdyZamokDatum = datetimenow
                    Konst.MzdyZamokUser = System.Net.Dns.GetHostName
                    Konst.MzdyZamokObdobie = Me.Rok.ToString & Me.Mesiac.ToString
                    Konst.SaveAndCommit()
                End If
            End If
        End Using
        Return errorLoginUser
    End Function

    ''' <summary>
    ''' Resets the run stamp on the same constants record that ZamkniVypocetMiezd chose.
    ''' </summary>
    Public Sub OdomkniVypocetMiezd()
        Using uowSecurity As New UnitOfWorkSelneRix(Me.AplikaciaData)
            Dim Konst As tPamZrazkyKonstanty = XpoSelneRixPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), DirectCast(Me.EditUOW, Session), New Date(Me.Rok, Me.Mesiac, 1), Nothing, Nothing)
            Konst.MzdyZamokDatum = Date.MinValue
            Konst.MzdyZamokObdobie = Nothing
            Konst.MzdyZamokUser = Nothing
            Konst.SaveAndCommit()
        End Using
    End Sub

    ''' <summary>
    ''' Computes OPZP for one employment and writes it into the passed calculation row; it is
    ''' skipped when the parameter is off and reports a notice when weekly hours are zero, so the
    ''' per-day division is never reached.
    ''' </summary>
    Private Sub VypocitajOdpocitatelnuPolozkuPreZdravotnePoistenie(ByVal lUow As UnitOfWorkSelneRix, ByVal in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet)
        If Not in_PracPomer.Parametre.UplatOdpocPolozkaZP Then Exit Sub
        If in_PracPomer.Parametre.UvazokHodin = 0 Then ZapisOznameniaPriVypocte(in_PracPomer, Me.Rok, Me.Mesiac, "Zamestnanec namá na pracovnom pomere uvedený týždenný uväzok!", True, "") : Exit Sub


        Dim ValueAddToZdravotnePoistenie As Decimal = Decimal.Zero
        Dim MaxVyskaOPPreZP As Decimal = Me.PamNastaveniaGlobal.MaxVyskaOPpreZP

        Dim daysInMonth As Integer = DajPocetKalendarnychDniVMesiaci(Me.Mesiac, Me.Rok)
        ' Hours are turned into days using a five-day week: 40 weekly hours give 8 per day, so 16
        ' hours count 2 days; Convert.ToInt32 rounds, and 12 hours give 1.5, which rounds to 2.
        Dim neodpracovaneCasy As Integer = Convert.ToInt32(DictPamCas(in_PracPomer.Oid)(PamCas_NeplateneVolno).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        neodpracovaneCasy += Convert.ToInt32(DictPamCas(in_PracPomer.Oid)(PamCas_Absencia).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        neodpracovaneCasy += Convert.ToInt32(DictPamCas(in_PracPomer.Oid)(PamCas_AbsenciaBezKrateniaDovolenky).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        neodpracovaneCasy += Convert.ToInt32(DictPamCas(in_PracPomer.Oid)(PamCas_AbsenciaKratenieDov2Dni).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        neodpracovaneCasy += Convert.ToInt32(DictPamCas(in_PracPomer.Oid)(9).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))

        ' Days of the month before employment started count as unworked; a start on day 10 adds 9.
        If in_PracPomer.Zaciatok > New Date(Me.Rok, Me.Mesiac, 1) AndAlso in_PracPomer.Zaciatok < New Date(Me.Rok, Me.Mesiac, 1).AddMonths(1) Then  'zaciatok pracovneho pomeru je v akt mesiaci
            neodpracovaneCasy += in_PracPomer.Zaciatok.Day - 1
        End If
        ' Days after the end count too; an end on day 20 of a 30-day month adds 10, and an end on
        ' the last day adds 0.
        If in_PracPomer.Koniec > Date.MinValue AndAlso in_PracPomer.Koniec < New Date(Me.Rok, Me.Mesiac, 1).AddMonths(1) AndAlso in_PracPomer.Koniec >= New Date(Me.Rok, Me.Mesiac, 1) Then
            neodpracovaneCasy += daysInMonth - in_PracPomer.Koniec.Day
        End If


        Dim DDSAktualMesiacPP As Decimal
        Dim ZPsumaProvizia As Decimal

        ' Outside the pushed period the amounts are summed from stored rows in the database;
        ' inside it they come from the dictionaries.
        If Me.PushMesiac <> Me.Mesiac OrElse Me.PushRok <> Me.Rok Then

            ' Sum of items flagged Zdravotne for this employment and month, plus the employer DDS
            ' on its calculation row.
            DDSAktualMesiacPP = CDec(lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamNastavenieMzdovychPoloziek.Zdravotne)}=?", in_PracPomer.Oid, Me.Rok, Me.Mesiac, True)))
            Dim ZP = lUow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)} = ? And {NameOf(tPamMzdyVypocet.Rok)} = ? And {NameOf(tPamMzdyVypocet.Mesiac)} = ?", in_PracPomer.Oid, Me.Rok, Me.Mesiac))
            DDSAktualMesiacPP += ZP.DDSZamestnavatel
            ZPsumaProvizia = CDec(lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamNastavenieMzdovychPoloziek.Kod)}=?", in_PracPomer.Oid, Me.Rok, Me.Mesiac, "M3_173")))
        Else
            DDSAktualMesiacPP = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x)
                                                                                        Return (x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Zdravotne)
                                                                                    End Function).Sum(Function(c) c.Ciastka) + DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).DDSZamestnavatel
            ZPsumaProvizia = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x)
                                                                                             Return (x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod = "M3_173")
                                                                                         End Function).Sum(Function(c) c.Ciastka)

        End If

        Dim uvazokSum As Decimal = 0
        ' Collects the same Zdravotne-plus-DDS total over all of the employee's employments that
        ' have item entries, so the limit is tested against the employee's combined amount.
        For Each ppom As tPamPracovnyPomer In in_PracPomer.Zamestnanec.PracovnePomery
            If DictPamMzdyVypocetPolozky.ContainsKey(ppom.Oid) Then
                If Me.PushMesiac <> Me.Mesiac OrElse Me.PushRok <> Me.Rok Then
                    uvazokSum += CDec(lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamNastavenieMzdovychPoloziek.Zdravotne)}=?", ppom.Oid, Me.Rok, Me.Mesiac, True)))
                    Dim ZP As tPamMzdyVypocet = lUow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse("PracPomer.Oid = ? And Rok = ? And Mesiac = ?", ppom.Oid, Me.Rok, Me.Mesiac))
                    uvazokSum += ZP.DDSZamestnavatel
                Else
                    uvazokSum += DictPamMzdyVypocetPolozky(ppom.Oid).FindAll(Function(x)
                                                                                    Return (x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Zdravotne)
                                                                                End Function).Sum(Function(c) c.Ciastka) + DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(ppom.Oid).DDSZamestnavatel
                End If

            End If
        Next

        ' The M3_173 sum of the current employment is taken out of the combined total.
        If ZPsumaProvizia > Decimal.Zero Then uvazokSum -= ZPsumaProvizia

        ' Within the maximum, the full own amount applies. Between the maximum and 570 it shrinks
        ' by twice the excess. If the maximum were 380 and the total 400, the result is 380 - 2*20
        ' = 340, capped at the own amount. Above 570 it is zero.
        If uvazokSum <= MaxVyskaOPPreZP Then
            ValueAddToZdravotnePoistenie = DDSAktualMesiacPP
        Else
            If uvazokSum > 570 Then
                ValueAddToZdravotnePoistenie = Decimal.Zero
            Else
                ValueAddToZdravotnePoistenie = MaxVyskaOPPreZP - (2 * (uvazokSum - MaxVyskaOPPreZP))
                If ValueAddToZdravotnePoistenie > DDSAktualMesiacPP Then ValueAddToZdravotnePoistenie = DDSAktualMesiacPP
            End If
        End If

        ' Prorated by calendar days: 340 in a 30-day month with 6 unworked days gives 340/30*24 =
        ' 272.
        If neodpracovaneCasy > 0 AndAlso daysInMonth > 0 Then
            ValueAddToZdravotnePoistenie = (ValueAddToZdravotnePoistenie / daysInMonth) * (daysInMonth - neodpracovaneCasy)
        End If
        ' Rounded up to whole cents, so 271.001 becomes 271.01.
        ValueAddToZdravotnePoistenie = Math.Ceiling(ValueAddToZdravotnePoistenie * 100) / 100
        in_PamMzdyVypocetAktual.OPZP = ValueAddToZdravotnePoistenie

    End Sub


    ''' <summary>
    ''' Counts the calendar days the employment covers in the month, inclusive. A start on day 10 of
    ''' a 30-day month with no end gives 21, and a start after the month gives 0.
    ''' </summary>
    Private Function DajDniZdravotnehoPoistenia(ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_Mesiac As Integer, ByVal in_rok As Integer) As Integer
        Dim FirstDate As New DateTime(in_rok, in_Mesiac, 1)
        Dim LastDate As Date = FirstDate.AddMonths(1).AddDays(-1)

        If in_PracPomer.Zaciatok > FirstDate AndAlso in_PracPomer.Zaciatok <= LastDate Then
            FirstDate = in_PracPomer.Zaciatok
        ElseIf in_PracPomer.Zaciatok > FirstDate AndAlso in_PracPomer.Zaciatok > LastDate Then
            Return 0
        End If

        ' Koniec equal to MinValue means no end date.
        If in_PracPomer.Koniec <> Date.MinValue AndAlso in_PracPomer.Koniec < LastDate Then
            LastDate = in_PracPomer.Koniec
        End If

        Dim Dni As Integer = DateDiff(DateInterval.Day, FirstDate, LastDate) + 1
        ' An end before the month gives a difference below -1, which is clamped to 0; an end
        ' exactly one day before yields 0 on its own.
        If Dni < 0 Then Dni = 0

        Return Dni
    End Function

    ''' <summary>
    ''' Sets Me.rozsahZP to "0" or "1"; branches with no statement leave its current value
    ''' unchanged.
    ''' </summary>
    Private Sub DohodariNastavenieZP(ByRef in_rozsahSP As String(), ByVal in_param As tPamPracovnyPomerParametre, ByVal in_kmenParam As tPamKmenParametre, Optional ByVal in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený)
        Dim kmenZdSt As enumZdravotnyStav = in_kmenParam.ZdravotnyStav
        ' The optional health state overrides the stored one only for the tests from the inner
        ' Else onward.
        If in_ZdravotnyStav <> enumZdravotnyStav.Neurčený Then kmenZdSt = in_ZdravotnyStav

        ' Start of the period or, if later, the start of the employment.
        Dim lMesOdKt As New Date(Me.Rok, Me.Mesiac, 1)
        If in_param.Rodic.Zaciatok > lMesOdKt Then lMesOdKt = in_param.Rodic.Zaciatok
        If in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
            Me.rozsahZP = "0"
        ElseIf (in_kmenParam.ZdravotnyStav <> enumZdravotnyStav.Neurčený AndAlso in_kmenParam.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod AndAlso in_kmenParam.ZdravotnyStav <> enumZdravotnyStav.Poberateľ_výsluhového_dôchodku AndAlso in_kmenParam.ZdravotnyStavOdZP < lMesOdKt) Then
            Me.rozsahZP = "0"
        Else
            If kmenZdSt = enumZdravotnyStav.Starobný_dôchodca Or kmenZdSt = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou Then
                Me.rozsahZP = "0"
            ElseIf kmenZdSt = enumZdravotnyStav.Predčasný_starobný_dôchodca Then

            ElseIf kmenZdSt = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent OrElse kmenZdSt = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent Then
                Me.rozsahZP = "0"
            Else

                ' The trailing bar makes the code match only where a listed entry ends; a matching
                ' type code leaves rozsahZP as it was.
                If Not IsNothing(in_param.DruhRLFO) AndAlso ("ZECD2N|ZECD1N|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|")) Then
                ElseIf kmenZdSt = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku Then
                    Me.rozsahZP = "1"
                End If
            End If
            ' From the fixed cutoff month in the code onward, early retirement also gives "0",
            ' overriding the empty branch above.
            If Not (New Date(Me.Rok, Me.Mesiac, 1) < New Date(2018, 7, 1)) Then
                If kmenZdSt = enumZdravotnyStav.Predčasný_starobný_dôchodca Then Me.rozsahZP = "0"
            End If
        End If
    End Sub

End Class
End Namespace
