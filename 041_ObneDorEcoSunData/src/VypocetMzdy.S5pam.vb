' VypocetMzdy.VypocitajOdvody and VypocetMzdy.VypocitajZakladnuMzduPrePracPomer, written from their callers
' (VypocetMzdy.30.vb OdvodyDan, VypocetMzdy.29.vb VypocetZakladnychMzdovychZloziek) and from the methods of the
' class that only they call, in the order those methods' comments require. No copy of the code holds them.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Employee's and employer's social and health insurance contributions of all employments of one employee
    ''' (DictPamMzdyVypocet(in_ZamestnanecOid)). Must run before VypocitajDan and VypocitajOdbory.
    ''' </summary>
    ''' <returns>0 - ok, -1 - the run stops (ErrorMessage says why)</returns>
    Public Function VypocitajOdvody(in_ZamestnanecOid As Guid) As Integer
        If Not DictPamMzdyVypocet.ContainsKey(in_ZamestnanecOid) Then Return 0

        Dim lZamestnanec As tPamKmen = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("Oid=?", in_ZamestnanecOid))
        If lZamestnanec Is Nothing Then
            ErrorMessage = "Zamestnanec pre výpočet odvodov sa nenašiel!"
            Return -1
        End If

        Dim lDatumObdobia As New Date(Rok, Mesiac, 1)

        ' Rates and limits of the month come from the code lists valid on the first day of the month for the state
        ' of the employee's insurer (as VypocitajOdvod reads them for a recalculated month).
        Dim lOdvodySP As tSocPoistovnaOdvody = Nothing
        If lZamestnanec.SocPoistovna IsNot Nothing Then
            lOdvodySP = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, lDatumObdobia, CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lZamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody)
        End If
        Dim lOdvodyZP As tZdravPoistovnaOdvody = Nothing
        If lZamestnanec.PamKmenParametre.ZdravotnaPoist IsNot Nothing Then
            lOdvodyZP = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditUOW, lDatumObdobia, CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lZamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody)
        End If

        ' Running totals of the assessment bases per fund (indexed by enumFondSP) over the employee's concurrent
        ' employments; VypocitajOdvodSub caps the bases with them.
        Dim lPocetFondov As Integer = [Enum].GetValues(GetType(enumFondSP)).Length - 1
        Dim lSumMaxSubeh(lPocetFondov) As Decimal
        Dim lSumMaxMimoSubeh(lPocetFondov) As Decimal
        Dim lSumMinSubeh(lPocetFondov) As Decimal
        Dim lSumMinMimoSubeh(lPocetFondov) As Decimal
        Dim lSumMaxSubehNepravid(lPocetFondov) As Decimal
        Dim lSumMaxMimoSubehNepravid(lPocetFondov) As Decimal
        Dim lSumMinSubehNepravid(lPocetFondov) As Decimal
        Dim lSumMinMimoSubehNepravid(lPocetFondov) As Decimal

        ' Days of concurrent employments (interruptions, 50/50 care) before the first fund is computed.
        ZistiSubeh(in_ZamestnanecOid)

        For Each lPracPomerOid As Guid In DictPamMzdyVypocet(in_ZamestnanecOid).Keys.ToList()
            Dim lPracPomer As tPamPracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", lPracPomerOid))
            If lPracPomer Is Nothing Then Continue For

            ' PamMzdyVypocet is a structure: it is changed on a copy and written back at the end.
            Dim lVypocet As PamMzdyVypocet = DictPamMzdyVypocet(in_ZamestnanecOid)(lPracPomerOid)
            Dim lZdravotnyStav As enumZdravotnyStav = lZamestnanec.PamKmenParametre.ZdravotnyStav

            ' rozsahSP (7 positions, one per fund) and rozsahZP of this employment.
            NastavRozsahOdvodov(lPracPomer, lZdravotnyStav, lZamestnanec)
            lVypocet.RozsahSP = rozsahSP

            If DictPamMzdyVypocetPolozky.ContainsKey(lPracPomerOid) = False Then
                DictPamMzdyVypocetPolozky.Add(lPracPomerOid, New List(Of PamMzdyVypocetPolozky))
            End If

#Region "Sociálna poisťovňa"
            If lOdvodySP Is Nothing Then
                If rozsahSP.Replace("0", "").Length > 0 Then
                    ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá zadanú sociálnu poisťovňu alebo pre ňu nie sú zadané odvody!", True, "")
                End If
            Else
                ' NastavitNepravidelnyPrijem2023 reads PocetKalendarnychDni as a day of the month: this employment's
                ' insured days (VypocitajZakladnuMzduPrePracPomer stored them), or the whole month.
                Me.PocetKalendarnychDni = CInt(lVypocet.PocetDniNemocenskehoPoistenia)
                If Me.PocetKalendarnychDni < 1 Then Me.PocetKalendarnychDni = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
                NastavitNepravidelnyPrijem2023(Rok, lVypocet, lPracPomer, lPracPomer.Parametre)
                OdvodyDoSocPoistovne(lPracPomer, lOdvodySP, lVypocet,
                                     lSumMaxSubeh, lSumMaxMimoSubeh, lSumMinSubeh, lSumMinMimoSubeh,
                                     lSumMaxSubehNepravid, lSumMaxMimoSubehNepravid, lSumMinSubehNepravid, lSumMinMimoSubehNepravid,
                                     lZdravotnyStav, 0, rozsahSP)
            End If
#End Region

#Region "Zdravotná poisťovňa"
            lVypocet.DniZdravotnePoistenie = DajDniZdravotnehoPoistenia(lPracPomer, Mesiac, Rok)
            lVypocet.VymeriavaciZakladZP = 0
            lVypocet.VymeriavaciZakladZPztel = 0
            lVypocet.ZdravotnePoistenieZamestnanec = 0
            lVypocet.ZdravotnePoistenieZamestnavatel = 0

            If rozsahZP = "1" Then
                If lOdvodyZP Is Nothing Then
                    ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá zadanú zdravotnú poisťovňu alebo pre ňu nie sú zadané odvody!", True, "")
                Else
                    ' The deductible item reads this month's items and DDS of every employment from the dictionaries.
                    DictPamMzdyVypocet(in_ZamestnanecOid)(lPracPomerOid) = lVypocet
                    If DictPamCas.ContainsKey(lPracPomerOid) Then
                        VypocitajOdpocitatelnuPolozkuPreZdravotnePoistenie(EditUOW, lPracPomer, lVypocet)
                    End If

                    ' The base is the month's items flagged Zdravotne plus the employer's DDS contribution (as
                    ' VypocitajOdpocitatelnuPolozkuPreZdravotnePoistenie sums it), less the deductible item.
                    Dim lZakladZP As Decimal = DictPamMzdyVypocetPolozky(lPracPomerOid).FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka IsNot Nothing AndAlso x.MzdovaPolozka.Zdravotne).Sum(Function(c) c.Ciastka) + lVypocet.DDSZamestnavatel
                    lZakladZP -= lVypocet.OPZP
                    If lZakladZP < 0 Then lZakladZP = 0
                    If lOdvodyZP.MaximalnyVZ > 0 AndAlso lZakladZP > lOdvodyZP.MaximalnyVZ Then lZakladZP = lOdvodyZP.MaximalnyVZ

                    lVypocet.VymeriavaciZakladZP = lZakladZP
                    lVypocet.VymeriavaciZakladZPztel = lZakladZP

                    ' Rates are percentages; the reduced ones apply to the same health states as in
                    ' KontrolaZdravotnehoPoistenia, and the product is floored to cents the same way.
                    Dim lSadzbaZamestnanec As Decimal = lOdvodyZP.OdvodZamestnanec
                    Dim lSadzbaZamestnavatel As Decimal = lOdvodyZP.OdvodZamestnavatel
                    Select Case lZdravotnyStav
                        Case enumZdravotnyStav.Predčasný_starobný_dôchodca, enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent,
                             enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                            lSadzbaZamestnanec = lOdvodyZP.OdvodZamestnanecZnizeny
                            lSadzbaZamestnavatel = lOdvodyZP.OdvodZamestnavatelZnizeny
                    End Select
                    lVypocet.ZdravotnePoistenieZamestnanec = Math.Floor(lVypocet.VymeriavaciZakladZP * lSadzbaZamestnanec) / 100
                    lVypocet.ZdravotnePoistenieZamestnavatel = Math.Floor(lVypocet.VymeriavaciZakladZPztel * lSadzbaZamestnavatel) / 100
                End If
            End If
#End Region

            DictPamMzdyVypocet(in_ZamestnanecOid)(lPracPomerOid) = lVypocet
        Next

        ' Athlete bases collected by VypocitajOdvodSub are split once all employments are done.
        DokonciSportoveZakladySP(in_ZamestnanecOid)

        ' Health contributions are evened out over all employments, then topped up to the minimum contribution.
        If lOdvodyZP IsNot Nothing Then
            KontrolaZdravotnehoPoistenia(in_ZamestnanecOid, lZamestnanec, lOdvodyZP)
        End If
        If DictDniZdravotnehoPoistenia IsNot Nothing AndAlso DictDniNemocenskehoPoistenia IsNot Nothing Then
            KontrolaMinimalnehoVZpreZP(lZamestnanec)
        End If

        Return 0
    End Function


    ''' <summary>
    ''' The month's gross wage components of one employment: the day table (PamCas) from the planning calendar and
    ''' the absences, the worked time, the average for compensations, the items from the basic wage items
    ''' (PrepocitajUlozMzdovePolozky), the compensations of the absences, the working-time account, meal allowance,
    ''' DDS and the minimum wage check. Results go to DictPamCas, DictPamMzdyVypocet and DictPamMzdyVypocetPolozky.
    ''' </summary>
    ''' <returns>ErrorCode (0 - ok)</returns>
    Public Function VypocitajZakladnuMzduPrePracPomer(in_PracPomer As tPamPracovnyPomer) As Integer
        ErrorCode = 0
        If in_PracPomer Is Nothing OrElse in_PracPomer.Zamestnanec Is Nothing Then Return ErrorCode
        If in_PracPomer.Parametre Is Nothing Then
            ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Pracovný pomer nemá zadané parametre!", True, "")
            Return ErrorCode
        End If

        If DictPamCas Is Nothing Then DictPamCas = New Dictionary(Of Guid, Decimal()())
        If DictPamMzdyVypocet Is Nothing Then DictPamMzdyVypocet = New Dictionary(Of Guid, Dictionary(Of Guid, PamMzdyVypocet))
        If DictPamMzdyVypocetPolozky Is Nothing Then DictPamMzdyVypocetPolozky = New Dictionary(Of Guid, List(Of PamMzdyVypocetPolozky))
        If DictDniNemocenskehoPoistenia Is Nothing Then DictDniNemocenskehoPoistenia = New Dictionary(Of Guid, Dictionary(Of Guid, Integer()))
        If DictDniZdravotnehoPoistenia Is Nothing Then DictDniZdravotnehoPoistenia = New Dictionary(Of Guid, Dictionary(Of Guid, Integer()))
        If DictPamNemocVypocet Is Nothing Then DictPamNemocVypocet = New Dictionary(Of Guid, List(Of PamNemocVypocet))
        If DictPamDDSVypocet Is Nothing Then DictPamDDSVypocet = New Dictionary(Of Guid, List(Of PamDDSVypocet))
        If DictPamOznamenieZP Is Nothing Then DictPamOznamenieZP = New Dictionary(Of Guid, List(Of PamOznamenieZP))

        Dim lZamestnanecOid As Guid = in_PracPomer.Zamestnanec.Oid
        Dim lPocetDni As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
        Dim lPrvyDen As New Date(Rok, Mesiac, 1)
        Dim lPoslednyDen As New Date(Rok, Mesiac, lPocetDni)

        ' The item list is rebuilt for this month: items of an earlier run of the same month are dropped.
        If DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then
            DictPamMzdyVypocetPolozky(in_PracPomer.Oid).RemoveAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac)
        Else
            DictPamMzdyVypocetPolozky.Add(in_PracPomer.Oid, New List(Of PamMzdyVypocetPolozky))
        End If

#Region "Dni poistenia"
        ' Day flags (index = day of the month) of sickness and health insurance: each day of the employment is
        ' insured until an absence clears it (UlozDniNemPoist / UlozDniZdravotnehoPoistenia).
        If Not DictDniNemocenskehoPoistenia.ContainsKey(lZamestnanecOid) Then DictDniNemocenskehoPoistenia.Add(lZamestnanecOid, New Dictionary(Of Guid, Integer()))
        If Not DictDniZdravotnehoPoistenia.ContainsKey(lZamestnanecOid) Then DictDniZdravotnehoPoistenia.Add(lZamestnanecOid, New Dictionary(Of Guid, Integer()))
        Dim lDniNP(lPocetDni) As Integer
        Dim lDniZP(lPocetDni) As Integer
        Dim lDniPracPomeru(lPocetDni) As Boolean
        For lDen As Integer = 1 To lPocetDni
            Dim lDatum As New Date(Rok, Mesiac, lDen)
            If lDatum >= in_PracPomer.Zaciatok.Date AndAlso (Not in_PracPomer.Koniec.HasValue OrElse in_PracPomer.Koniec.Value = Date.MinValue OrElse lDatum <= in_PracPomer.Koniec.Value.Date) Then
                lDniPracPomeru(lDen) = True
                lDniNP(lDen) = 1
                lDniZP(lDen) = 1
            End If
        Next
        DictDniNemocenskehoPoistenia(lZamestnanecOid)(in_PracPomer.Oid) = lDniNP
        DictDniZdravotnehoPoistenia(lZamestnanecOid)(in_PracPomer.Oid) = lDniZP
#End Region

#Region "Fond pracovného času"
        PamCasClear()
        NulujPremenneNepritomnosti()
        Me.HrubaMzda = 0
        Me.Priemer = 0
        Me.PlanovanyFondHodiny = 0
        Me.PlanovanyFondDni = 0
        Me.Sviatky = 0
        Me.PocetHodNahrZaSviatok = 0

        Dim lPlanovanyDennyFond As Decimal = DajPlanovanyDennyFond(in_PracPomer.Parametre)

        ' Row PamCas_PlanovanyFond holds the planned hours of each working day of the employment (holidays on a
        ' working day included), row PamCas_Smena the shift (-1 = none), row PamCas_Sviatok is -1 on a holiday
        ' (AbsenciaPredPoSviatku and PrepocitajUlozMzdovePolozky read the rows so).
        Dim lKalendar As tPlanovacieKalendare = CType(in_PracPomer.Parametre.PlanovaciKalendar, tPlanovacieKalendare)
        For lDen As Integer = 1 To lPocetDni
            If Not lDniPracPomeru(lDen) Then Continue For
            Dim lDatum As New Date(Rok, Mesiac, lDen)
            Dim lHodiny As Decimal = 0
            Dim lSmena As Integer = -1
            Dim lSviatok As Boolean = False
            If lKalendar IsNot Nothing Then
                Dim lDenKalendara As tPlanovaciKalendarDni = EditUOW.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse("Kalendare=? And OdDatum>=? And OdDatum<?", lKalendar.Oid, lDatum, lDatum.AddDays(1)))
                If lDenKalendara IsNot Nothing Then
                    lSmena = CInt(lDenKalendara.DruhSmeny)
                    lSviatok = Not String.IsNullOrEmpty(lDenKalendara.TypSviatku) OrElse Not String.IsNullOrEmpty(lDenKalendara.PopisSviatku)
                    If lSmena > -1 Then
                        lHodiny = CDec(lDenKalendara.PocetHodin)
                        If lHodiny = 0 Then lHodiny = lPlanovanyDennyFond
                    End If
                End If
            ElseIf lDatum.DayOfWeek <> DayOfWeek.Saturday AndAlso lDatum.DayOfWeek <> DayOfWeek.Sunday Then
                lSmena = CInt(enumDruhSmeny.Ranná_smena)
                lHodiny = lPlanovanyDennyFond
            End If

            PamCas(PamCas_Smena)(lDen) = lSmena
            If lHodiny > 0 Then
                PamCas(PamCas_PlanovanyFond)(lDen) = lHodiny
                Me.PlanovanyFondHodiny += lHodiny
                Me.PlanovanyFondDni += 1
                If lSviatok Then
                    PamCas(PamCas_Sviatok)(lDen) = -1
                    Me.Sviatky += 1
                End If
            End If
        Next

        ' The employment's record of this month; AbsenciaPredPoSviatku reads its PlanovanyDennyFond.
        If Not DictPamMzdyVypocet.ContainsKey(lZamestnanecOid) Then DictPamMzdyVypocet.Add(lZamestnanecOid, New Dictionary(Of Guid, PamMzdyVypocet))
        Dim lPamMzdyVypocet As New PamMzdyVypocet
        lPamMzdyVypocet.PlanovanyDennyFond = lPlanovanyDennyFond
        lPamMzdyVypocet.Prvy = Not DictPamMzdyVypocet(lZamestnanecOid).Any(Function(x) x.Key <> in_PracPomer.Oid AndAlso x.Value.Prvy)
        lPamMzdyVypocet.Dohodar = Not "10,20,30,".Contains(CInt(in_PracPomer.Parametre.DruhPracovnehoPomeru).ToString)
        lPamMzdyVypocet.ZahranicnaLegislativa = in_PracPomer.Parametre.PodlaZahrLegislativy
        DictPamMzdyVypocet(lZamestnanecOid)(in_PracPomer.Oid) = lPamMzdyVypocet
#End Region

#Region "Neprítomnosti"
        ' Absences of the employment that overlap the month go into the day table, one row per kind: hours on the
        ' working days, the absence flag on every calendar day of the absence.
        Dim lNepritomnosti As List(Of tPamNepritomnost) = dc_pamNeprit.Where(Function(c) c.PracPomer.Oid = in_PracPomer.Oid AndAlso c.ObdobieOd <= lPoslednyDen AndAlso (c.ObdobieDo >= lPrvyDen OrElse c.ObdobieDo.Year = 1)).ToList()
        For Each lNepr As tPamNepritomnost In lNepritomnosti
            Dim lOd As Date = lNepr.ObdobieOd
            Dim lDo As Date = lNepr.ObdobieDo
            If lDo.Year = 1 OrElse lDo > lPoslednyDen Then lDo = lPoslednyDen
            If lOd < lPrvyDen Then lOd = lPrvyDen
            If lDo < lOd Then Continue For

            Dim lPolNepr As New ListNepritomnost With {.ObdobieOd = lNepr.ObdobieOd, .ObdobieDo = lNepr.ObdobieDo, .DruhNepritomnosti = lNepr.DruhNepritomnosti,
                                                        .HodinovaNepritomnost = lNepr.HodinovaNepritomnost, .PocetHodin = lNepr.PocetHodin, .Oid = lNepr.Oid}
            For lDen As Integer = lOd.Day To lDo.Day
                If Not lDniPracPomeru(lDen) Then Continue For
                Dim lHodiny As Decimal = 0
                If PamCas(PamCas_PlanovanyFond)(lDen) > 0 Then
                    lHodiny = If(lNepr.HodinovaNepritomnost, lNepr.PocetHodin, PamCas(PamCas_PlanovanyFond)(lDen))
                End If
                UlozNepritomnost2(in_PracPomer, lNepr.DruhNepritomnosti, lDen, lDen, lHodiny, lPolNepr)
            Next
            UlozDniNemPoist(in_PracPomer, lNepr.DruhNepritomnosti, lOd.Day, lDo.Day)
            UlozDniZdravotnehoPoistenia(in_PracPomer, lNepr.DruhNepritomnosti, lOd.Day, lDo.Day)
        Next

        ' An absence right before or after a holiday is copied onto the holiday (before the day totals).
        AbsenciaPredPoSviatku(in_PracPomer)

        Dim lDniDovolenky As Integer = 0
        For lDen As Integer = 1 To lPocetDni
            NaplnPamCasNepritomnostami(lDen)
            NaplnPamCasNepritomnostamiMimoFond(lDen)
            Me.Dovolenka += PamCas(PamCas_RiadnaDovolenka)(lDen)
            If PamCas(PamCas_RiadnaDovolenka)(lDen) > 0 Then lDniDovolenky += 1

            ' A holiday on a working day with no absence on it is paid as holiday compensation.
            If PamCas(PamCas_Sviatok)(lDen) = -1 AndAlso PamCas(PamCas_PlanovanyFond)(lDen) > 0 AndAlso PamCas(PamCas_Nepritomny)(lDen) = 0 AndAlso
               PamCas(PamCas_Absencia)(lDen) = 0 AndAlso PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(lDen) = 0 AndAlso PamCas(PamCas_AbsenciaKratenieDov2Dni)(lDen) = 0 Then
                Me.PocetHodNahrZaSviatok += PamCas(PamCas_PlanovanyFond)(lDen)
            End If
        Next
#End Region

#Region "Odpracovaný čas"
        ' Worked days: working days that are no holiday and have no absence filling the day.
        Me.OdpracovaneDni = 0
        For lDen As Integer = 1 To lPocetDni
            If PamCas(PamCas_PlanovanyFond)(lDen) > 0 AndAlso PamCas(PamCas_Sviatok)(lDen) = 0 AndAlso PamCas(PamCas_Nepritomny)(lDen) = 0 AndAlso
               PamCas(PamCas_NepritomnySpolu)(lDen) < PamCas(PamCas_PlanovanyFond)(lDen) Then
                Me.OdpracovaneDni += 1
            End If
        Next
        ' Worked hours: the fund less holiday compensation hours and the absences (OdpocitajZOdpracovanychHodin);
        ' leave hours, which it does not list, are taken off as well.
        Me.OdpracovaneHodiny = Me.PlanovanyFondHodiny
        OdpocitajZOdpracovanychHodin(in_PracPomer)
        Me.OdpracovaneHodiny -= Me.Dovolenka
        If Me.OdpracovaneHodiny < 0 Then Me.OdpracovaneHodiny = 0

        ' Calendar days of sickness insurance of the month (stored as PocetDniNemocenskehoPoistenia).
        Me.PocetKalendarnychDni = DictDniNemocenskehoPoistenia(lZamestnanecOid)(in_PracPomer.Oid).Sum()

        DictPamCas(in_PracPomer.Oid) = PamCas
#End Region

        ' Average for compensations of the month (as SpracujOstatneOdchylky_nahrady asks for it).
        NastavPriemerNaNahrady(in_PracPomer, DatoveFunkciePAM.DajKvartal(Mesiac), Rok, lPamMzdyVypocet)

        lPamMzdyVypocet = DoplnDoPamMzdyVypocetHodnoty(in_PracPomer, lPamMzdyVypocet)
        lPamMzdyVypocet.DovolenkaDniAktMes = lDniDovolenky
        DictPamMzdyVypocet(lZamestnanecOid)(in_PracPomer.Oid) = lPamMzdyVypocet

#Region "Mzdové položky"
        ' Items of the employment's basic wage items (tariff wage, bonuses, overtime) from the worked time.
        PrepocitajUlozMzdovePolozky(in_PracPomer, lPamMzdyVypocet.NadcasHodEvidencia)

        Dim lPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)
        lPamMzdyVypocet = DictPamMzdyVypocet(lZamestnanecOid)(in_PracPomer.Oid)
        lPamMzdyVypocet.HrubaMzda = lPolozky.FindAll(Function(x) x.Rok = Rok AndAlso x.Mesiac = Mesiac AndAlso x.MzdovaPolozka IsNot Nothing AndAlso x.MzdovaPolozka.HrubaMzda).Sum(Function(c) c.Ciastka)

        ' Compensations of the absences, each under the item its definition names (InicializaciaPam):
        ' leave M142, ordered leave 60/80/100 % M170/M4170/M5170, Kurzarbeit M4175/M4174, weather M2_170,
        ' sick days M4930 (after the M129 items, which it offsets), reconditioning stay M4850 (hours) and M4852 (days).
        If Me.Dovolenka > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Dovolenka, "M142", True, 0, in_PracPomer)
        If Me.Nepritomnost_NariadeneVolno60PercZamestnavatelom > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_NariadeneVolno60PercZamestnavatelom, "M170", True, 0, in_PracPomer)
        If Me.Nepritomnost_NariadeneVolno80PercZamestnavatelom > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_NariadeneVolno80PercZamestnavatelom, "M4170", True, 0, in_PracPomer)
        If Me.Nepritomnost_NariadeneVolno100PercZamestnavatelom > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_NariadeneVolno100PercZamestnavatelom, "M5170", True, 0, in_PracPomer)
        If Me.Nepritomnost_NariadeneVolnoKurzArbeit > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_NariadeneVolnoKurzArbeit, "M4175", True, 0, in_PracPomer)
        If Me.Nepritomnost_NariadeneVolnoKurzArbeit80 > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_NariadeneVolnoKurzArbeit80, "M4174", True, 0, in_PracPomer)
        If Me.Nepritomnost_PoveternostneVplyvy > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_PoveternostneVplyvy, "M2_170", True, 0, in_PracPomer)
        If Me.Nepritomnost_SickDays > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_SickDays, "M4930", True, 0, in_PracPomer)
        If Me.Nepritomnost_HodRekondicnyPobyt > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_HodRekondicnyPobyt, "M4850", True, 0, in_PracPomer)
        If Me.Nepritomnost_DniRekondicnyPobyt > 0 Then SpracujOstatneOdchylky_nahrady(lPamMzdyVypocet, lPolozky, Me.Nepritomnost_DniRekondicnyPobyt, "M4852", True, 0, in_PracPomer)

        Me.HrubaMzda = lPamMzdyVypocet.HrubaMzda
        DictPamMzdyVypocet(lZamestnanecOid)(in_PracPomer.Oid) = lPamMzdyVypocet
        DictPamMzdyVypocetPolozky(in_PracPomer.Oid) = lPolozky

        ' Working-time account: the day rows first, then the settlement that reads their last date.
        If in_PracPomer.SledovatKontoPracCasu Then
            Dim lPracPomerOid As Guid = in_PracPomer.Oid
            KontoPracovnehoCasu(lPracPomerOid)
            VyrovnanieKontaPracovnehoCasu(lPracPomerOid)
        End If

        ' Meal allowance, supplementary pension saving (DDS), the housing contribution bases.
        SpracujFinancnyPrispevokNaStravu(in_PracPomer)
        VypocetDDS(in_PracPomer)
        ZistiVymeriavacieZakladyPrispevkyNaByvanie(in_PracPomer)

        ' Top-up to the minimum wage last, when the gross wage is known.
        KontrolaMinimalnejMzdy(in_PracPomer)
#End Region

        Return ErrorCode
    End Function

End Class
