' Handles payroll locking for one period and computes the health-insurance deductible item. The
' lock routines write a database timestamp, a period string made from Rok and Mesiac, and the
' local host name onto either an employee record or the period's valid tPamZrazkyKonstanty record.
' A lock only blocks others while it is recent and owned by a different host, so it ends by the
' matching Odomkni call or by aging out. PrekrocenieDN and the deductible computation read the
' shared Rok, Mesiac, the Push period and the per-employment dictionaries filled elsewhere in the
' calculation.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy : Implements IDisposable


    ''' <summary>
    ''' Unlike the next three constants, which are keys into DictPamCas, this value is compared
    ''' against the employee type number in PrekrocenieDN.
    ''' </summary>
    Private Const PamCas_PracovneVolnoBezNahrady As Integer = 14
    Private Const PamCas_NeplateneVolno As Integer = 19
    Private Const PamCas_AbsenciaBezKrateniaDovolenky As Integer = 26
    Private Const PamCas_AbsenciaKratenieDov2Dni As Integer = 27

    ''' <summary>
    ''' Returns True when a type-14 employment's gross wage is above the cap valid at its start
    ''' month and the employment does not end this month. Because in_PracPomer's Parametre is
    ''' changed in place, the caller sees the switched type.
    ''' </summary>
    Private Function PrekrocenieDN(ByRef in_PracPomer As tPamPracovnyPomer, in_HrubaMzda As Decimal) As Boolean
        Dim DokonceniePracPom As Boolean = False

        'pridanie kontrola prekroceni povoleneho obmedzeneho poctu hodin DN
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PamCas_PracovneVolnoBezNahrady Then

            ' The current settings period is saved here because GlobalPam values are read for
            ' whatever period is set in Nastavenia.
            Dim lRok As Integer = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok
            Dim lMesiac As Integer = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac

            ' The settings are switched to the employment's start month so the cap is read as it
            ' applied then. They are restored right after, so later settings reads still use the
            ' calculated period.
            DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = in_PracPomer.Zaciatok.Year
            DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = in_PracPomer.Zaciatok.Month
            Dim MaxVyskaPreDNO_PovolenaVysla As Double = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.MaxVyskaPreDNO
            DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lRok
            DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lMesiac

            ' An open end counts as ongoing, whether Koniec is Nothing or MinValue, and so does an
            ' end on or after the first of next month. An employment ending within the current
            ' month is therefore never flagged.
            If in_HrubaMzda > MaxVyskaPreDNO_PovolenaVysla AndAlso (in_PracPomer.Koniec Is Nothing OrElse in_PracPomer.Koniec = DateTime.MinValue OrElse in_PracPomer.Koniec >= New Date(Me.Rok, Me.Mesiac, 1).AddMonths(1)) Then
                DokonceniePracPom = True
            End If

            ' The type is also reset once a full year has passed since the start month. For
            ' example, with a start of 15 Mar 2023, April 2024 switches (1 Mar 2024 < 1 Apr 2024)
            ' but March 2024 does not.
            If DokonceniePracPom OrElse New Date(in_PracPomer.Zaciatok.Year, in_PracPomer.Zaciatok.Month, 1).AddYears(1) < New Date(Rok, Mesiac, 1) Then
                in_PracPomer.Parametre.DruhRLFO = EditUOW.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse("TypZamestnancaSPcislo=?", 1))
            End If

        End If

        Return DokonceniePracPom
    End Function


    ''' <summary>
    ''' Sets or clears the closed flag on the current month's calculations and on the period's
    ''' global settings, all in one commit.
    ''' </summary>
    Public Sub MesacnaUzavierka(in_Uzamknute As Boolean, Optional in_zamestnanecOid As Guid = Nothing)

        Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lCrit As CriteriaOperator = Nothing
            ' Guid.Empty, which is also the default, selects every employee. Only records whose
            ' flag is currently the opposite are loaded, so only records that actually change are
            ' saved.
            If in_zamestnanecOid = Guid.Empty Then
                lCrit = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Uzamknute)}=?", Mesiac, Rok, Not in_Uzamknute)
            Else
                lCrit = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Uzamknute)}=? And {NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", Mesiac, Rok, Not in_Uzamknute, in_zamestnanecOid)
            End If
            Dim lXpcol As New XPCollectionSun(lUOW, GetType(tPamMzdyVypocet), lCrit)
            For Each xVyp As tPamMzdyVypocet In lXpcol
                xVyp.Uzamknute = in_Uzamknute
                xVyp.Save()
            Next

            ' The period flag is set even when only one employee was passed in. It is mirrored
            ' into the in-memory settings so the running application sees it without reloading.
            Dim lNast As tNastaveniaPamGlobal = lUOW.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Mesiac)}=? And {NameOf(tNastaveniaPamGlobal.Rok)}=?", Mesiac, Rok))
            If lNast IsNot Nothing Then
                lNast.ZamokObdobia = in_Uzamknute
                DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.ZamokObdobia = in_Uzamknute
            End If

            lUOW.CommitChanges()

        End Using

    End Sub


    ''' <summary>
    ''' Tries to take the employee's payroll lock for the current period. It returns the blocking
    ''' login when another host holds a recent lock, and Nothing once the lock is written.
    ''' </summary>
    Public Function ZamkniMzdyZamestnanec(in_ZamestnanecOid As Guid) As String
        Dim lUloz As String = Nothing
        Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)

            ' The time comes from the database server's Now rather than the local clock, so all
            ' hosts compare against one clock.
            Dim lDatum As Date = Convert.ToDateTime(EditUOW.Evaluate(Of XPObjectType)(New FunctionOperator(FunctionOperatorType.Now), Nothing))
            Dim lObj As tPamKmen = New XPQuery(Of tPamKmen)(lUOW).Single(Function(d) d.Oid = in_ZamestnanecOid)
            ' A lock blocks only if it is under two minutes old, is for this period and belongs to
            ' another host. The period string for Rok 2024, Mesiac 3 is "20243". A lock older than
            ' two minutes, or one held by this host, falls through and is overwritten.
            If Not IsNothing(lObj) AndAlso lObj.MzdyZamokDatum > lDatum.AddMinutes(-2) AndAlso lObj.MzdyZamokObdobie = Rok.ToString() & Mesiac.ToString() AndAlso lObj.MzdyZamokUser <> Net.Dns.GetHostName Then
                lUloz = lObj.LogZmenilLogin
            Else
                ' A second check looks at the newest tPamZrazkyKonstanty row, by PlatnostOd, whose
                ' Oid matches the employee Oid, using the same two-minute rule.
                Dim lXZK = (From d In New XPQuery(Of tPamZrazkyKonstanty)(lUOW) Where d.Oid = in_ZamestnanecOid Order By d.PlatnostOd Descending Select d.MzdyZamokDatum, d.MzdyZamokObdobie, d.MzdyZamokUser, d.LogZmenilLogin Take 1).ToList
                If lXZK.Count > 0 AndAlso lXZK(0).MzdyZamokDatum > lDatum.AddMinutes(-2) AndAlso lXZK(0).MzdyZamokObdobie = Rok.ToString() & Mesiac.ToString() AndAlso lXZK(0).MzdyZamokUser <> Net.Dns.GetHostName Then
                    lUloz = lXZK(0).LogZmenilLogin
                Else
                    ' Writing the date, period and host marks the lock as taken. A repeat call
                    ' from the same host just refreshes the timestamp.
                    lObj.MzdyZamokDatum = lDatum
                    lObj.MzdyZamokObdobie = Rok.ToString() & Mesiac.ToString()
                    lObj.MzdyZamokUser = Net.Dns.GetHostName
                    lObj.SaveAndCommit()
                End If
            End If

        End Using
        ZamkniMzdyZamestnanec = lUloz
    End Function


    ''' <summary>
    ''' Clears the employee's lock fields without checking which host set them.
    ''' </summary>
    Public Sub OdomkniMzdyZamestnanec(in_ZamestnanecOid As Guid)
        Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)

            Dim lObj As tPamKmen = lUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"Oid=? ", in_ZamestnanecOid))
            lObj.MzdyZamokDatum = Date.MinValue
            lObj.MzdyZamokObdobie = Nothing
            lObj.MzdyZamokUser = Nothing
            lObj.SaveAndCommit()

        End Using
    End Sub


    ''' <summary>
    ''' Tries to take the period-wide calculation lock and returns the blocking host name, or
    ''' Nothing on success. This lock uses a ten-minute window, not two.
    ''' </summary>
    Public Function ZamkniVypocetMiezd() As String
        Dim lUloz As String = Nothing
        Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lDatum As Date = Convert.ToDateTime(EditUOW.Evaluate(Of XPObjectType)(New FunctionOperator(FunctionOperatorType.Now), Nothing))
            ' A whole-period lock is refused while any employee holds a lock for this period from
            ' another host within the last ten minutes.
            Dim lObj As tPamKmen = lUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamZrazkyKonstanty.MzdyZamokDatum)}>? And {NameOf(tPamZrazkyKonstanty.MzdyZamokObdobie)}=? And {NameOf(tPamZrazkyKonstanty.MzdyZamokUser)}<>?", lDatum.AddMinutes(-10), Rok.ToString() & Mesiac.ToString(), Net.Dns.GetHostName))
            If Not IsNothing(lObj) Then
                lUloz = lObj.MzdyZamokUser
            Else
                Dim lVzRec As Date = lDatum.AddMinutes(-10)
                ' The lock is stored on the tPamZrazkyKonstanty record valid on the first day of
                ' the period, read through EditUOW.
                Dim lVzk As tPamZrazkyKonstanty = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, Mesiac, 1), Nothing, Nothing)
                If Not IsNothing(lVzk) AndAlso lVzk.MzdyZamokDatum > lVzRec AndAlso lVzk.MzdyZamokObdobie = Rok.ToString() & Mesiac.ToString() AndAlso lVzk.MzdyZamokUser <> Net.Dns.GetHostName Then
                    lUloz = lVzk.MzdyZamokUser
                Else
                    lVzk.MzdyZamokDatum = lDatum
                    lVzk.MzdyZamokUser = Net.Dns.GetHostName()
                    lVzk.MzdyZamokObdobie = Rok.ToString() & Mesiac.ToString()
                    lVzk.SaveAndCommit()
                End If
            End If

        End Using
        Return lUloz
    End Function

    ''' <summary>
    ''' Clears the period lock on the same valid record that ZamkniVypocetMiezd writes, again
    ''' without an owner check.
    ''' </summary>
    Public Sub OdomkniVypocetMiezd()
        Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)

            Dim lVzk As tPamZrazkyKonstanty = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, Mesiac, 1), Nothing, Nothing)
            lVzk.MzdyZamokDatum = Date.MinValue
            lVzk.MzdyZamokObdobie = Nothing
            lVzk.MzdyZamokUser = Nothing
            lVzk.SaveAndCommit()

        End Using
    End Sub



    ''' <summary>
    ''' Computes OPZP, the health-insurance deductible for one employment. It is based on the
    ''' employee's combined health-insurance income across employments, then prorated by the unpaid
    ''' days in the month.
    ''' </summary>
    Private Sub VypocitajOdpocitatelnuPolozkuPreZdravotnePoistenie(lUow As UnitOfWorkEcoSun, in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet)
        If in_PracPomer.Parametre.UplatOdpocPolozkaZP = False Then
            Exit Sub
        End If

        ' A zero weekly load would make the hours-to-days division below divide by zero, so a
        ' notice is recorded instead.
        If in_PracPomer.Parametre.UvazokHodin = 0 Then
            ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Zamestnanec namá na pracovnom pomere uvedený týždenný uväzok!", True, "")
            Exit Sub
        End If

        Dim lOPZP As Decimal = 0
        Dim PrahOdpoctu As Decimal = PamNastaveniaGlobal.MaxVyskaOPpreZP
        Dim lDnovMes As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)

        'jednoducho riesenie
        'pocet dni v mesiaci - neplatene hod na dni v mesiaci pri plnom uvazku pre mesiac - pocty abscencie pre mesiac pre 5 ded a 5 neded den
        'neviem ci treba skontrolovat nepritomnost na 31 v mesiaci ale nechám to tak

        Dim lPocetNeplDniVmes As Integer = CInt(DictPamCas(in_PracPomer.Oid)(PamCas_NeplateneVolno).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        ' Each absence code's hours become days by dividing by a daily load of weekly/5, with CInt
        ' rounding half to even. At 37.5 weekly hours (7.5 a day), 15 h gives 2 days, 11.25 h
        ' (1.5) gives 2, and 18.75 h (2.5) also gives 2.
        lPocetNeplDniVmes += CInt(DictPamCas(in_PracPomer.Oid)(PamCas_Absencia).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        lPocetNeplDniVmes += CInt(DictPamCas(in_PracPomer.Oid)(PamCas_AbsenciaBezKrateniaDovolenky).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        lPocetNeplDniVmes += CInt(DictPamCas(in_PracPomer.Oid)(PamCas_AbsenciaKratenieDov2Dni).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))
        'Podelit 5  lebo pre uvazok napr. 37,5 a udav hodín za ktorý mám znížiť  37,5 je to 7,5 hod.  Potrebujem 1  ak 7,5/5  = 1,5 zaokruhlim hore.
        lPocetNeplDniVmes += CInt(DictPamCas(in_PracPomer.Oid)(9).Sum / (in_PracPomer.Parametre.UvazokHodin / 5))

        ' Calendar days before a start inside the month count as unpaid: a start on the 10th adds
        ' 9. A start on the 1st is excluded by the strict comparison.
        If in_PracPomer.Zaciatok > New Date(Rok, Mesiac, 1) AndAlso in_PracPomer.Zaciatok < New Date(Rok, Mesiac, 1).AddMonths(1) Then  'aj nutný test prekročenia dľžky trvania PP v aktuálnom mesiaci
            lPocetNeplDniVmes += (in_PracPomer.Zaciatok.Day - 1) 'odpočitam dni neplatene ktore su do zaciatku PP v mesiaci
        End If
        ' Days after an end inside the month count as unpaid. An end on the 20th of a 30-day month
        ' adds 10.
        If IsNothing(in_PracPomer.Koniec) = False AndAlso in_PracPomer.Koniec < New Date(Rok, Mesiac, 1).AddMonths(1) AndAlso in_PracPomer.Koniec >= New Date(Rok, Mesiac, 1) Then
            lPocetNeplDniVmes += lDnovMes - in_PracPomer.Koniec.Value.Day 'odpocitam dni neplatene ktore su po konci PP v mesiaci
        End If


        Dim lSumaZP As Decimal
        Dim OpravnaUhradaAVyplacanýchZdravotnýchPoistne As Decimal = 0
        ' For periods other than the Push period, the sums come from the database. For the Push
        ' period they come from the in-memory dictionaries filled during the run.
        If Mesiac <> Me.PushMesiac OrElse Rok <> Me.PushRok Then 'pri zazname do casovej osi sa nespocita 
            lSumaZP = lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tcisMzdovePolozky.Zdravotne)}=?", in_PracPomer.Oid, Rok, Mesiac, True))


            Dim in_PamMzdyVypocet As tPamMzdyVypocet = lUow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)} = ? And {NameOf(tPamMzdyVypocet.Rok)} = ? And {NameOf(tPamMzdyVypocet.Mesiac)} = ?", in_PracPomer.Oid, Rok, Mesiac))
            ' The employer supplementary pension contribution of the calculation record is added
            ' to the health-insurance base.
            lSumaZP += in_PamMzdyVypocet.DDSZamestnavatel

            OpravnaUhradaAVyplacanýchZdravotnýchPoistne = lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tcisMzdovePolozky.Kod)}=?", in_PracPomer.Oid, Rok, Mesiac, "M3_173"))
        Else 'pri zazname do casovej osi  netrba robit spojenie s databázou mozeme nacitat hodnoty vyslo na vstupe
            lSumaZP = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Zdravotne).Sum(Function(c) c.Ciastka) + DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).DDSZamestnavatel


            OpravnaUhradaAVyplacanýchZdravotnýchPoistne = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M3_173").Sum(Function(c) c.Ciastka)
        End If


        Dim VypPrijem As Decimal = 0

        ' The income test uses all of the employee's employments, but only those already present
        ' in DictPamMzdyVypocetPolozky.
        For Each vTemp As tPamPracovnyPomer In in_PracPomer.Zamestnanec.PracovnePomery
            If DictPamMzdyVypocetPolozky.ContainsKey(vTemp.Oid) = False Then Continue For 'ak na vykazovanom  PP ešte nezačal, preskakujem 
            If Mesiac <> Me.PushMesiac OrElse Rok <> Me.PushRok Then
                VypPrijem += lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tcisMzdovePolozky.Zdravotne)}=?", vTemp.Oid, Rok, Mesiac, True))
                Dim lVypPreZap As tPamMzdyVypocet = lUow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"PracPomer.Oid = ? And {NameOf(tPamMzdyVypocet.Rok)} = ? And {NameOf(tPamMzdyVypocet.Mesiac)} = ?", vTemp.Oid, Rok, Mesiac))
                VypPrijem += lVypPreZap.DDSZamestnavatel
            Else
                VypPrijem += DictPamMzdyVypocetPolozky(vTemp.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Zdravotne).Sum(Function(c) c.Ciastka) + DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(vTemp.Oid).DDSZamestnavatel
            End If
        Next

        ' Only the M3_173 amount of this employment is subtracted from the combined income, and
        ' only when it is positive.
        If OpravnaUhradaAVyplacanýchZdravotnýchPoistne > 0 Then
            VypPrijem -= OpravnaUhradaAVyplacanýchZdravotnýchPoistne
        End If

        ' At or below the threshold, the deductible equals this employment's whole
        ' health-insurance base.
        If VypPrijem <= PrahOdpoctu Then
            lOPZP = lSumaZP
        Else
            If VypPrijem > 570 Then 'nad 570 uz nema nazrok na OP
                lOPZP = 0
            Else
                ' Between the threshold and 570, the deductible shrinks by twice the excess,
                ' capped at the base. With a threshold of 500 and income of 530, it is 500 - 2*30
                ' = 440.
                lOPZP = PrahOdpoctu - 2 * (VypPrijem - PrahOdpoctu)
                If lOPZP > lSumaZP Then lOPZP = lSumaZP
            End If
        End If

        ' The result is prorated by paid calendar days. For example, 440 in a 30-day month with 6
        ' unpaid days gives 440/30*24 = 352.
        If lPocetNeplDniVmes > 0 AndAlso lDnovMes > 0 Then lOPZP = lOPZP / lDnovMes * (lDnovMes - lPocetNeplDniVmes)
        ' The amount is rounded up to whole cents, so 352.001 becomes 352.01.
        lOPZP = Math.Ceiling(lOPZP * 100) / 100

        ' The result is written into the in-progress calculation object passed by the caller.
        in_PamMzdyVypocetAktual.OPZP = lOPZP

    End Sub

End Class
