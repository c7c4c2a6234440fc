' Handles several stages of a monthly payroll run that share the instance's EditUOW, Rok, Mesiac,
' the per-day PamCas arrays and the DictPamMzdyVypocet entries. On holidays it copies absence
' values from the nearest working day in the per-day arrays, looking forward first and then
' backward. Other members compute the planned daily hours and the minimum hourly rate from the
' global payroll settings, split credited days by health status, and add excess items for housing
' contributions. They also start health-insurance notifications and create a unit of work for
' another year. Dispose puts back the saved current year and month before it releases EditUOW.
Imports System.Runtime.InteropServices.ComTypes
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports LinqToDB
Imports FinstatApi
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors


Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Walks day indexes 0 through the month length. A day counts as a holiday when PamCas(2) is -1
    ''' and PamCas(0) is positive. The search first looks forward across days whose PamCas(0) is
    ''' zero and copies absence values from the first non-zero day. If nothing is copied, it looks
    ''' backward in the same way. At the month edges it checks the neighbouring month's shift for
    ''' absences of kinds 17, 18 or 1015 instead.
    ''' </summary>
    Private Sub AbsenciaPredPoSviatku(in_PracPomer As tPamPracovnyPomer)

        ' If Parametre or the calendar is Nothing, the comparison gives Nothing, which If treats
        ' as False, so the method carries on.
        If (in_PracPomer.Parametre?.PlanovaciKalendar?.NepretrzitaPrevadzka = True) Then Exit Sub

        'ak je mesačne odmeňovaný, tak treba overit, či je nastavene preplácanie sviatkov
        If in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
            ' Monthly-paid employment relationships are only handled when the global setting for
            ' paying holidays in monthly wages is switched on.
            If (PamNastaveniaGlobal.PreplacatSviatMesMzd = False) Then Exit Sub
        End If


        Dim PocetDniVMesiaci As Integer
        ' The month length is used as an inclusive upper bound, so index PocetDniVMesiaci is
        ' treated as the last calendar day.
        PocetDniVMesiaci = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
        Dim nCountDays As Integer
        nCountDays = 1

        Dim nAbsencia As Decimal
        nAbsencia = 0
        Dim lNajdene As Boolean
        lNajdene = False

        Dim DatumAbsencie As Date
        DatumAbsencie = Nothing

        Dim PrvaSmenaPoAbsencii As Date
        PrvaSmenaPoAbsencii = Nothing

        Dim PlanovanyDennyFond As Decimal
        ' One daily fund value is read for the whole method. It is written straight onto a holiday
        ' when an absence found in the neighbouring month confirms it.
        PlanovanyDennyFond = Me.DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond

        For nDen As Integer = 0 To PocetDniVMesiaci
            lNajdene = False
            If PamCas(2)(nDen) = -1 AndAlso PamCas(0)(nDen) > 0 Then 'sviatok
                If nDen < PocetDniVMesiaci Then
                    ' The loop stops at the first day with a non-zero PamCas(0), at the end of the
                    ' array, or past the month length. Example: holiday on day 5, days 6 and 7 are
                    ' zero, and day 8 is non-zero. The offset climbs from 1 to 3, so the values of
                    ' day 8 are copied onto day 5.
                    Do While nDen + nCountDays < PamCas(0).Count AndAlso PamCas(0)(nDen + nCountDays) = 0 AndAlso (nDen + nCountDays <= PocetDniVMesiaci)
                        nCountDays += 1
                    Loop
                    NastavAbsenciuCezSviatok(nDen, nCountDays, lNajdene)
                ElseIf nDen = PocetDniVMesiaci Then
                    ' On the last day of the month the forward neighbour lies in the next month,
                    ' so the search starts on the first day of that month.
                    DatumAbsencie = New Date(Rok, Mesiac, 1).AddMonths(1)
                    PrvaSmenaPoAbsencii = VratPracovnuSmenu(DatumAbsencie, 1, in_PracPomer)
                    ' A Date compared with Nothing compares against Date.MinValue, so this only
                    ' checks that a shift date was returned.
                    If PrvaSmenaPoAbsencii > Nothing Then

                        ' Sum(1) counts the absence records of this employment relationship that
                        ' start exactly on the shift date. When nothing matches, Evaluate yields
                        ' Nothing, which CType turns into 0.
                        nAbsencia = CType(Me.EditUOW.Evaluate(Of tPamNepritomnost)(CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("PracPomer.Oid=? And ObdobieOd=? And DruhNepritomnosti IN(17,18,1015)", in_PracPomer.Oid, PrvaSmenaPoAbsencii)), Decimal)

                        If nAbsencia > 0 Then 'absencia bezprostredne po sviatku
                            ' The holiday gets the full planned daily fund instead of a value
                            ' copied from a neighbouring day.
                            PamCas(PamCas_Absencia)(nDen) = PlanovanyDennyFond
                        End If
                    End If
                End If
                ' The backward search runs only when the forward copy found no positive value.
                If lNajdene = False Then
                    If nDen > 1 Then
                        nCountDays = -1
                        ' Example: holiday on day 10, day 9 is zero and day 8 is non-zero. The
                        ' offset goes from -1 to -2, so the values of day 8 are copied onto day
                        ' 10.
                        Do While PamCas(0)(nDen + nCountDays) = 0 AndAlso nDen + nCountDays > 0
                            nCountDays -= 1
                        Loop
                        NastavAbsenciuCezSviatok(nDen, nCountDays, lNajdene)
                    ElseIf nDen = 1 Then 'predchadzajuci mesiac
                        ' On day 1 the backward neighbour is the last day of the previous month.
                        DatumAbsencie = (New Date(Rok, Mesiac, 1)).AddDays(-1)
                        PrvaSmenaPoAbsencii = VratPracovnuSmenu(DatumAbsencie, -1, in_PracPomer)
                        If PrvaSmenaPoAbsencii > Nothing Then

                            nAbsencia = CType(Me.EditUOW.Evaluate(Of tPamNepritomnost)(CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("PracPomer.Oid=? And ObdobieOd=? And DruhNepritomnosti IN(17,18,1015)", in_PracPomer.Oid, PrvaSmenaPoAbsencii)), Decimal)
                            If nAbsencia > 0 Then PamCas(PamCas_Absencia)(nDen) = PlanovanyDennyFond
                        End If
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies each of the three absence arrays from day i+Ofset onto day i, but only where the
    ''' source value is positive. It sets lNajdene when at least one value was copied. Only the
    ''' upper array bound is checked, so a negative target index is left for the caller to avoid.
    ''' </summary>
    Private Sub NastavAbsenciuCezSviatok(i As Integer, Ofset As Integer, ByRef lNajdene As Boolean)

        ' pre každy nepracovny  den v mesiaci sa najde
        ' prv pracovy den.  ak     v tento den pracovny pomer ma aspoň jeden odpracovany den
        '                   ak sa neodpracoval ani le jeden den, potom je tento mesiac nepritomny ale vypocita sa iba sa jeden sviatok . jeden

        'NOTE! Ak nastane iny pripad =tj PP je nepritomny aj v den, ktory nasleduju po dni pracovne, ale neaktivny  (tj. v priebehu mes aj febr) tj tu by sme dostatali zle vysledky!!!!!!!!!!

        If Me.PamCas(PamCas_Absencia).Length - 1 < (i + Ofset) Then Exit Sub

        Dim lSkut As Decimal
        lSkut = Me.PamCas(PamCas_Absencia)(i + Ofset)

        ' A zero or negative source leaves the holiday's existing value and does not set lNajdene.
        If lSkut > 0 Then
            Me.PamCas(PamCas_Absencia)(i) = lSkut
            lNajdene = True
        End If

        Dim lSkutDov As Decimal
        lSkutDov = Me.PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(i + Ofset)
        If lSkutDov > 0 Then
            Me.PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(i) = lSkutDov
            lNajdene = True
        End If

        Dim lSkutDov2Dni As Decimal
        lSkutDov2Dni = Me.PamCas(PamCas_AbsenciaKratenieDov2Dni)(i + Ofset)
        If lSkutDov2Dni > 0 Then
            Me.PamCas(PamCas_AbsenciaKratenieDov2Dni)(i) = lSkutDov2Dni
            lNajdene = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the OdDatum of the first matching day in the employment relationship's own planning
    ''' calendar, or Nothing (Date.MinValue) when none matches. The filter and sort are set on the
    ''' calendar's Dni collection itself and remain in place after the call.
    ''' </summary>
    Private Function VratPracovnuSmenu(in_OdDatum As Date, in_Smer As Integer, in_PracPomer As tPamPracovnyPomer) As Date
        VratPracovnuSmenu = Nothing
        'in_Smer = 1 tj opačnym smerom

        Dim Dni = in_PracPomer.Parametre.PlanovaciKalendar.Dni
        ' The window runs from in_OdDatum up to but not including in_OdDatum plus in_Smer days, so
        ' with 1 it covers exactly that day. Days whose DruhSmeny is -1 are excluded.
        Dni.Criteria = CriteriaOperator.Parse("OdDatum>=? And OdDatum<? And DruhSmeny>?", in_OdDatum, in_OdDatum.AddDays(in_Smer), -1)

        Dim sc As New SortingCollection()
        If in_Smer > 0 Then
            sc.Add(New SortProperty("OdDatum", SortingDirection.Ascending))
        Else
            sc.Add(New SortProperty("OdDatum", SortingDirection.Descending))
        End If
        Dni.Sorting = sc
        If Dni.Count > 0 Then
            VratPracovnuSmenu = CType(Dni(0), tPlanovaciKalendarDni).OdDatum
        End If
    End Function

    ''' <summary>
    ''' Starts from the weekly hours divided by 5, for example 37.5 / 5 = 7.5. For a
    ''' continuous-operation calendar it uses the month's calendar hours divided by the number of
    ''' shift days instead. Every result is rounded to 2 decimals, away from zero.
    ''' </summary>
    Private Function DajPlanovanyDennyFond(PracPomerParametre As tPamPracovnyPomerParametre) As Decimal
        'odpracovane za pracovne dni v mesiaci / pocet pracovnych dni v mesiaci
        Dim PlanovanyDennyFond As Decimal
        PlanovanyDennyFond = PracPomerParametre.UvazokHodin / 5

        Dim Fond As Decimal
        Dim nPocetDniVMesiaci As Decimal
        ' The month is bounded by its first day on OdDatum and its last day on DoDatum, so only
        ' days lying wholly inside the month count.
        Fond = Me.EditUOW.Evaluate(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse($"Sum({NameOf(tPlanovaciKalendarDni.PocetHodin)})"), CriteriaOperator.Parse($"Kalendare=? And OdDatum>=? And DoDatum<=?", CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare)?.Oid, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok))))
        nPocetDniVMesiaci = CType(Me.EditUOW.Evaluate(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse($"Sum(1)"), CriteriaOperator.Parse("Kalendare=? And OdDatum>=? And DoDatum<=? And DruhSmeny>?", CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare)?.Oid, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), -1)), Decimal)
        If Fond > 0 AndAlso nPocetDniVMesiaci > 0 AndAlso CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare) IsNot Nothing AndAlso CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare).NepretrzitaPrevadzka = True Then 'nonstop prevadzka
            ' Example: 168 calendar hours over 14 shift days gives 12 hours per day.
            PlanovanyDennyFond = Fond / nPocetDniVMesiaci
        ElseIf Fond > 0 AndAlso nPocetDniVMesiaci > 0 AndAlso CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare) IsNot Nothing AndAlso CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare).Zakladny = False AndAlso CType(PracPomerParametre.PlanovaciKalendar, tPlanovacieKalendare).NepretrzitaPrevadzka = False Then '9h/5d firma
            PlanovanyDennyFond = PracPomerParametre.UvazokHodin / 5
        End If

        PlanovanyDennyFond = Math.Round(PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)
        Return PlanovanyDennyFond

    End Function

    ''' <summary>
    ''' Goes through the first (Prvy) payroll records of the instance's Mesiac and Rok, not the
    ''' passed year and month. It adds each employee's credited days to one of two totals according
    ''' to health status. The totals are reset to zero before the loop.
    ''' </summary>
    Public Sub PocetZapocitanychDni(in_Rok As Integer, in_Mesiac As Integer, ByRef in_ZapocitaneDniZamestnanciBezZP As Integer, in_ZapocitaneDniZamestnanciSoZP As Integer, Optional in_Poistovna As String = Nothing)

        Dim ZapocitaneDni As Integer
        ZapocitaneDni = 0

        Dim cMzdyVypocet = New XPCollectionSun(Me.EditUOW, GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Prvy=? And Mesiac=? and Rok=?", True, Me.Mesiac, Me.Rok))
        in_ZapocitaneDniZamestnanciBezZP = 0
        in_ZapocitaneDniZamestnanciSoZP = 0

        For Each Item As tPamMzdyVypocet In cMzdyVypocet

            'kontrola či je ZP prazdna a či sa v ZP nachadza zadaná poistovna, ak nie, tak nie je co riesit
            If (String.IsNullOrEmpty(in_Poistovna) = False) AndAlso (Item.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.Nazov.Contains(in_Poistovna) = False) Then
                Continue For
            End If

            'zpacitane dni robotnikov bez ZP
            ZistiSubehTlac(Item.PracPomer.Zamestnanec, ZapocitaneDni)
            ' Every status except the five listed adds to the first total, and those five add to
            ' the second.
            If (Item.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_40_70_percent) And (Item.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent) And (Item.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod) And (Item.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek) And (Item.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) Then
                in_ZapocitaneDniZamestnanciBezZP += ZapocitaneDni
            Else
                in_ZapocitaneDniZamestnanciSoZP += ZapocitaneDni
            End If
        Next

    End Sub

    ''' <summary>
    ''' The difficulty level is StupenNarocnosti, with 0 treated as 1. The mode is 3 or 2 when the
    ''' insurance hours equal the Rezim3Hod or Rezim2Hod setting, and 1 otherwise. Both values pick
    ''' which settings member is read. The result is rounded to 4 decimals.
    ''' </summary>
    Private Function MinimalnaHodinovaSadzba(in_PracPomer As tPamPracovnyPomer, Optional in_StvrtrocnyPriemer As Boolean = False, Optional lRocnaUzavierka As Boolean = False) As Decimal
        MinimalnaHodinovaSadzba = 0

        Dim nRezim As Integer
        Dim PracPomerParametre As tPamPracovnyPomerParametre
        PracPomerParametre = in_PracPomer.Parametre
        nRezim = PracPomerParametre.StupenNarocnosti

        Dim PlanovanyDennyFond As Decimal = Nothing

        ' During year-end closing the daily fund is worked out from the calendar instead of being
        ' read from the current calculation's dictionary.
        If lRocnaUzavierka = True Then
            PlanovanyDennyFond = DajPlanovanyDennyFond(in_PracPomer.Parametre)
        Else
            PlanovanyDennyFond = Me.DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PlanovanyDennyFond
        End If

        Dim RezimPosun As Integer
        RezimPosun = 1
        If PracPomerParametre.UvazokHodinZP = PamNastaveniaGlobal.Rezim3Hod Then
            RezimPosun = 3
        ElseIf PracPomerParametre.UvazokHodinZP = PamNastaveniaGlobal.Rezim2Hod Then
            RezimPosun = 2
        End If

        If nRezim = 0 Then nRezim = 1
        ' The branch depends on the text of the enum member's name, so renaming members changes
        ' which relationships take this path.
        If PracPomerParametre.DruhPracovnehoPomeru.ToString.Contains("ohod") OrElse PracPomerParametre.DruhPracovnehoPomeru.ToString.Contains("cvik") Then
            If PracPomerParametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný Then
                ' The day count only decides whether any working days exist. PocetDni * 8 is
                ' positive exactly when PocetDni is.
                Dim PocetDni As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Me.Rok, Me.Mesiac, 1), New Date(Me.Rok, Me.Mesiac, DajPocetKalendarnychDniVMesiaci(Me.Mesiac, Me.Rok)), PlanovanyDennyFond, False, False)
                If PocetDni * 8 > 0 Then
                    MinimalnaHodinovaSadzba = PamNastaveniaGlobal.MinHodinovaTarifa
                Else
                    MinimalnaHodinovaSadzba = 0
                End If

                Dim min As Decimal
                ' Example: level 2 in mode 3 reads the member "StupNaroc2Rezim3", and the rate is
                ' raised to at least that value.
                min = PamNastaveniaGlobal.GetMemberValue("StupNaroc" & nRezim.ToString() & "Rezim" & RezimPosun.ToString())
                MinimalnaHodinovaSadzba = Math.Round(MinimalnaHodinovaSadzba, 4, MidpointRounding.AwayFromZero)
                If MinimalnaHodinovaSadzba < min Then MinimalnaHodinovaSadzba = min
                Return MinimalnaHodinovaSadzba
            Else
                ' Agreements that are not paid monthly fall back to level 1 and mode 1 for the
                ' settings lookup below.
                RezimPosun = 1
                nRezim = 1
            End If

        End If

        If PracPomerParametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný AndAlso in_StvrtrocnyPriemer = False Then
            Dim StupNarocKoef As String = "StupNarocKoef{0}"
            StupNarocKoef = StupNarocKoef.Replace("{0}", nRezim.ToString())
            MinimalnaHodinovaSadzba = PamNastaveniaGlobal.GetMemberValue("StupNarocEur" & nRezim.ToString())
            ' The monthly amount is scaled by the share of the working hours. Example: 800 with 30
            ' of 40 hours gives 600, and 20 working days then gives 30.
            MinimalnaHodinovaSadzba *= If(PracPomerParametre.UvazokHodinZP > 0, PracPomerParametre.UvazokHodin / PracPomerParametre.UvazokHodinZP, PracPomerParametre.UvazokHodin / 40)
            Dim dnipraczaMesiac As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Me.Rok, Me.Mesiac, 1), New Date(Me.Rok, Me.Mesiac, DajPocetKalendarnychDniVMesiaci(Me.Mesiac, Me.Rok)), PlanovanyDennyFond, True, False)
            If dnipraczaMesiac > 0 Then
                MinimalnaHodinovaSadzba /= dnipraczaMesiac
            Else
                ' With no working days in the month the rate becomes zero, which also avoids
                ' dividing by zero.
                MinimalnaHodinovaSadzba = 0
            End If
        Else
            Dim RezimNazov As String = "Rezim{2}Hod"
            RezimNazov = RezimNazov.Replace("{2}", RezimPosun.ToString())
            Dim Rezim As Decimal = CType(PamNastaveniaGlobal.GetMemberValue(RezimNazov), Decimal)
            ' The level and mode rate is used only when the matching "Rezim{n}Hod" setting is
            ' positive; otherwise the result stays 0.
            If Rezim > 0 Then
                MinimalnaHodinovaSadzba = PamNastaveniaGlobal.GetMemberValue("StupNaroc" & nRezim.ToString() & "Rezim" & RezimPosun.ToString())
            End If
        End If

        MinimalnaHodinovaSadzba = Math.Round(MinimalnaHodinovaSadzba, 4, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Adds a wage item code for each global flag that is switched on, creating the list first if
    ''' it is Nothing. Nothing checks for existing entries, so a repeated call appends the same
    ''' codes again.
    ''' </summary>
    Private Sub NastavNezvysovat()

        Dim GlobSet = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        If IsNothing(ListOfNezvysovat) Then ListOfNezvysovat = New List(Of String)
        If GlobSet.PriplatokZaVedenie = True Then ListOfNezvysovat.Add("M808")
        If GlobSet.PriplatokZaNepodnikanie = True Then ListOfNezvysovat.Add("M809")
        If GlobSet.OsobitnyPriplatok = True Then ListOfNezvysovat.Add("M810")
        If GlobSet.PriplatokTriednehoUcitela = True Then ListOfNezvysovat.Add("M2_809") : ListOfNezvysovat.Add("M1_009")
        If GlobSet.PriplatokKreditovy = True Then ListOfNezvysovat.Add("M1_112") : ListOfNezvysovat.Add("M1_012")
        If GlobSet.InePriplatky = True Then ListOfNezvysovat.Add("M802")
        If GlobSet.Premie = True Then ListOfNezvysovat.Add("M803")
        If GlobSet.OsobneOhodnotenie = True Then ListOfNezvysovat.Add("M801")
        If GlobSet.DochadzkovaPremia = True Then ListOfNezvysovat.Add("M2_0116")
        If GlobSet.PriplatokPZaOZ = True Then ListOfNezvysovat.Add("M1_111") : ListOfNezvysovat.Add("M1_011") : ListOfNezvysovat.Add("M3_111") : ListOfNezvysovat.Add("M3_011")

    End Sub

    ''' <summary>
    ''' Builds a key from the year, the constant 1 and the numeric application type, for example
    ''' "Y;1;2". If no window with that key is registered, it asks for one to be generated. It
    ''' checks again afterwards and returns Nothing if the key is still missing; otherwise it
    ''' returns a new unit of work on that window's data.
    ''' </summary>
    Public Function VytvorUOWPodlaRoka(in_Rok As Integer, in_AppTyp As eAplikaciaTyp) As UnitOfWorkEcoSun
        VytvorUOWPodlaRoka = Nothing

        Dim ApWinKey As String
        ApWinKey = $"{in_Rok};1;{CInt(in_AppTyp)}"

        If Not AplikaciaData.ROTDict.ROT.ContainsKey(ApWinKey) Then
            CType(AplikaciaData.odkazAplikaciaWin, AplikaciaWin).SpolocneAppWin.GenerujAppWin(ApWinKey, True)
        End If

        If AplikaciaData.ROTDict.ROT.ContainsKey(ApWinKey) Then
            Dim oAppData As AplikaciaData = CType(CType(AplikaciaData.odkazAplikaciaWin, AplikaciaWin).oAplikaciaMain.ApWinDict(ApWinKey).AplikaciaData, AplikaciaData)
            VytvorUOWPodlaRoka = New UnitOfWorkEcoSun(oAppData)
        End If

    End Function



#Region "IDisposable Support"

    ''' <summary>
    ''' The current year and month are restored only when disposing and EditUOW exists.
    ''' disposedValue is set in every case, so a second call does nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If EditUOW IsNot Nothing Then
                    'nastavila som aktualny rok a mesiac, lebo vypocet miezd ovplyvnil tieto hodnoty a nevedela som to nastavenie nijako ovplyvnit. takze ulozim si puvodne hodnoty a po vypocte sem nastavim povodne
                    CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lPushAktualnyRok
                    CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lPushAktualnyMesiac
                    EditUOW.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridáva Visual Basic na správne implementovanie vzoru Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Ukladajte svoj kód čistenia do Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Reads the global payroll settings anew on each access. CType throws if AplikaciaData is not
    ''' an AplikaciaDataEcosun.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    ''' <summary>
    ''' In January it makes sure the employment relationship's calendar has shifts for the year. If
    ''' there is no morning or day shift between January 1 and December 31, or fewer than 7 days
    ''' from January 7 on, the shifts are generated. It then calculates the base wage only for
    ''' relationships starting before the next month. The return value is the ErrorCode field, not
    ''' the local result.
    ''' </summary>
    Public Function VypocetZakladnychMzdovychZloziek(in_PracPomer As tPamPracovnyPomer) As Integer

        If in_PracPomer.Parametre?.PlanovaciKalendar IsNot Nothing Then
            If Mesiac = 1 Then
                Dim Kalendar As tPlanovacieKalendare
                Kalendar = Me.EditUOW.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse("Oid=?", in_PracPomer.Parametre.PlanovaciKalendar.Oid))

                Dim DatumOd As Date = New Date(Rok, Mesiac, 1)
                Dim DatumDo As Date = New Date(Rok, 12, 31)

                Dim PrvaSmena As tPlanovaciKalendarDni
                PrvaSmena = Me.EditUOW.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse("Kalendare=? And OdDatum>=? And OdDatum<=? And (DruhSmeny=? Or DruhSmeny=?)", Kalendar.Oid, DatumOd, DatumDo, enumDruhSmeny.Ranná_smena, enumDruhSmeny.Denná_smena))

                Dim qDni As New XPQuery(Of tPlanovaciKalendarDni)(Me.EditUOW)
                Dim nPocetDni As Integer
                ' Counts every day of the calendar dated on or after the 7th of the month, with no
                ' upper bound.
                nPocetDni = qDni.Where(Function(k) k.Kalendare.Oid = Kalendar.Oid And k.OdDatum >= New Date(Rok, Mesiac, 7)).ToList().Count

                If PrvaSmena Is Nothing OrElse nPocetDni < 7 Then
                    Kalendar.GenerovaniePracovnychSmienKalendara()
                End If
            End If
        End If

        If in_PracPomer.Zaciatok < New Date(Rok, Mesiac, 1).AddMonths(1) Then
            Dim nVysledok As Integer = VypocitajZakladnuMzduPrePracPomer(in_PracPomer)
        Else
            ' Relationships that start after the processed month are marked with -7 and are not
            ' calculated.
            ErrorCode = -7
        End If

        Return ErrorCode
    End Function

    ''' <summary>
    ''' For each of three item codes it sums the current month's amounts. When the sum exceeds the
    ''' matching limit, only the excess is created as a new item. Example: 500 against a limit of
    ''' 300 creates the "VZ" item with 200.
    ''' </summary>
    Private Sub ZistiVymeriavacieZakladyPrispevkyNaByvanie(in_PracPomer As tPamPracovnyPomer)

        Dim lPolozky As List(Of PamMzdyVypocetPolozky)
        lPolozky = Me.DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

        Dim DefPolozka As tDefiniciaMzdovaPolozka = Nothing
        Dim nSuma As Decimal
        nSuma = 0

        nSuma = lPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M3_388").Sum(Function(c) c.Ciastka)
        If nSuma > OOP_M3388VZ Then
            DefPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3388VZ", Nothing, 0, 0)
            TestVytvorenieMzdovejPolozky(lPolozky, DefPolozka, nSuma - OOP_M3388VZ, 0)
            nSuma = 0
        End If

        nSuma = lPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M3_488").Sum(Function(c) c.Ciastka)
        If nSuma > OOP_M3488VZ Then
            DefPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3488VZ", Nothing, 0, 0)
            TestVytvorenieMzdovejPolozky(lPolozky, DefPolozka, nSuma - OOP_M3488VZ, 0)
            nSuma = 0
        End If

        nSuma = lPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka.Kod = "M3900").Sum(Function(c) c.Ciastka)
        If nSuma > OOP_PodNajomByvanie Then
            DefPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3900VZ", Nothing, 0, 0)
            TestVytvorenieMzdovejPolozky(lPolozky, DefPolozka, nSuma - OOP_PodNajomByvanie, 0)
            nSuma = 0
        End If

    End Sub

    Public Function OznameniaZP(in_ZobrazProgressBar As Boolean) As Integer

        ' The progress bar is sized by the number of employees in the calculation dictionary.
        If in_ZobrazProgressBar Then AplikaciaWin.SplashInit(Me.DictPamMzdyVypocet.Keys.Count, "Prebieha výpočet oznámení pre ZP", String.Empty, String.Empty, True, False)

        Dim oVypocet As New VypocetOznameniaZP2(Me.EditUOW)
        ' Passing Nothing instead of an employee creates notifications without restricting them to
        ' one employee.
        oVypocet.VytvorenieOznameniaPreZP(Me.EditUOW, Nothing)

        If in_ZobrazProgressBar Then AplikaciaWin.SplashClose(False)

        ' Always returns 0, so the result says nothing about success.
        Return 0
    End Function

    Public Function OznameniaZPJedenPP(in_ZobrazProgressBar As Boolean, lPracPomer As tPamPracovnyPomer) As Integer

        ' Without a health insurer only a message is recorded and no notification is created, yet
        ' the method still returns 0.
        If lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist Is Nothing Then
            ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá zadanú zdravotnú poisťovňu!", True, "")
        Else
            If in_ZobrazProgressBar Then AplikaciaWin.SplashInit(Me.DictPamMzdyVypocet.Keys.Count, "Prebieha výpočet oznámení pre ZP", String.Empty, String.Empty, True, False)

            Dim oVypocet As New VypocetOznameniaZP2(Me.EditUOW)
            ' Restricting the run to this employee covers all of that employee's records, not only
            ' the given employment relationship.
            oVypocet.VytvorenieOznameniaPreZP(Me.EditUOW, lPracPomer.Zamestnanec)

            If in_ZobrazProgressBar Then AplikaciaWin.SplashClose(False)
        End If

        Return 0
    End Function

End Class
