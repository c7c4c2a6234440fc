' Part of a tax-return class that works out several return amounts from its own properties,
' reading and overwriting them in place. PrepocetR117 returns the child tax bonus under rules that
' change with RokPriznania. PrepocetZaverecnaUroven fills the final-section cells, including the
' 2% or 3% share of s10r124, and then commits the edit. NapocetzHK loads cash-book totals first,
' then insurance totals, then runs the full recalculation. The cash-book totals are summed across
' every accounting year that the return's calendar year overlaps, each year through its own unit
' of work.
Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna


#Region " Fyzicka Osoba DPFO "
#Region " Danovy bonus na dieta "
    REM == Priloha 2e =========================================================

    Private Function PrepocetR117() As Decimal
        ' The result stays 0 unless one of the gate conditions further down holds. Otherwise it is
        ' the smaller of the summed per-child bonuses and the base-derived limit in
        ' VypocetZakladu.
        Dim DanovyBonusNaDietu As Decimal
        DanovyBonusNaDietu = 0
        ' From 2025 the limit is built month by month. Above the income cap, each child's stored
        ' bonus is reduced before the final minimum is taken.
        If RokPriznania >= 2025 Then
            Dim ZakladDane As Decimal = 0
            Dim VypocetZakladu As Decimal = 0

            ' The yearly base is split evenly over 12 months. For example, 24000 gives 2000 per
            ' month, and two children in every month at 0.36 give 720 per month, so 8640 for the
            ' year.
            ZakladDane = (S02r34aZakladDane + S03r038 + S05r045)
            Dim ZakladDaneNaMesiac As Decimal = ZakladDane / 12

            Dim koeficient As Decimal
            For mesiac As Integer = 0 To 11
                ' The coefficient depends on the child count for that month, so months with no
                ' child add nothing; six or more children all use 0.64.
                Select Case PocetDetiZaMesiac(mesiac)
                    Case 0
                        koeficient = 0
                    Case 1
                        koeficient = 0.29
                    Case 2
                        koeficient = 0.36
                    Case 3
                        koeficient = 0.43
                    Case 4
                        koeficient = 0.5
                    Case 5
                        koeficient = 0.57
                    Case Else
                        koeficient = 0.64

                End Select
                VypocetZakladu = VypocetZakladu + (ZakladDaneNaMesiac * koeficient)
            Next
            ' Taking the minimum caps the bonus at the computed limit. If no bonus, limit or child
            ' count is positive, the function returns 0.
            If DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d > 0 Or VypocetZakladu > 0 Or PocetDeti > 0 Then DanovyBonusNaDietu = Math.Min(DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d, VypocetZakladu)

            Dim strop As Decimal = 25740
            ' Above 25740 the excess is cut by 10%. For example, a base of 30000 gives
            ' (30000-25740)*0.1 = 426.00 for a full year, or 35.50 per month.
            If ZakladDane > strop Then

                Dim prekroceny As Decimal = Math.Round((ZakladDane - strop) * 0.1D, 2)
                Dim prekrocenyMesacne As Decimal = Math.Round(((ZakladDane - strop) * 0.1D) / 12, 2)
                ' The reduction overwrites the DanovyBonusDieta properties themselves, and a child
                ' whose bonus is 0 is skipped. A full 12 months takes the whole yearly amount;
                ' fewer months take the rounded monthly figure times the months, so 6 months
                ' remove 213.00.
                If Not DanovyBonusDieta1d = 0 Then
                    If PocetMesiacovDieta(0) = 12 Then
                        DanovyBonusDieta1d = Math.Round(DanovyBonusDieta1d - prekroceny, 2)
                    Else
                        DanovyBonusDieta1d = Math.Round(DanovyBonusDieta1d - ((prekrocenyMesacne) * PocetMesiacovDieta(0)), 2)
                    End If
                End If

                If Not DanovyBonusDieta2d = 0 Then
                    If PocetMesiacovDieta(1) = 12 Then
                        DanovyBonusDieta2d = Math.Round(DanovyBonusDieta2d - prekroceny, 2)
                    Else
                        DanovyBonusDieta2d = Math.Round(DanovyBonusDieta2d - ((prekrocenyMesacne) * PocetMesiacovDieta(1)), 2)
                    End If
                End If

                If Not DanovyBonusDieta3d = 0 Then
                    If PocetMesiacovDieta(2) = 12 Then
                        DanovyBonusDieta3d = Math.Round(DanovyBonusDieta3d - prekroceny, 2)
                    Else
                        DanovyBonusDieta3d = Math.Round(DanovyBonusDieta3d - ((prekrocenyMesacne) * PocetMesiacovDieta(2)), 2)
                    End If
                End If

                If Not DanovyBonusDieta4d = 0 Then
                    If PocetMesiacovDieta(3) = 12 Then
                        DanovyBonusDieta4d = Math.Round(DanovyBonusDieta4d - prekroceny, 2)
                    Else
                        DanovyBonusDieta4d = Math.Round(DanovyBonusDieta4d - ((prekrocenyMesacne) * PocetMesiacovDieta(3)), 2)
                    End If
                End If
                ' The minimum is taken again so the result reflects the reduced bonuses.
                If DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d > 0 Or VypocetZakladu > 0 Or PocetDeti > 0 Then DanovyBonusNaDietu = Math.Min(DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d, VypocetZakladu)
            End If

        ElseIf RokPriznania >= 2024 Then
            ' For 2024 the monthly method is the same but with lower coefficients (0.2 to 0.55),
            ' and there is no income-cap reduction.
            Dim ZakladDane As Decimal = 0
            Dim VypocetZakladu As Decimal = 0

            ZakladDane = (S02r34aZakladDane + S03r038 + S05r045)
            Dim ZakladDaneNaMesiac As Decimal = ZakladDane / 12

            Dim koeficient As Decimal
            For mesiac As Integer = 0 To 11
                Select Case PocetDetiZaMesiac(mesiac)
                    Case 0
                        koeficient = 0
                    Case 1
                        koeficient = 0.2
                    Case 2
                        koeficient = 0.27
                    Case 3
                        koeficient = 0.34
                    Case 4
                        koeficient = 0.41
                    Case 5
                        koeficient = 0.48
                    Case Else
                        koeficient = 0.55

                End Select
                VypocetZakladu = VypocetZakladu + (ZakladDaneNaMesiac * koeficient)
            Next
            If DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d > 0 Or VypocetZakladu > 0 Or PocetDeti > 0 Then DanovyBonusNaDietu = Math.Min(DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d, VypocetZakladu)
        Else
            Dim ZakladDane As Decimal = 0
            Dim VypocetZakladu As Decimal = 0

            ZakladDane = (S02r34aZakladDane + S03r038 + S05r045)
            ' Before 2024 one coefficient, chosen by PocetDeti, is applied to the whole yearly
            ' base; monthly child counts are not used.
            Select Case PocetDeti
                Case 0 : VypocetZakladu = ZakladDane * 0
                Case 1 : VypocetZakladu = ZakladDane * 0.2
                Case 2 : VypocetZakladu = ZakladDane * 0.27
                Case 3 : VypocetZakladu = ZakladDane * 0.34
                Case 4 : VypocetZakladu = ZakladDane * 0.41
                Case 5 : VypocetZakladu = ZakladDane * 0.48
                Case Else : VypocetZakladu = ZakladDane * 0.55
            End Select

            If DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d > 0 Or VypocetZakladu > 0 Or PocetDeti > 0 Then DanovyBonusNaDietu = Math.Min(DanovyBonusDieta1d + DanovyBonusDieta2d + DanovyBonusDieta3d + DanovyBonusDieta4d, VypocetZakladu)

        End If

        Return DanovyBonusNaDietu
    End Function

    Private Sub PrepocetZaverecnaUroven(propertyName As String)
        ' For a supplementary return with s11r137 filled in, rows 138, 142 and 144 become the
        ' differences between the section 10 values and the previously declared ones.
        If DruhDanovehoPriznania = eDpfoDruhPriznania.Dodatočné_daňové_priznanie Then
            If s11r137 <> 0 Then
                s11r138 = s10r116 - s11r137
                s11r142 = s10r121 - s11r141
                s11r144 = s10r127 - s11r143
            End If
        End If
        Dim vypocitanepolickody As Decimal = 0
        Dim vypocitanepolicnex As Decimal = 0

        ' Both shares are rounded to cents, and a share below 3 becomes 0. For example, s10r124 =
        ' 120 gives 2.40, which drops to 0, and 3.60, which is kept.
        vypocitanepolickody = CType(Math.Round(s10r124 * 0.02, 2), Decimal)
        vypocitanepolicnex = CType(Math.Round(s10r124 * 0.03, 2), Decimal)

        If vypocitanepolickody < 3 Then vypocitanepolickody = 0
        If vypocitanepolicnex < 3 Then vypocitanepolicnex = 0

        ' Opting out clears both the amount and the 3% flag; otherwise the flag picks the 3% share
        ' over the 2% one.
        If s12neuplatnujem Then
            s12r151 = 0
            s12splnam3perc = False
        Else
            REM  2% vyaht
            If s12splnam3perc Then
                s12r151 = vypocitanepolicnex
            Else
                s12r151 = vypocitanepolickody
            End If

        End If

        s18r08 = S03r037

        ' EndEdit commits the values written above.
        Me.EndEdit()
    End Sub

#End Region
#Region " Nacitanie Dennik -> Bunky v priznani "

    ''' <summary> Napocitaj z HK </summary>
    Public Sub NapocetzHK()
        ' The cash-book and insurance totals must be loaded before PrepocetDP runs, so that the
        ' recalculation uses them.
        NapocetzPenaznehoDennikaPosunuty()
        NapocetPoistovnePosunuty()
        PrepocetDP(False, "")
    End Sub


    ''' <summary>
    ''' Prechadza rozsah [datumOd, datumDo] v krokoch po rokoch a pre kazdy
    ''' rok vykonava predany kod spracuj; pre aktualny rok s aktualnym UOW,
    ''' pre ostatne roky s posunutym UOW.
    ''' Ak VytvorUOWPodlaRoka zlyha, vynimka sa propaguje volajucemu.
    ''' </summary>
    Private Sub PreKazdyUowRozsahuPosunuty(datumOd As Date, datumDo As Date,
                                           spracuj As Action(Of UnitOfWorkEcoSun))
        For Each urok In Uow.AplikaciaData.ROTDict.RokyPretinajuceRozsah(datumOd, datumDo)
            ' The current year reuses the object's own Uow and does not dispose it. Any other year
            ' gets a new unit of work that is disposed once spracuj returns.
            If urok.Rok = Uow.AplikaciaData.ROT.AppRok.Rok Then
                spracuj(Uow)
            Else
                Using Uow2 = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, urok.Rok, ObneDor.Fw.Base.eAplikaciaTyp.EcoSun, "1")
                    spracuj(Uow2)
                End Using
            End If
        Next
    End Sub


    ''' <summary> Napocitaj z PenDennika = Penazny denik </summary>
    Private Sub NapocetzPenaznehoDennikaPosunuty()
        Dim datumOd = New Date(RokPriznania, 1, 1)
        Dim datumDo = New Date(RokPriznania, 12, 31)

        Dim sumS014 As Decimal = 0
        Dim sumS015 As Decimal = 0
        Dim sumS016 As Decimal = 0
        Dim sumS018 As Decimal = 0
        Dim sumS019 As Decimal = 0
        Dim sumS020 As Decimal = 0
        Dim sumS021 As Decimal = 0
        Dim sumS022 As Decimal = 0
        Dim sumS023 As Decimal = 0

        ' The lambda captures the local sums, so the ByRef updates add up across every year's unit
        ' of work instead of restarting.
        PreKazdyUowRozsahuPosunuty(datumOd, datumDo, Sub(u)
                                                         NapocetzPenaznehoDennika(u, datumOd, datumDo, sumS014, sumS015, sumS016, sumS018, sumS019, sumS020, sumS021, sumS022, sumS023)
                                                     End Sub)

        ' Column 17 is counted in neither total: income is columns 14 to 16 and expenses are
        ' columns 18 to 23.
        S03tab1r02prijmy = sumS014 + sumS015 + sumS016

        S03tab1r02vydavky = sumS018 + sumS019 + sumS020 + sumS021 + sumS022 + sumS023

        zDennikaS014 = sumS014
        zDennikaS015 = sumS015
        zDennikaS016 = sumS016
        zDennikaS018 = sumS018
        zDennikaS019 = sumS019
        zDennikaS020 = sumS020
        zDennikaS021 = sumS021
        zDennikaS022 = sumS022
        zDennikaS023 = sumS023
    End Sub

    ''' <summary>
    ''' Adds the cash-book columns 14-16 (income) and 18-23 (expenses) of the entries dated within [datumOd, datumDo]
    ''' that one accounting year's unit of work holds (written from its caller NapocetzPenaznehoDennikaPosunuty).
    ''' </summary>
    Private Shared Sub NapocetzPenaznehoDennika(u As UnitOfWorkEcoSun, datumOd As Date, datumDo As Date,
                                                ByRef sumS014 As Decimal, ByRef sumS015 As Decimal, ByRef sumS016 As Decimal,
                                                ByRef sumS018 As Decimal, ByRef sumS019 As Decimal, ByRef sumS020 As Decimal,
                                                ByRef sumS021 As Decimal, ByRef sumS022 As Decimal, ByRef sumS023 As Decimal)
        ' Loading the filtered rows once lets nine in-memory sums run over the same list; with no
        ' matching rows each sum adds 0.
        Dim lZaznamy = (From s In u.Query(Of tPenaznyDennik)() Where s.Datum >= datumOd And s.Datum <= datumDo).ToList()
        sumS014 += lZaznamy.Sum(Function(s) s.S014)
        sumS015 += lZaznamy.Sum(Function(s) s.S015)
        sumS016 += lZaznamy.Sum(Function(s) s.S016)
        sumS018 += lZaznamy.Sum(Function(s) s.S018)
        sumS019 += lZaznamy.Sum(Function(s) s.S019)
        sumS020 += lZaznamy.Sum(Function(s) s.S020)
        sumS021 += lZaznamy.Sum(Function(s) s.S021)
        sumS022 += lZaznamy.Sum(Function(s) s.S022)
        sumS023 += lZaznamy.Sum(Function(s) s.S023)
    End Sub

#End Region

#End Region
End Class
