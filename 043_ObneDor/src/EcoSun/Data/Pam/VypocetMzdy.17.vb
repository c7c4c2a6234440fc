' Calculates monthly payroll figures for one employee from the fields Rok, Mesiac,
' PocetKalendarnychDni, PamCas and the dictionaries DictPamMzdyVypocet, DictPamNemocVypocet and
' DictPamCas, all read through EditUOW. ZistiSubehTlac counts, day by day, how the employee's
' concurrent employment relations overlap and stores the counts in SubehPracovnePomery.
' ZistiDniPreruseniaPoistnehoDoSP turns uncounted hours into days. VypocitajDan works through each
' relation in a fixed order: basic wage components if missing, then tax, net wage, daily
' assessment base and, for sick cases, income compensation.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements System.IDisposable

    ''' <summary>
    ''' Row 0 of the jagged array totals every relation for each day, and row n holds the n-th
    ''' relation in the order of PracovnePomery. Each row has one cell per calendar day.
    ''' </summary>
    Private Sub ZistiSubehTlac(ByVal in_Zamestnanec As tPamKmen, Optional ByRef in_ZapocitaneDni As Integer = 0)
        ' A VB upper bound of Count gives Count+1 rows. The extra row is the shared total in row
        ' 0.
        Dim a = New Integer(in_Zamestnanec.PracovnePomery.Count)() {}
        Dim de As Date

        Dim ot As Integer

        Me.SubehPracovnePomery.Clear()
        For ot = 0 To in_Zamestnanec.PracovnePomery.Count
            a(ot) = New Integer(Me.PocetKalendarnychDni - 1) {}
        Next

        ' Relations start at row 1 because row 0 is the total.
        ot = 1
        For Each xx As tPamPracovnyPomer In in_Zamestnanec.PracovnePomery
            de = New Date(Me.Rok, Me.Mesiac, 1)
            While de.Month = Me.Mesiac
                Dim Prerusena As Boolean
                Dim Vylucena As Boolean

                Prerusena = False
                Vylucena = False
                ' Both flags are reset to False for every day before they go to
                ' VylucenaPrerusenaDobaTentoDen. Only absences whose period covers the day are
                ' passed, and an empty ObdobieDo counts as open-ended.
                For Each x As tPamNepritomnost In xx.Nepritomnost
                    If x.ObdobieOd <= de AndAlso (x.ObdobieDo >= de OrElse x.ObdobieDo = Nothing) Then
                        VylucenaPrerusenaDobaTentoDen(de, x, Prerusena, Vylucena)
                    End If
                Next

                ' A day counts only if no absence flagged it and it falls inside the relation's
                ' start and end. An empty Koniec means no end.
                If Not Prerusena And Not Vylucena AndAlso xx.Zaciatok <= de AndAlso (xx.Koniec = Nothing OrElse xx.Koniec >= de) Then
                    a(0)(de.Day - 1) += 1
                    a(ot)(de.Day - 1) += 1
                End If

                de = de.AddDays(1)
            End While
            ot += 1
        Next

        Dim Od As Integer

        ot = 0
        Od = in_Zamestnanec.PracovnePomery.Count
        While ot <= Od
            Dim b As SubehPracovnehoPomeru = Nothing

            ' A day counts for a row when that row is active on it. It is an overlap day when the
            ' total for that day is above 1. For example, if two relations are both active on the
            ' 3rd, then a(0)(2)=2, so that day is an overlap day for both relations and for Spolu.
            For hs As Integer = 0 To Me.PocetKalendarnychDni - 1
                If a(ot)(hs) > 0 Then
                    If a(0)(hs) > 1 Then
                        b.PocetDniSubehu += 1
                    Else
                        b.pocetDniMimoSubeh += 1
                    End If
                End If
            Next
            ' Row 0 is stored under "Spolu". The other rows are stored under the Oid string of the
            ' matching relation, found at index ot-1.
            If ot = 0 Then
                Me.SubehPracovnePomery.Add("Spolu", b)
            Else
                Me.SubehPracovnePomery.Add(CType(in_Zamestnanec.PracovnePomery.Object(ot - 1), tPamPracovnyPomer).Oid.ToString, b)
            End If

            ot += 1
        End While

        ' The caller gets the sum of row 0. This counts each relation-day, so one day with two
        ' active relations adds 2.
        If IsNothing(in_ZapocitaneDni) = False Then
            in_ZapocitaneDni = a(0).Sum
        End If
    End Sub

    ''' <summary>
    ''' Prepocita pocet dni po ktore dany zamestnanec bol do citatelny v SP
    ''' Zaokruhluje sa na polovice, pretoze dni musia byt zaokruhlene na najmensiu jednotku zamestnania, co znamena,
    ''' ze napriklad 1,2 stredy su zaokruhlene na 1 zamestnanie stredy, inymi slovami prerusim-li je v prvom stred lubovolnou
    ''' prekazkou, necitatelna doba je aj za druhu stredu.
    ''' </summary>
    ''' <param name="in_PlanovanyDennyfond"></param>
    ''' <param name="in_Od"></param>
    ''' <param name="in_Do"></param>
    ''' <returns></returns>
    Private Function ZistiDniPreruseniaPoistnehoDoSP(ByVal in_Od As Date, ByVal in_Do As Date, in_PlanovanyDennyfond As Decimal) As Integer
        ' Day numbers are taken from the two dates on their own, so both dates must lie in the
        ' same month and in_Od must not come after in_Do, or the loop does nothing. PamCas rows
        ' are indexed directly by day number.
        Dim HodHodNecit As Decimal

        HodHodNecit = 0
        For x = in_Od.Day To in_Do.Day
            HodHodNecit += PamCas(5)(x) '  Prac. volno preplatene
            HodHodNecit += PamCas(9)(x) '  Odpracovane sviatky v mimopracovny den
            HodHodNecit += PamCas(PamCas_PracovneVolnoBezNahrady)(x) '  Pracovne volno bez nahrady
            HodHodNecit += PamCas(PamCas_NeplateneVolno)(x) ' 19) 'Dohoda - neplatene volno nad 1 tyzden (absencia placena vypoctom) 
            HodHodNecit += PamCas(PamCas_Absencia)(x) ' 25) 'Absencia(neplatene volno placena vypoctom) 
            HodHodNecit += PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(x) ' 26) 'Absencia bez kratenia dovolenky() 
            HodHodNecit += PamCas(PamCas_AbsenciaKratenieDov2Dni)(x) ' 27) 'Absencia s kratenim dovolenky 2 dni 
            HodHodNecit += PamCas(PamCas_Strajk)(x) '21)"Strajk();                                            
            HodHodNecit += PamCas(PamCas_VykonFunkcie)(x) '22)"Vykon funkcie();                                     
            HodHodNecit += PamCas(PamCas_Vazba)(x) '23)"Vazba();                                             
            HodHodNecit += PamCas(PamCas_ZanikPodpornehoObdobia)(x) '28)"Zanik podporneho obdobia();                             
        Next

        ' With a daily fund of 0 or less, the raw hour total is returned instead of days.
        If in_PlanovanyDennyfond > 0 Then
            HodHodNecit = PamHelper.ZaokruhlitNaPolovicu(HodHodNecit / in_PlanovanyDennyfond)
        End If

        ' The Decimal is implicitly narrowed to Integer with VB banker's rounding. For example, 12
        ' h / 8 h = 1.5 returns 2, but 20 h / 8 h = 2.5 returns 2.
        Return HodHodNecit
    End Function

    ''' <summary>
    ''' Both exits return 0, whether the employee is missing or the loop has finished. The results
    ''' are written into the PamMzdyVypocet entries.
    ''' </summary>
    Public Function VypocitajDan(in_Zamestnanec As Guid) As Integer
        Dim zv_Praconvny_pomer As tPamKmen

        zv_Praconvny_pomer = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Zamestnanec))
        If IsNothing(zv_Praconvny_pomer) Then
            Return 0
        End If


        '###################################################################
        '### Polozka c 120. Dan celkom 
        '###################################################################
        ' Mesiacna suma dane(tabulka danových sadzieb)
        Dim DanCelkom As Decimal = 0


        ' e)Nacitanie sadzieb dane za dany rok
        Dim co_DanovaSadzba As ObneDor.Fw.Data.XPCollectionSun
        ' Monthly tax bands for the processing year. They are sorted ascending by upper limit, so
        ' the arrays below are in band order.
        co_DanovaSadzba = New ObneDor.Fw.Data.XPCollectionSun(EditUOW, GetType(tPamDanSadzba),
                                                 CriteriaOperator.Parse("Rok=? And TypDane=?",
                                                                  Rok, EnumTypDane.Mesačná))

        Dim p As New SortingCollection
        p.Add(New SortProperty("ZakladDaneDo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        co_DanovaSadzba.Sorting = p

        Dim odpocty() As Decimal
        Dim Percenta() As Decimal


        ReDim Percenta(co_DanovaSadzba.Count - 1)
        ReDim odpocty(co_DanovaSadzba.Count - 1)

        Dim po As Integer

        po = 0
        For Each ii As tPamDanSadzba In co_DanovaSadzba
            Percenta(po) = ii.PercentoDane
            ' The band width includes the last cent. For example, Od 1000.00 and Do 2999.99 give
            ' 2000.00.
            odpocty(po) = ii.ZakladDaneDo - ii.ZakladDaneOd + 0.01
            po += 1
        Next

        ' Each key is the Oid of one employment relation of the employee. The same DanCelkom
        ' variable and band arrays are passed to Dan for every relation.
        For it As Integer = 0 To DictPamMzdyVypocet(in_Zamestnanec).Keys.Count - 1
            Dim pracPomerOid As Guid = DictPamMzdyVypocet(in_Zamestnanec).Keys(it)
            Dim _pracPomer As tPamPracovnyPomer = EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", pracPomerOid))
            Dim M As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec)(pracPomerOid)

            ' An empty result means the basic components have not been computed yet. If that
            ' computation returns a non-zero code, the relation is skipped.
            If IsNothing(M) Then
                Dim err = VypocetZakladnychMzdovychZloziek(_pracPomer)

                If err <> 0 Then
                    Continue For
                End If

                M = DictPamMzdyVypocet(in_Zamestnanec)(pracPomerOid)
            End If

            If IsNothing(M) Then
                Continue For
            End If
            Call Dan(_pracPomer, M, DanCelkom, Percenta, odpocty)

            M.NezdanitelnaSumaNaDanovnika = Me.NezdanitelnaSumaNaDanovnika

            ' Sum returns Nothing when no rows match, and CDec turns that into 0. The sum takes
            ' net-only, non-gross deviations of the month with sign "+" and subtracts those with
            ' sign "-". It also subtracts code 119 deviations, DanInyStat and DanOpravaMinObdobia.
            Dim _SumaOpravyDanovehoBonusuVmesiaci As Decimal = CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.CistaMzda=? And Odchylka.RodicMzdovejPolozky.ZnamienkoPaska=?", _pracPomer.Oid, Mesiac, False, True, "+")))
            _SumaOpravyDanovehoBonusuVmesiaci -= CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.CistaMzda=? And Odchylka.RodicMzdovejPolozky.ZnamienkoPaska=?", _pracPomer.Oid, Mesiac, False, True, "-")))
            _SumaOpravyDanovehoBonusuVmesiaci -= CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.Kod=?", _pracPomer.Oid, Mesiac, "119")))


            'Opravný(Nadmerný / Nedostatočný) daňový bonus celkom
            _SumaOpravyDanovehoBonusuVmesiaci -= M.DanInyStat
            _SumaOpravyDanovehoBonusuVmesiaci -= M.DanOpravaMinObdobia

            Dim _CistaMzda As Decimal = 0


            ' Net wage is gross wage minus the employee's health, sickness, pension, invalidity
            ' and unemployment contributions, minus tax, DanOpravaMinObdobia and the correction
            ' sum above.
            _CistaMzda = 0
            _CistaMzda += M.HrubaMzda
            _CistaMzda -= M.ZdravotnePoistenieZamestnanec
            _CistaMzda -= M.DopocetDoMinPreZPZnec
            _CistaMzda -= M.NpOdvodZamestnanec
            _CistaMzda -= M.SpOdvodZamestnanec
            _CistaMzda -= M.OspOdvodZamestnanec
            _CistaMzda -= M.IpOdvodZamestnanec
            _CistaMzda -= M.PvnOdvodZamestnanec
            _CistaMzda -= M.Dan
            _CistaMzda -= M.DanOpravaMinObdobia
            _CistaMzda -= _SumaOpravyDanovehoBonusuVmesiaci
            M.CistaMzda = _CistaMzda

            'MUSIM POZMENIT AJ CISTU MZDU V DICTIONARY, LEBO NENICOVANA ZMENA CISTEJ MEZDY SA NAM UKLADA V DICTIONARY DO DALSEJ MEZDY
            DictPamMzdyVypocet(in_Zamestnanec)(pracPomerOid) = M


            Dim do_Odchylka05 As tPamOdchylky
            ' A code 119 deviation for this relation, month and year overrides the calculated
            ' daily assessment base with its Hodnota1.
            do_Odchylka05 = EditUOW.FindObject(GetType(tPamOdchylky), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?",
                                                                                 "Odchylka",
                                                                                 "Kod",
                                                                                 "PracPomer",
                                                                                 "Mesiac",
                                                                                 "Rok"),
                                                                                 "119", _pracPomer, Mesiac,
                                                                                 Rok))

            If IsNothing(do_Odchylka05) Then
                M.DennyVymeriavaciZaklad = VypocitajDennyVymeriavaciZaklad(_pracPomer, M)
            Else
                M.DennyVymeriavaciZaklad = do_Odchylka05.Hodnota1
            End If

            ' Income compensation runs only for relations that have a sickness entry. It uses that
            ' relation's time record from DictPamCas, which must also have the key.
            If (DictPamNemocVypocet.ContainsKey(_pracPomer.Oid) = True) Then
                VypocitajNahraduPrijmu(_pracPomer, M, Me.DictPamCas(_pracPomer.Oid))
            End If
        Next

        Return 0
    End Function


End Class
End Namespace
