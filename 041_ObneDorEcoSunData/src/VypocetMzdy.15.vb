' Works out how much may be deducted from an employee's pay for each kind of claim, spreads the
' employee's deductions across their employment calculations, and stores the results.
' MaxSumaZrazky2022_2 fills a MaxZrazky record with the seizable amounts for non-priority claims,
' priority claims and maintenance. It derives them from the total net wage, the
' subsistence-minimum record valid for the month and the number of dependants.
' UlozZrazkyDotPamMzdyVypocet splits each deduction over the calculations, capped by
' Me.MaxZrazka.CistaMzdaSpolu. It writes rows into DictPamZrazky and per-deduction totals into
' DictZrazeneZrazkySpoluZaPracPomery. UlozZrazkyDoZoznamuZrazokZamestnanca reads those totals to
' update the stored deduction records and their monthly archive, so it must run after the
' distribution, because a deduction without a total is saved as zero.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Vypocty pre ZBS a OL  10.2020"

    ''' <summary>
    ''' Visits the employee's calculations, highest CistaMzda first. For each one it walks
    ''' ZoznamZrazok in order and gives each deduction the smallest of three amounts: the part not
    ''' taken by earlier calculations, the room left under the ceiling, and this calculation's net
    ''' plus M980 items. Example with ceiling 500, one calculation netting 500, deductions of 300
    ''' and 400: the first gets 300 and the second gets min(400, 500-300) = 200.
    ''' </summary>
    Private Sub UlozZrazkyDotPamMzdyVypocet(in_zamestnanec As tPamKmen, ByRef ZoznamZrazok As List(Of VypocitaneZrazky))
        Dim CiastkaArozsah As Integer = 0
        Dim CiastkaProPamMzdyVypocet As Decimal = 0
        Dim CiastkaProPamZrazky As Decimal = 0
        ' Holds, per position in ZoznamZrazok, how much earlier calculations already assigned.
        ' CiastkaArozsah indexes it and restarts at 0 for each calculation.
        Dim PolCiastkaArozsah(ZoznamZrazok.Count - 1) As Decimal
        Dim GuidPamMzdyVypocet As Guid
        Dim PamMzdyVypocet As PamMzdyVypocet
        Dim DictPamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky)
        Dim DictPamMzdyVypocetPolozky_m980 As List(Of PamMzdyVypocetPolozky)
        Dim CiastkaVypocetPolozky_m980 As Decimal

        ' Descending order makes the calculations with the higher net wage absorb deductions
        ' first.
        Dim PamMzdyVypocetList = Me.DictPamMzdyVypocet(in_zamestnanec.Oid).OrderByDescending(Function(lpp) lpp.Value.CistaMzda)
        Dim ZamestnanciCistaMzdaDESC = (From lpp In PamMzdyVypocetList Select New With {lpp.Key, lpp.Value.CistaMzda})

        ' Cleared so the totals hold only this employee's distribution, which the save step then
        ' reads.
        Me.DictZrazeneZrazkySpoluZaPracPomery.Clear()
        '--- Zrazka na 1 zamestnanca su mozne aj pri viacerych pracovnych pomeroch    

        For i = 0 To ZamestnanciCistaMzdaDESC.Count() - 1

            GuidPamMzdyVypocet = ZamestnanciCistaMzdaDESC.ElementAt(i).Key
            PamMzdyVypocet = Me.DictPamMzdyVypocet(in_zamestnanec.Oid)(GuidPamMzdyVypocet)
            CiastkaVypocetPolozky_m980 = 0
            DictPamMzdyVypocetPolozky = Me.DictPamMzdyVypocetPolozky(GuidPamMzdyVypocet)
            ' Current-month M980 items raise both the ceiling and this calculation's own capacity.
            DictPamMzdyVypocetPolozky_m980 = DictPamMzdyVypocetPolozky.FindAll(Function(x) x.MzdovaPolozka.Kod = "M980" And x.Mesiac = Me.Mesiac)
            For Each Polozka As PamMzdyVypocetPolozky In DictPamMzdyVypocetPolozky_m980
                CiastkaVypocetPolozky_m980 += Polozka.Ciastka
            Next

            ' Reset per calculation, so the ceiling is applied to each calculation on its own,
            ' while PolCiastkaArozsah carries what is already taken.
            CiastkaProPamZrazky = 0
            CiastkaArozsah = 0

            With Me.MaxZrazka
                ' Ceiling for this calculation: total net wage plus this calculation's M980 sum.
                Dim CistaMzdaSpolu As Decimal = CType(.CistaMzdaSpolu + CiastkaVypocetPolozky_m980, Decimal)
                For Each sr In ZoznamZrazok
                    ' Once the ceiling is used up, the remaining deductions are skipped and the
                    ' index stops advancing.
                    If CistaMzdaSpolu > CiastkaProPamZrazky Then

                        ' The first branch caps by the room left under the ceiling. The second
                        ' caps by this calculation's own net. Otherwise the whole remaining amount
                        ' of the deduction is taken.
                        If sr.Zrazene - PolCiastkaArozsah(CiastkaArozsah) > CistaMzdaSpolu - CiastkaProPamZrazky Then
                            CiastkaProPamMzdyVypocet = CistaMzdaSpolu - CiastkaProPamZrazky
                        ElseIf PamMzdyVypocet.CistaMzda + CiastkaVypocetPolozky_m980 < sr.Zrazene - PolCiastkaArozsah(CiastkaArozsah) Then
                            CiastkaProPamMzdyVypocet = PamMzdyVypocet.CistaMzda + CiastkaVypocetPolozky_m980
                        Else
                            CiastkaProPamMzdyVypocet = sr.Zrazene - PolCiastkaArozsah(CiastkaArozsah)
                        End If

                        ' The key is created even when the amount turns out not positive, so every
                        ' visited deduction appears in the totals.
                        If Not Me.DictZrazeneZrazkySpoluZaPracPomery.ContainsKey(sr.Oid) Then
                            Me.DictZrazeneZrazkySpoluZaPracPomery.Add(sr.Oid, Decimal.Zero)
                        End If
                        Me.DictZrazeneZrazkySpoluZaPracPomery(sr.Oid) += CiastkaProPamMzdyVypocet

                        ' Only positive amounts create a PamZrazkyVypocet row and count against
                        ' the ceiling and the already-taken array.
                        If CiastkaProPamMzdyVypocet > 0 Then
                            Dim PamZrazkyVypocet As New PamZrazkyVypocet()
                            PamZrazkyVypocet.Zrazka = CiastkaProPamMzdyVypocet
                            PamZrazkyVypocet.ZrazkaOid = sr.Oid
                            If Not Me.DictPamZrazky.ContainsKey(GuidPamMzdyVypocet) Then
                                Me.DictPamZrazky.Add(GuidPamMzdyVypocet, New List(Of PamZrazkyVypocet))
                            End If
                            Me.DictPamZrazky(GuidPamMzdyVypocet).Add(PamZrazkyVypocet)
                            PolCiastkaArozsah(CiastkaArozsah) += CiastkaProPamMzdyVypocet
                            CiastkaProPamZrazky += CiastkaProPamMzdyVypocet
                        End If
                        CiastkaArozsah += 1
                    End If
                Next
            End With
            ' The sum assigned to this calculation becomes its ZrazkySpolu, and the record is
            ' written back under its key.
            PamMzdyVypocet.ZrazkySpolu = CiastkaProPamZrazky
            Me.DictPamMzdyVypocet(in_zamestnanec.Oid)(GuidPamMzdyVypocet) = PamMzdyVypocet

        Next i

    End Sub

    ''' <summary>
    ''' Saves each deduction with a non-empty Oid. Its amount for this month is the distribution
    ''' total, or 0 if none. Zrazene is recomputed as all archived amounts minus this month's
    ''' archived amount plus the new amount, so recomputing the same month does not count it twice.
    ''' Example: archive total 100 including 30 for this month, new amount 40, giving 100 - 30 + 40
    ''' = 110.
    ''' </summary>
    Private Sub UlozZrazkyDoZoznamuZrazokZamestnanca(ZoznamZrazok As List(Of VypocitaneZrazky))

        For Each Zrazka As VypocitaneZrazky In ZoznamZrazok

            If Zrazka.Oid = Guid.Empty Then Continue For

            Dim PamZrazky As tPamZrazky
            PamZrazky = CType(Me.EditUOW.FindObject(GetType(tPamZrazky), CriteriaOperator.Parse("Oid=? ", Zrazka.Oid)), tPamZrazky)
            With PamZrazky
                If Me.DictZrazeneZrazkySpoluZaPracPomery.ContainsKey(Zrazka.Oid) Then
                    .Zrazka = Me.DictZrazeneZrazkySpoluZaPracPomery(Zrazka.Oid)
                Else
                    .Zrazka = 0
                End If

                .Zrazene = CDec(Me.EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse("Sum(Zrazka)"), CriteriaOperator.Parse("Zrazky.Oid=?", .Oid)))
                .Zrazene -= CDec(Me.EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse("Sum(Zrazka)"), CriteriaOperator.Parse("Zrazky.Oid=? And Rok=? And Mesiac=? ", .Oid, Me.Rok, Me.Mesiac)))
                .Zrazene += .Zrazka

                ' The archive is filtered to the current Rok and Mesiac. The first match is
                ' overwritten; otherwise a new archive row is added.
                With PamZrazky.Archiv
                    .Criteria = CriteriaOperator.Parse("Rok=? And Mesiac=? ", Me.Rok, Me.Mesiac)
                    If .Count > 0 Then
                        CType(.[Object](0), tPamZrazkyArchiv).Zrazka = PamZrazky.Zrazka
                        CType(.[Object](0), tPamZrazkyArchiv).Save()
                    Else

                        Dim PamZrazkyArchiv As New tPamZrazkyArchiv(Me.EditUOW)
                        With PamZrazkyArchiv
                            .Zrazka = PamZrazky.Zrazka
                            .Rok = Me.Rok
                            .Mesiac = Me.Mesiac
                        End With
                        PamZrazky.Archiv.Add(PamZrazkyArchiv)
                    End If
                End With

                ' A remaining balance is kept only for deductions that are not monthly and have a
                ' nonzero TypZrazky or DruhZrazky of 2 or more. All others get zero.
                If PamZrazky.MesacnaZrazka = False AndAlso (PamZrazky.TypZrazky <> 0 OrElse PamZrazky.DruhZrazky >= 2) Then
                    .Zostatok = PamZrazky.DlznaSuma - PamZrazky.Zrazene
                Else
                    .Zostatok = Decimal.Zero
                End If

                ' Stored as month/year without zero padding, e.g. "3/2022".
                .PoslednaZrazka = Me.Mesiac.ToString & "/" & Me.Rok.ToString
                .Save()
            End With
        Next

        ' One commit after the loop, so all deduction and archive changes are saved together.
        Me.EditUOW.CommitChanges()
    End Sub


    '--------------------------------------------------------------------------------------------------------
    ' ROZDEL SUMY PRE MAXIMALNU ZRAZKU ZA USTANOVENYCH 'n' MESIACOV 
    '     pre 'n' zrazok v roku 2022
    '      * ministerska vyhlaska 713/2009
    '------------------------------------------------------------------------------------------------------
    Private Sub MaxSumaZrazky2022_2(ByRef RetMaxZrazky As MaxZrazky, in_zamestnanec As tPamKmen, ByVal in_mesiac As Integer)

        ' Result fields start with sentinels. NeprednostnaPohladavka1 is -1 by default, -3 for an
        ' invalid month and 0 when there is no net wage. An early exit on a zero subsistence
        ' minimum leaves -1, with the other amounts at 0.
        With RetMaxZrazky
            ' Fallback percentages, used when no tPamZrazkyKonstanty record is valid for the first
            ' day of the month.
            Dim _Nepostihnutelna_povinny As Decimal = 60 'Vyhlaska MPSVR SR  
            Dim _BeznaNepostihCiastkaManzelka As Decimal = 25
            Dim _BeznaNepostihCiastkaDeti As Decimal = 25
            Dim _VyzivneNepostihCiastkaPovinny As Decimal = 70
            Dim _VyzivneNepostihCiastkaManzelka As Decimal = 70
            Dim _VyzivneNepostihCiastkaDeti As Decimal = 70
            Dim _dochodcaNepostihCiastkaPovinny As Decimal = 100
            Dim _dochodcaNepostihCiastkaManzelka As Decimal = 50
            Dim _dochodcaNepostihCiastkaDeti As Decimal = 50
            Dim _KoeficientZivotneMinimum As Decimal = 1.5D

            .NeprednostnaPohladavka1 = -1
            .PrednostnaPohladavka1 = 0
            .Vyzivne1 = 0
            .PrednostnaPohladavka2 = 0
            .Vyzivne2 = 0

            ' Accepted months run from 1 to just below PamCas_PVodboryAzamestnaneckaRada.
            If IsNothing(in_mesiac) Or Not (Not IsNothing(in_mesiac) AndAlso in_mesiac > 0 And in_mesiac < PamCas_PVodboryAzamestnaneckaRada) Then
                .NeprednostnaPohladavka1 = -3
            Else

                Dim _ZivotneMinimum As Decimal

                Dim tPamZrazkyKonstanty As tPamZrazkyKonstanty =
                    CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tPamZrazkyKonstanty)
                If Not IsNothing(tPamZrazkyKonstanty) Then
                    _Nepostihnutelna_povinny = tPamZrazkyKonstanty.BeznaNepostihCiastkaPovinny
                    _BeznaNepostihCiastkaManzelka = tPamZrazkyKonstanty.BeznaNepostihCiastkaManzelka
                    _BeznaNepostihCiastkaDeti = tPamZrazkyKonstanty.BeznaNepostihCiastkaDeti
                    _VyzivneNepostihCiastkaPovinny = tPamZrazkyKonstanty.VyzivneNepostihCiastkaPovinny
                    _VyzivneNepostihCiastkaManzelka = tPamZrazkyKonstanty.VyzivneNepostihCiastkaManzelka
                    _VyzivneNepostihCiastkaDeti = tPamZrazkyKonstanty.VyzivneNepostihCiastkaDeti
                    _dochodcaNepostihCiastkaPovinny = tPamZrazkyKonstanty.DochodcaNepostihCiastkaPovinny
                    _dochodcaNepostihCiastkaManzelka = tPamZrazkyKonstanty.DochodcaNepostihCiastkaManzelka
                    _dochodcaNepostihCiastkaDeti = tPamZrazkyKonstanty.DochodcaNepostihCiastkaDeti
                    _KoeficientZivotneMinimum = tPamZrazkyKonstanty.NasobokZivotnehoMinima
                End If

                Dim _Vyzivne_nepostih_rozmedzie As Decimal = 0
                ' ObdobieRokMesiac is compared as a yyyymm number. Periods before 202201 leave the
                ' limit at 0.
                Select Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac
                    Case > 202206
                        _Vyzivne_nepostih_rozmedzie = 984.54D 'limit vyzivneho, vyuctovacie zaklady a podpisany za internu
                    Case >= 202201
                        _Vyzivne_nepostih_rozmedzie = 915.84D 'limit vyzivneho, vyuctovacie zaklady a podpisany za internu
                End Select

                'overenie ci nie je za cisty priem v ZS
                If .CistaMzdaSpolu = 0 Then
                    'ak predtym neboli odpocitavane externe zrazky (z DMVD), mohli by byt do neprednostnych priradene ako prve
                    'To je v rozpore s'4 ods.3 zakona 202/94Z.z.
                    .NeprednostnaPohladavka1 = 0
                    Exit Sub
                End If

                ' The subsistence minimum valid on the first day of the month is the base for
                ' every protected amount below.
                _ZivotneMinimum = CDec(CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZivotneMinimum), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tZivotneMinimum).Ciastka)

                If _ZivotneMinimum = 0 Then
                    Exit Sub
                End If

                ' Floor(x * 100) / 100 truncates to whole cents. Example: 234.42 * 60 / 100 =
                ' 140.652, truncated to 140.65.
                Dim _Nepostih_povinny As Decimal = Math.Floor(((_ZivotneMinimum * _Nepostihnutelna_povinny) / 100) * 100) / 100
                Dim _Zivotne_minimum As Decimal = _ZivotneMinimum
                ' For ordinary claims, the spouse and child amounts are percentages of the
                ' debtor's protected amount. The maintenance variants below take percentages of
                ' the subsistence minimum itself.
                Dim _Nepostih_manzelka As Decimal = Math.Floor(((_Nepostih_povinny * _BeznaNepostihCiastkaManzelka) / 100) * 100) / 100
                Dim _Nepostih_deti As Decimal = Math.Floor(((_Nepostih_povinny * _BeznaNepostihCiastkaDeti) / 100) * 100) / 100
                Dim _Nepostih_manzelka_dochodcovia As Decimal = Math.Floor(((_Nepostih_povinny * _dochodcaNepostihCiastkaManzelka) / 100) * 100) / 100
                Dim _Nepostih_deti_dochodcovia As Decimal = Math.Floor(((_Nepostih_povinny * _dochodcaNepostihCiastkaDeti) / 100) * 100) / 100

                '-- vyzivne    
                Dim _Nepostih_manzelka_vyzivne As Decimal = Math.Floor(((_ZivotneMinimum * _BeznaNepostihCiastkaManzelka) / 100) * 100) / 100
                Dim _Nepostih_det_vyzivne As Decimal = Math.Floor(((_ZivotneMinimum * _BeznaNepostihCiastkaDeti) / 100) * 100) / 100
                Dim _Nepostih_manzelka_dochodcovia_vyzivne As Decimal = Math.Floor(((_ZivotneMinimum * _dochodcaNepostihCiastkaManzelka) / 100) * 100) / 100
                Dim _Nepostih_deti_dochodcovia_vyzivne As Decimal = Math.Floor(((_ZivotneMinimum * _dochodcaNepostihCiastkaDeti) / 100) * 100) / 100

                Dim _PocetPovinnychDeti As Integer
                ' Sum(1) counts the tPamRodina rows of this employee marked VyzivovanaOsoba with
                ' the given TypOsoby. Children and spouses differ only in that type value.
                _PocetPovinnychDeti = CInt(Me.EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse(
                                          String.Format("{0}=? And {1}=? And {2}=?", "VyzivovanaOsoba", "TypOsoby", "PamKmen"),
                                          True, PamCas_RiadnaDovolenka, in_zamestnanec.Oid)))
                Dim _PocetManzeliek As Integer
                _PocetManzeliek = CInt(Me.EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse(
                                              String.Format("{0}=? And {1}=? And {2}=?", "VyzivovanaOsoba", "TypOsoby", "PamKmen"),
                                              True, PamCas_NariadeneVolno60PercZamestnavatelom, in_zamestnanec.Oid)))

                'Kontrola Vyzivne:
                Dim _KontrolaVyzivne As Decimal
                _KontrolaVyzivne = Math.Round(_ZivotneMinimum * _KoeficientZivotneMinimum, 2, MidpointRounding.AwayFromZero)

                Dim _Nepostih_Sucet As Decimal
                ' Three times the debtor's protected amount. It is the threshold at which the
                ' amounts below switch from an equal split into thirds to the limited split.
                _Nepostih_Sucet = Math.Round(_Nepostih_povinny * 3, 2, MidpointRounding.AwayFromZero)

                ' Maintenance starts from net wage minus the debtor's maintenance-protected part.
                ' Then a per-dependant part is subtracted, using factor 0.5 for pensioners and
                ' 0.25 otherwise.
                .Vyzivne1 = .CistaMzdaSpolu - Math.Floor((_ZivotneMinimum * 0.6 * _VyzivneNepostihCiastkaPovinny) / 100 * 100) / 100
                '----- osobitny vypocet pre dochodcov --- (podla CHP a platnehp od 01.01.2016)
                'PLATNE OD 01.01.2016 pre vypocet exekucie
                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    .Vyzivne1 -= CType(Math.Round((_ZivotneMinimum * 0.5 * _VyzivneNepostihCiastkaManzelka) / 100, 2, MidpointRounding.AwayFromZero) * _PocetManzeliek, Decimal)
                    .Vyzivne1 -= CType(Math.Round((_ZivotneMinimum * 0.5 * _VyzivneNepostihCiastkaDeti) / 100, 2, MidpointRounding.AwayFromZero) * _PocetPovinnychDeti, Decimal)
                Else
                    .Vyzivne1 -= CType(Math.Round((_ZivotneMinimum * 0.25 * _VyzivneNepostihCiastkaManzelka) / 100, 2, MidpointRounding.AwayFromZero) * _PocetManzeliek, Decimal)
                    .Vyzivne1 -= CType(Math.Round((_ZivotneMinimum * 0.25 * _VyzivneNepostihCiastkaDeti) / 100, 2, MidpointRounding.AwayFromZero) * _PocetPovinnychDeti, Decimal)
                End If
                ' Rounds down so the amount splits into three equal cent values. Example: 100.00
                ' becomes 33.33 * 3 = 99.99.
                .Vyzivne1 = Math.Floor((.Vyzivne1 / 3) * 100) / 100 * 3
                ' Below the threshold, each of the two fields gets one third. Otherwise Vyzivne2
                ' is a third of the period limit, and Vyzivne1 is that third plus everything above
                ' the limit. Example: 1200 with limit 984.54 gives Vyzivne2 328.18 and Vyzivne1
                ' 328.18 + 215.46 = 543.64.
                If .Vyzivne1 < _Nepostih_Sucet Then
                    .Vyzivne1 = .Vyzivne1 / 3
                    .Vyzivne2 = .Vyzivne1
                Else
                    .Vyzivne2 = Math.Floor((_Vyzivne_nepostih_rozmedzie / 3) * 100) / 100
                    .Vyzivne1 = (Math.Floor((_Vyzivne_nepostih_rozmedzie / 3) * 100) / 100) + .Vyzivne1 - _Vyzivne_nepostih_rozmedzie
                End If
                If .Vyzivne1 < 0 Then .Vyzivne1 = 0
                If .Vyzivne2 < 0 Then .Vyzivne2 = 0

                If in_zamestnanec.PamKmenParametre.DochodcaZrazky = True Then
                    _Nepostihnutelna_povinny = _dochodcaNepostihCiastkaPovinny
                    _BeznaNepostihCiastkaManzelka = _dochodcaNepostihCiastkaManzelka
                    _BeznaNepostihCiastkaDeti = _dochodcaNepostihCiastkaDeti
                End If

                ' Total protected amount for dependants, using the pensioner percentages when
                ' DochodcaZrazky is set.
                Dim _SucetCistaMzda As Decimal
                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    _SucetCistaMzda = _Nepostih_manzelka_dochodcovia * _PocetManzeliek
                    _SucetCistaMzda = _SucetCistaMzda + _Nepostih_deti_dochodcovia * _PocetPovinnychDeti
                Else
                    _SucetCistaMzda = _Nepostih_manzelka * _PocetManzeliek
                    _SucetCistaMzda = _SucetCistaMzda + _Nepostih_deti * _PocetPovinnychDeti
                End If

                Dim _Nepostih_SucetCistaMzda As Decimal
                _Nepostih_SucetCistaMzda = .CistaMzdaSpolu - _SucetCistaMzda

                ' When what remains after dependants is under the threshold, the non-priority
                ' amount is a truncated third of net minus the debtor's and dependants' protected
                ' amounts.
                If _Nepostih_SucetCistaMzda < _Nepostih_Sucet Then

                    .NeprednostnaPohladavka1 = .CistaMzdaSpolu - _Nepostih_povinny - _SucetCistaMzda
                    .NeprednostnaPohladavka1 = Math.Floor((.NeprednostnaPohladavka1 / 3) * 100) / 100
                Else

                    Dim _Vyzivne_nepostih_vypocet_MZS As Decimal

                    _Vyzivne_nepostih_vypocet_MZS = Math.Floor((_Nepostih_Sucet / 3) * 100) / 100

                    Dim _KontrolaVyzivne_nepostih As Decimal
                    _KontrolaVyzivne_nepostih = _Nepostih_Sucet + _SucetCistaMzda

                    Dim _Nepostih_vypocet As Decimal
                    ' Above the threshold, if net still exceeds the threshold plus dependants plus
                    ' a third of the threshold, everything beyond threshold and dependants is
                    ' seizable. Otherwise only a truncated third of what is left after that third
                    ' and the dependants is seizable.
                    If .CistaMzdaSpolu - _KontrolaVyzivne_nepostih - _Vyzivne_nepostih_vypocet_MZS > 0 Then
                        .NeprednostnaPohladavka1 = .CistaMzdaSpolu - _Nepostih_Sucet - _SucetCistaMzda
                    Else
                        _Nepostih_vypocet = Math.Floor(((.CistaMzdaSpolu - _Vyzivne_nepostih_vypocet_MZS - _SucetCistaMzda) / 3) * 100) / 100
                        .NeprednostnaPohladavka1 = _Nepostih_vypocet
                    End If
                End If

                ' Negative results from small net wages are clamped to zero.
                If .NeprednostnaPohladavka1 < 0 Then .NeprednostnaPohladavka1 = 0

                ' DalsieSrazky - princip zasluhovanost
                .PrednostnaPohladavka1 = .CistaMzdaSpolu - _Zivotne_minimum

                ' Dependants are subtracted here at the minimum-based amounts, not the
                ' debtor-based ones used for non-priority claims.
                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    .PrednostnaPohladavka1 -= _Nepostih_manzelka_dochodcovia_vyzivne * _PocetManzeliek
                    .PrednostnaPohladavka1 -= _Nepostih_deti_dochodcovia_vyzivne * _PocetPovinnychDeti
                Else
                    .PrednostnaPohladavka1 -= _Nepostih_manzelka_vyzivne * _PocetManzeliek
                    .PrednostnaPohladavka1 -= _Nepostih_det_vyzivne * _PocetPovinnychDeti
                End If

                ' Same split as for maintenance, but with the threshold itself as the limit: equal
                ' thirds below it, otherwise one third in PrednostnaPohladavka2 and the third plus
                ' the excess in PrednostnaPohladavka1.
                If .PrednostnaPohladavka1 < _Nepostih_Sucet Then
                    'toto je ok bez ohladu na to pri ktorych (mesacoch) mala nedostatocnu vymerovaciu zakladnu
                    .PrednostnaPohladavka1 = Math.Floor((.PrednostnaPohladavka1 / 3) * 100) / 100 * 3
                    .PrednostnaPohladavka1 = .PrednostnaPohladavka1 / 3
                    .PrednostnaPohladavka2 = .PrednostnaPohladavka1
                Else
                    .PrednostnaPohladavka2 = Math.Floor((_Nepostih_Sucet / 3) * 100) / 100
                    .PrednostnaPohladavka1 = (Math.Floor((_Nepostih_Sucet / 3) * 100) / 100) + .PrednostnaPohladavka1 - _Nepostih_Sucet
                End If
                If .PrednostnaPohladavka1 < 0 Then .PrednostnaPohladavka1 = 0
                If .PrednostnaPohladavka2 < 0 Then .PrednostnaPohladavka2 = 0
            End If
        End With


    End Sub

#End Region

End Class
