' Reconciles social insurance bases and employee premiums for sportspeople inside a payroll
' calculation class that keeps per-employee working state in fields and dictionaries.
' DajSportovyPouzityZaklad returns the base already used for an employment, period and fund. For a
' retro period, it also adds sums stored on earlier irregular-income attachments and on saved
' payroll results. DokonciSportoveZakladySP first has the collected sport base entries split. It
' then takes the difference between the resulting and original base, premium and OSP of each
' recalculated entry and writes it into the employee's payroll result, the retro recalculation
' record and the attached report row. Both sport collections are cleared at the end, so the next
' employee starts from empty collections.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System
Imports System.Linq
Imports System.Data.Linq.SqlClient
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.Xpo.DB
Imports System.IO

Partial Public Class VypocetMzdy : Implements IDisposable

    Private AplikaciaData As AplikaciaData
    ''' <summary>
    ''' Unit of work through which DajSportovyPouzityZaklad evaluates its aggregate Sum queries over
    ''' stored report attachments and payroll results.
    ''' </summary>
    Private EditUOW As UnitOfWorkEcoSun


    Private MaxZrazka As MaxZrazky


    ''' <summary>
    ''' Pracovny cas - pamatame si koeficienty (pocet hodin vynasobenych percentom maximalneho ustaveneho pracovneho casu pracovnika) pre dni v tyzdni spolu so sviatkami zapocitanymi s pracovne dni.
    ''' </summary>
    Public PamCas()() As Decimal


    Private OOP_Rodic As Decimal


    Const PamCas_PlanovanyFond As Integer = 0
    Const PamCas_Smena As Integer = 1
    Const PamCas_Sviatok As Integer = 2
    Const PamCas_Nemoc As Integer = 3
    Const PamCas_Osetrovne As Integer = 4
    Const PamCas_OsetrovneOd11dna As Integer = 5
    Const PamCas_NepracovnyUraz As Integer = 6
    Const PamCas_PracovnyUraz As Integer = 7
    Const PamCas_Materske As Integer = 8
    Const PamCas_RodicovskaDovolenka As Integer = 9
    Const PamCas_PracovneVolnoSnahradou As Integer = 11
    Const PamCas_NahradneVolno As Integer = 16
    Const PamCas_Strajk As Integer = 21
    Const PamCas_VykonFunkcie As Integer = 22
    Const PamCas_Vazba As Integer = 23
    Const PamCas_PoveternostneVplyvy As Integer = 24
    Const PamCas_ZanikPodpornehoObdobia As Integer = 28
    Const PamCas_Nepritomny As Integer = 29
    Const PamCas_NemocBezNP As Integer = 30
    Const PamCas_NariadeneVolno100PercZamestnavatelom As Integer = 32
    Const PamCas_OsetrovneBezObmedzenia As Integer = 33
    Const PamCas_Osetrovne14Dni As Integer = 34
    Const PamCas_Osetrovne90Dni As Integer = 35
    Const PamCas_SluzobnaCesta As Integer = 36
    Const PamCas_KurzArbeit As Integer = 37
    Const PamCas_KurzArbeit80 As Integer = 38
    Const PamCas_OtcovskeMaterske As Integer = 39
    Const PamCas_OtcovskeBezDavky As Integer = 40
    Const PamCas_NemocKratenieNP As Integer = 41
    Const PamCas_SickDays As Integer = 51
    Const PamCas_SprevadzanieClRodDieta As Integer = 52
    Const PamCas_OdhlasenyZoZP As Integer = 53


    Const PamCas_HodRekondicnyPohyb As Integer = 54
    Const PamCas_DniRekondicnyPohyb As Integer = 55


    Private DictPamCas As Dictionary(Of Guid, Decimal()())


    ''' <summary>
    ''' Mzdy TUP. Pomocny zoznam.
    ''' </summary>
    Private DictPamMzdyVypocet As Dictionary(Of Guid, Dictionary(Of Guid, PamMzdyVypocet))

    ''' <summary>
    ''' Dni vykonu deti - ratuju sa dni, kde vykonal praca na jeden z danych pracovnych pomerov
    ''' </summary>
    Private dictPamRozsahPreSP As Dictionary(Of Guid, Dictionary(Of Guid, PamRozsahSP))

    Private DictPamDDSVypocet As Dictionary(Of Guid, List(Of PamDDSVypocet))

    ''' <summary>
    ''' Zrazky ktore prechadzaju na viacero PP
    ''' </summary>
    Private DictPamZrazky As Dictionary(Of Guid, List(Of PamZrazkyVypocet))

    ''' <summary>
    ''' Prehlad celkovych zrazok, ktore boli zrazene zamestnancovi v PP (Mzdex)
    ''' </summary>
    Private DictZrazeneZrazkySpoluZaPracPomery As Dictionary(Of Guid, Decimal)

    ''' <summary>
    ''' Nemoc vypocty.   
    ''' </summary>
    Private DictPamNemocVypocet As Dictionary(Of Guid, List(Of PamNemocVypocet))

    ''' <summary>
    ''' Data rodiny daneho zamestnanca.
    ''' </summary>
    Private DictPamRodinaVypocet As Dictionary(Of Guid, List(Of PamRodinaVypocet))

    ''' <summary>
    ''' Data Oznamenia ZP daneho zamestnanca.
    ''' </summary>
    Private DictPamOznamenieZP As Dictionary(Of Guid, List(Of PamOznamenieZP))

    ''' <summary>
    ''' Data spatneho prepoctu odvodov SP.
    ''' </summary>
    Private DictPamMzdySpatnyPrepocetOdvodovSP As Dictionary(Of Guid, List(Of PamMzdySpatnyPrepocetOdvodovSP))

    ''' <summary>
    ''' Data spatneho prepoctu odvodov ZP.
    ''' </summary>
    Private DictPamMzdySpatnyPrepocetOdvodovZP As Dictionary(Of Guid, List(Of PamMzdySpatnyPrepocetOdvodovZP))

    ''' <summary>
    ''' Doplnujuce polozky vypoctu k jednotlivym mzdam. Nie su priamou sucastou vypoctu ale typicky su sucastou nemocenskeho alebo rodicovskeho poistenia.
    ''' </summary>
    <CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1501")>
    Private DictPamMzdyVypocetPolozky As Dictionary(Of Guid, List(Of PamMzdyVypocetPolozky))


    Private DictDniNemocenskehoPoistenia As Dictionary(Of Guid, Dictionary(Of Guid, Integer()))
    Private DictDniZdravotnehoPoistenia As Dictionary(Of Guid, Dictionary(Of Guid, Integer()))

    Public rozsahSP As String
    Public rozsahZP As String

    ''' <summary>
    ''' Vysledky subehu pre neprav. casti.
    ''' </summary>
    Private DictSumSubehNepravid As Dictionary(Of Date, Dictionary(Of String, Decimal()))
    Private ListOfNezvysovat As List(Of String)

    Private dc_pamNeprit As XPQuery(Of tPamNepritomnost)
    Private dcx_PracPomer As XPQuery(Of tPamPracovnyPomer)
    Private dc_Vykaz As XPQuery(Of tVykazSocPoistPrilNepravidelny)

    Private dc_Odchylky As XPQuery(Of tPamOdchylky)
    Private dc_PamMzdyVypocet As XPQuery(Of tPamMzdyVypocet)
    Private dc_DefiniciaMzdovaPolozka As XPQuery(Of tDefiniciaMzdovaPolozka)
    Private dc_EL As XPQuery(Of tPamELDP)

    Private ZoznamMesiacovPreRozratanieVZ As Dictionary(Of Integer, Dictionary(Of String, Integer))

    Private NezdanitelnaSumaNaDanovnika As Decimal
    Private ZnizMaxVZ As Decimal

    Private lPravid As Decimal
    Private lNepravid As Decimal


    Private lPushAktualnyRok As Integer
    Private lPushAktualnyMesiac As Integer

    Private ErrorCode As Integer

    Private TypVlastnejOrganizacie As EnumTypOrganizacie
    Private PrvyDenVroku As DateTime

    Private PocetSpracovanychZaznamov As Integer
    Private PocetZakupenychLicencii As Integer


    ''' <summary>
    ''' Minimalny odvod do sp/zp.
    ''' </summary>
    Private MinOdvodDoZdravPoist As Decimal

    Private disposedValue As Boolean ' To detect redundant calls

    Public ErrorMessage As String
    Private PercentoM006 As Decimal
    Private PercentoM0061 As Decimal
    Private HodnotaM002 As Decimal
    Private HodnotaM003 As Decimal
    Private HodnotaM005 As Decimal
    Private HodnotaPrispevokNaZPztel As Decimal
    Private PercentPrispevokNaZPztel As Decimal
    Private OdpracovaneHodiny As Decimal
    Private OdpracovaneDni As Decimal
    Private PlanovanyFondDni As Decimal
    Private PlanovanyFondHodiny As Decimal
    Private Sviatky As Decimal
    Private Dovolenka As Decimal
    Private NahradaPrijmu As Decimal
    Private PnOsetrovneMaterske As Decimal
    Private Otcovske_Materske As Integer
    Private Osetrovne90DniMinuleObdobie As Decimal
    Private DniOtcovskeBezDavky As Integer
    Private PocetHodNahrZaSviatok As Decimal
    Private Priemer As Decimal
    Private PriemerNaPrekazky80Perc As Decimal
    Private RozdelenaDlhodobaNepritomnostKalDni As RozdelenaDlhodobaNepritomnostKalendarneDni
    Private HrubaMzda As Decimal
    Private Nepritomnost_Nemoc As Decimal
    Private Nepritomnost_NemocBezNP As Decimal
    Private Nepritomnost_NemocKratenieNP As Decimal
    Private Nepritomnost_Osetrovne As Decimal
    Private Nepritomnost_OsetrovneOd11Dna As Decimal
    Private Nepritomnost_OsetrovneBezObmedzenia As Decimal
    Private Nepritomnost_Osetrovne14Dni As Decimal
    Private Nepritomnost_Osetrovne90Dni As Decimal
    Private Nepritomnost_NepracovnyUraz As Decimal
    Private Nepritomnost_PracovnyUraz As Decimal
    Private Nepritomnost_Materske As Decimal
    Private Nepritomnost_OtcovskeMaterske As Decimal
    Private Nepritomnost_OtcovskeBezDavky As Decimal
    Private Nepritomnost_RodicovskaDovolenka As Decimal
    Private Nepritomnost_PracovneVolnoSnahradou As Decimal
    Private Nepritomnost_PVsNahradouNesledovane As Decimal
    Private Nepritomnost_PracovneVolnoBezNahrady As Decimal
    Private Nepritomnost_SprevadzanieClenaRodiny As Decimal
    Private Nepritomnost_SprevadzanieCR14dni As Decimal
    Private Nepritomnost_NahradneVolno As Decimal
    Private Nepritomnost_SkolskeVolno As Decimal
    Private Nepritomnost_KlzaveVolno As Decimal
    Private Nepritomnost_NeplateneVolno As Decimal
    Private Nepritomnost_Absencia As Decimal
    Private Nepritomnost_AbsenciaBezKrateniaDovolenky As Decimal
    Private Nepritomnost_AbsenciaKratenieDovolenky2Dni As Decimal
    Private Nepritomnost_Strajk As Decimal
    Private Nepritomnost_NariadeneVolno60PercZamestnavatelom As Decimal
    Private Nepritomnost_NariadeneVolno80PercZamestnavatelom As Decimal
    Private Nepritomnost_NariadeneVolno100PercZamestnavatelom As Decimal
    Private Nepritomnost_NariadeneVolnoKurzArbeit As Decimal
    Private Nepritomnost_NariadeneVolnoKurzArbeit80 As Decimal
    Private Nepritomnost_PVodboryZamestnaneckaRada As Decimal
    Private Nepritomnost_PoveternostneVplyvy As Decimal
    Private Nepritomnost_VykonFunkcie As Decimal
    Private Nepritomnost_Vazba As Decimal
    Private Nepritomnost_ZanikPodpornehoObdobia As Decimal
    Private Nepritomnost_SickDays As Decimal
    Private Nepritomnost_DniRekondicnyPobyt As Decimal
    Private Nepritomnost_HodRekondicnyPobyt As Decimal
    Private ZakladnaMzda As Decimal
    Private DovolenkaNarok As Decimal
    Private DovolenkaNarokZadane As Decimal
    Private RocNarokDovTyzdne As Decimal
    Private DodatocnaDovolenka As Decimal
    Private DovolenkaZostatokMinulyRok As Decimal
    Private TarifnaMzda As Decimal
    Private lPlanovanyPracFondZaMesiac As Decimal
    Private lPlanovanyPracFondZaMesiacObdobie As Decimal

    ''' <summary>
    ''' Returns the employer-side base of one fund that an employment has already used in a given
    ''' period. It starts from the in-memory lookup and, in retro mode, adds what is persisted for
    ''' that period.
    ''' </summary>
    Private Function DajSportovyPouzityZaklad(in_PracPomer As tPamPracovnyPomer, in_Fond As enumFondSP, in_Obdobie As DateTime, in_Spatne As DateTime) As Decimal
        Dim zaklad As Decimal
        zaklad = 0D
        ' A missing key leaves zaklad at zero, because TryGetValue writes the default value into
        ' its output argument.
        SportovePouziteZakladySP.TryGetValue(Tuple.Create(Of Guid, DateTime, enumFondSP)(in_PracPomer.Oid, in_Obdobie, in_Fond), zaklad)
        ' in_Spatne acts only as a flag. DateTime.MinValue means the plain lookup value is
        ' returned, and any other date switches on the persisted sums; the date itself is never
        ' read.
        If in_Spatne = DateTime.MinValue Then
            Return zaklad
        Else
            ' Both arrays are indexed by the fund's numeric value, so their order must follow
            ' enumFondSP. They name employer-side members, unlike the employee-side ones updated
            ' in DokonciSportoveZakladySP.
            Dim polozkyMzdy As String() = {"VymerZakladNPZamestnavatel", "VymerZakladSPZamestnavatel", "VymerZakladIPZamestnavatel", "VymerZakladPvNZamestnavatel", "VymerZakladUPZamestnavatel", "VymerZakladGPZamestnavatel", "VymerZakladRFSZamestnavatel", "VymerZakladPfpZamestnavatel"}
            Dim polozkyPrilohy As String() = {"VZNPZamestnavatel", "VZSPZamestnavatel", "VZIPZamestnavatel", "VZPvNZamestnavatel", "VZUPZamestnavatel", "VZGPZamestnavatel", "VZRFSZamestnavatel", "VZPfpZamestnavatel"}
            ' Adds the chosen base from irregular-income attachments booked as retro corrections
            ' of in_Obdobie in months before the push period. For push month M of year R, rows
            ' with Rok<R, or with Rok=R and Mesiac<M, are summed.
            zaklad += CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("Sum({0})", polozkyPrilohy(in_Fond))), CriteriaOperator.Parse("PracovnyPomer=? And RokSpatne=? And MesiacSpatne=? And (Rok<? Or (Rok=? And Mesiac<?))", in_PracPomer.Oid, in_Obdobie.Year, in_Obdobie.Month, PushRok, PushRok, PushMesiac)))
            ' The saved payroll result for in_Obdobie is added only when that period is not the
            ' month now being processed and the employment is not marked NepravidelnyPrijem.
            If in_Obdobie <> New DateTime(PushRok, PushMesiac, 1) AndAlso Not in_PracPomer.NepravidelnyPrijem Then
                zaklad += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", polozkyMzdy(in_Fond))), CriteriaOperator.Parse("PracPomer=? And Rok=? And Mesiac=?", in_PracPomer.Oid, in_Obdobie.Year, in_Obdobie.Month)))
            End If
            Return zaklad
        End If
    End Function

    ''' <summary>
    ''' Adds a base and premium difference to the employee-side members of mzda that belong to the
    ''' given fund. Fund values other than the four handled cases leave mzda unchanged.
    ''' </summary>
    Private Sub PripocitajSportovyRozdiel(ByRef mzda As PamMzdyVypocet, fond As enumFondSP, zaklad As Decimal, poistne As Decimal, osp As Decimal, bpd As Boolean, Optional maOSP As Boolean = False)
        Select Case fond
            Case enumFondSP.Nemocenské
                mzda.VymeriavaciZakladNPZamestnanec += zaklad
                ' bpd routes the premium into the BPD members instead of the regular ones. The
                ' retro path uses this with a zero base, so only premiums move.
                If bpd Then
                    mzda.NpOdvodBPDZamestnanec += poistne
                Else
                    mzda.NpOdvodZamestnanec += poistne
                End If
            Case enumFondSP.Starobné
                mzda.VymeriavaciZakladSPZamestnanec += zaklad
                ' The old-age base counts toward the OSP base only when maOSP is set. The OSP
                ' premium osp is added in either case.
                mzda.VZOspZamestnanec += If(maOSP, zaklad, 0D)
                If bpd Then
                    mzda.SpOdvodBPDZamestnanec += poistne
                    mzda.OspOdvodBPDZamestnanec += osp
                Else
                    mzda.SpOdvodZamestnanec += poistne
                    mzda.OspOdvodZamestnanec += osp
                End If
            Case enumFondSP.Invalidné
                mzda.VymeriavaciZakladIPZamestnanec += zaklad
                If bpd Then
                    mzda.IpOdvodBPDZamestnanec += poistne
                Else
                    mzda.IpOdvodZamestnanec += poistne
                End If
            Case enumFondSP.VNezamestnanosti
                mzda.VymeriavaciZakladPvnZamestnanec += zaklad
                If bpd Then
                    mzda.PvnOdvodBPDZamestnanec += poistne
                Else
                    mzda.PvnOdvodZamestnanec += poistne
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Returns the difference only when it exceeds 0.02 in absolute value, and otherwise zero. For
    ''' example, 100.03 against 100 gives 0.03, while 100.02 against 100 gives 0 because the test is
    ''' strictly greater.
    ''' </summary>
    Private Shared Function RozdielSportovehoBPD(nove As Decimal, povodne As Decimal) As Decimal
        Return If(Math.Abs(nove - povodne) > 0.02D, nove - povodne, 0D)
    End Function

    ''' <summary>
    ''' Must run after the sport base entries for one employee have been collected and the payroll
    ''' results exist in DictPamMzdyVypocet. It applies every recalculated entry and then empties
    ''' both sport collections.
    ''' </summary>
    Private Sub DokonciSportoveZakladySP(in_Zamestnanec As Guid)
        ' Rozdel runs on the entries before the loop reads their Prepocitany flag and resulting
        ' amounts, so this call has to stay first.
        PamSportovePoistenie.Rozdel(SportoveZakladySP)
        ' These four arrays are indexed by the entry's Fond value, so Fond must be between 0 and 3
        ' here, and the order of each array must match enumFondSP.
        Dim polozkyZakladu As String() = {"VymeriavaciZakladNPZamestnanec", "VymeriavaciZakladSPZamestnanec", "VymeriavaciZakladIPZamestnanec", "VymeriavaciZakladPvnZamestnanec"}
        Dim prefixyOdvodov As String() = {"Np", "Sp", "Ip", "Pvn"}
        Dim polozkyPrilohyVZ As String() = {"VZNPZamestnanec", "VZSPZamestnanec", "VZIPZamestnanec", "VZPvNZamestnanec"}
        Dim polozkyPrilohyPoistne As String() = {"NPZamestnanec", "SPZamestnanec", "IPZamestnanec", "PvNZamestnanec"}

        For Each sportovyZaklad As PamSportovyZakladSP In SportoveZakladySP.Where(Function(x) x.Prepocitany)
            ' Each difference is resulting minus original. For example, a resulting base of 1200
            ' against an original base of 1000 adds 200.
            Dim rozdielZaklad As Decimal = sportovyZaklad.VyslednyZaklad - sportovyZaklad.PovodnyZaklad
            Dim rozdielPoistne As Decimal = sportovyZaklad.VyslednePoistne - sportovyZaklad.PovodnePoistne
            Dim rozdielOSP As Decimal = sportovyZaklad.VysledneOSP - sportovyZaklad.PovodneOSP
            ' The dictionary indexers throw when either the employee or the employment key is
            ' missing, so the payroll result has to be prepared beforehand.
            Dim mzda As PamMzdyVypocet = DictPamMzdyVypocet(in_Zamestnanec)(sportovyZaklad.PracovnyPomer)
            If sportovyZaklad.SpatnyPrepocet Then
                If Not DictPamMzdySpatnyPrepocetOdvodovSP.ContainsKey(sportovyZaklad.PracovnyPomer) Then
                    Throw New InvalidOperationException("Chýba výsledok spätného prepočtu sociálneho poistenia športovca.")
                End If
                ' Single requires exactly one retro record for the entry's year and month. Zero
                ' records or duplicate records both throw.
                Dim spatnyPrepocet As PamMzdySpatnyPrepocetOdvodovSP = DictPamMzdySpatnyPrepocetOdvodovSP(sportovyZaklad.PracovnyPomer).Single(Function(x) x.Rok = sportovyZaklad.Obdobie.Year AndAlso x.Mesiac = sportovyZaklad.Obdobie.Month)
                Dim typ As Type = GetType(PamMzdySpatnyPrepocetOdvodovSP)
                ' Reflection reads public fields whose names are built from the fund. The prefix
                ' Sp, for example, gives SpOdvodZamestnanecNew and SpOdvodZamestnanecOld, so those
                ' field names must exist on PamMzdySpatnyPrepocetOdvodovSP.
                Dim poleZaklad As Reflection.FieldInfo = typ.GetField(polozkyZakladu(sportovyZaklad.Fond))
                Dim poleOdvodNew As Reflection.FieldInfo = typ.GetField(prefixyOdvodov(sportovyZaklad.Fond) & "OdvodZamestnanecNew")
                Dim poleOdvodOld As Reflection.FieldInfo = typ.GetField(prefixyOdvodov(sportovyZaklad.Fond) & "OdvodZamestnanecOld")
                Dim noveOdvod As Decimal = CDec(poleOdvodNew.GetValue(spatnyPrepocet))
                Dim povodneOdvod As Decimal = CDec(poleOdvodOld.GetValue(spatnyPrepocet))
                ' The refund or surcharge is the tolerance-filtered gap after adding the sport
                ' premium, minus the gap before it. With new 100.01, old 100 and a difference of
                ' 0.02, the result is 0.03 minus 0, so 0.03 is added.
                Dim rozdielBPD As Decimal = RozdielSportovehoBPD(noveOdvod + rozdielPoistne, povodneOdvod) - RozdielSportovehoBPD(noveOdvod, povodneOdvod)
                ' Only the base and the new premium change. The old premium stays as the reference
                ' that later tolerance comparisons are made against.
                poleZaklad.SetValue(spatnyPrepocet, CDec(poleZaklad.GetValue(spatnyPrepocet)) + rozdielZaklad)
                poleOdvodNew.SetValue(spatnyPrepocet, noveOdvod + rozdielPoistne)
                ' A difference for the current push year goes to the BPD premium of that fund,
                ' with a zero base and no OSP base. A difference for an earlier year goes to the
                ' amount returned from previous years.
                If sportovyZaklad.Obdobie.Year = PushRok Then
                    PripocitajSportovyRozdiel(mzda, sportovyZaklad.Fond, 0D, rozdielBPD, 0D, True, False)
                Else
                    mzda.VratenePoistneZPredchRokovZamestnanec += rozdielBPD
                End If
                ' The OSP premium follows the same tolerance rule against OspOdvodZamestnanecOld.
                ' The OSP base on the retro record grows by the full base difference.
                If sportovyZaklad.PercentoOSP > 0D Then
                    Dim noveOSP As Decimal = spatnyPrepocet.OspOdvodZamestnanecNew
                    Dim rozdielBPDOSP As Decimal = RozdielSportovehoBPD(noveOSP + rozdielOSP, spatnyPrepocet.OspOdvodZamestnanecOld) - RozdielSportovehoBPD(noveOSP, spatnyPrepocet.OspOdvodZamestnanecOld)
                    spatnyPrepocet.OspOdvodZamestnanecNew += rozdielOSP
                    spatnyPrepocet.VZOspZamestnanec += rozdielZaklad
                    If sportovyZaklad.Obdobie.Year = PushRok Then
                        mzda.OspOdvodBPDZamestnanec += rozdielBPDOSP
                    Else
                        mzda.VratenePoistneZPredchRokovZamestnanec += rozdielBPDOSP
                    End If
                End If
            Else
                ' An entry that is not retro adds its differences to the regular members. The OSP
                ' base is included only for entries with a positive OSP percentage.
                PripocitajSportovyRozdiel(mzda, sportovyZaklad.Fond, rozdielZaklad, rozdielPoistne, rozdielOSP, False, sportovyZaklad.PercentoOSP > 0D)
            End If
            ' Storing mzda back keeps the dictionary entry equal to the updated local value,
            ' whichever kind of type PamMzdyVypocet is.
            DictPamMzdyVypocet(in_Zamestnanec)(sportovyZaklad.PracovnyPomer) = mzda
            ' The attached report row is adjusted by member name through XPO and saved right away.
            ' Entries without an attachment change only the payroll result and the retro record.
            If sportovyZaklad.Priloha IsNot Nothing Then
                sportovyZaklad.Priloha.SetMemberValue(polozkyPrilohyVZ(sportovyZaklad.Fond), CDec(sportovyZaklad.Priloha.GetMemberValue(polozkyPrilohyVZ(sportovyZaklad.Fond))) + rozdielZaklad)
                sportovyZaklad.Priloha.SetMemberValue(polozkyPrilohyPoistne(sportovyZaklad.Fond), CDec(sportovyZaklad.Priloha.GetMemberValue(polozkyPrilohyPoistne(sportovyZaklad.Fond))) + rozdielPoistne)
                If sportovyZaklad.PercentoOSP > 0D Then
                    sportovyZaklad.Priloha.VZOspZamestnanec += rozdielZaklad
                    sportovyZaklad.Priloha.OSPZamestnanec += rozdielOSP
                End If
                sportovyZaklad.Priloha.Save()
            End If
        Next
        ' Clearing both collections makes DajSportovyPouzityZaklad return zero from its lookup
        ' until new entries are added for the next employee.
        SportoveZakladySP.Clear()
        SportovePouziteZakladySP.Clear()
    End Sub

End Class
