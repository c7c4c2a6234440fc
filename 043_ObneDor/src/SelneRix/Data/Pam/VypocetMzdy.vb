' Decides which social and health insurance contributions apply to an employment and computes its
' social insurance payments for the period held in Rok and Mesiac. NastavRozsahOdvodov turns the
' employment's parameters into a seven-character social flag string and a one-character health
' flag, which it leaves in the public rozsahSP and rozsahZP fields. The split-period variant runs
' that logic, files the result per employee and employment, and leaves the public fields
' unchanged. OdvodyDoSocPoistovne totals regular and irregular income through the unit of work
' according to the record's irregular-income mode and builds the month list for spreading the
' assessment base. It then calls JednotlivePoistne up to three times, sharing lPravid, lNepravid
' and that list through fields.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base.TextUtils
Imports ObneDor.SelneRix.Data.Pam.Interny.PamControls
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Namespace SelneRix.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    Private HrubaMzda As Decimal
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData
    ''' <summary>
    ''' Unit of work that every sum query below runs against; each Evaluate result passes through
    ''' CDec, which turns Nothing from an empty sum into 0.
    ''' </summary>
    Private EditUOW As UnitOfWorkSelneRix

    ''' <summary>
    ''' Period being calculated; OdvodyDoSocPoistovne overwrites both for the 2022 pass and restores
    ''' them from PushRok and PushMesiac.
    ''' </summary>
    Private Rok As Integer
    Private Mesiac As Integer
    Private PushRok As Integer 'pre nepravid. prijem ... pomocka
    Private PushMesiac As Integer 'pre nepravid. prijem ... pomocka

    ''' <summary>
    ''' Assigned in OdvodyDoSocPoistovne only when the record has a dividend assessment base.
    ''' </summary>
    Private PoistneKtoreZnizujeZakladDane As Decimal

    'Konstanty PamCas_PVsNahradouNesledovane, PamCas_PracovneVolnoBezNahrady ... sa nachadzaju aj v hodnotach DlzkaPP od do, nasledovneho cisla od aktualneho cisla t.j. 12 14 (ak by sa zmenili cisla tak to treba aj tuna zmenit
    Private Const PamCas_PVsNahradouNesledovane As Integer = 12
    ''' <summary>
    ''' OdvodyDoSocPoistovne also uses the value 12 as a month number and 31 as a day number, and
    ''' NastavRozsahOdvodov compares 14 and 15 with the employment's TypZamestnancaSPcislo.
    ''' </summary>
    Private Const PamCas_PracovneVolnoBezNahrady As Integer = 14
    Private Const PamCas_SprevadzanieClenaRodiny As Integer = 15
    Private Const PamCas_NariadeneVolno80PercZamestnavatelom As Integer = 31

    ''' <summary>
    ''' Keyed by employee Oid, then by employment Oid, to the split-period record whose slots 1 and
    ''' 2 each hold a social flag string and a health state.
    ''' </summary>
    Private dictPamRozsahPreSP As Dictionary(Of Guid, Dictionary(Of Guid, PamRozsahSP))

    'pre uchovanie vypoctenych mzdovych poloziek 
    Private DictPamMzdyVypocetPolozky As Dictionary(Of Guid, List(Of PamMzdyVypocetPolozky))

    ''' <summary>
    ''' Seven social-insurance flags as '0' or '1' characters, written by NastavRozsahOdvodov;
    ''' rozsahZP holds the single health-insurance flag.
    ''' </summary>
    Public rozsahSP As String
    Public rozsahZP As String

    ''' <summary>
    ''' The result is left in rozsahZP and rozsahSP rather than returned, so a caller must read them
    ''' before the next call. Health defaults to on and the social flags to 1111101. Employee-type
    ''' rules may replace that pattern, and then the fixed, internal or agreement-worker routine
    ''' adjusts the array in place before it is joined.
    ''' </summary>
    Public Sub NastavRozsahOdvodov(ByVal in_PracPomer As tPamPracovnyPomer, in_ZdravotnyStav As enumZdravotnyStav, Optional in_Zamestnanec As tPamKmen = Nothing)
        ' Vocational training clears both flags and leaves before any other rule is applied.
        If in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then
            Me.rozsahZP = "0"
            Me.rozsahSP = "0000000"
            Return
        End If

        Me.rozsahZP = "1"
        Dim rozsahSP_b As String() = "1,1,1,1,1,0,1".Split(CType(",", Char))
        Dim parametre = in_PracPomer.Parametre
        ' Null-conditional access, so a missing employee yields Nothing and the optional
        ' in_Zamestnanec parameters are used instead.
        Dim pamKmenParametre = in_PracPomer?.Zamestnanec?.PamKmenParametre
        If IsNothing(pamKmenParametre) AndAlso Not IsNothing(in_Zamestnanec) Then pamKmenParametre = in_Zamestnanec.PamKmenParametre

        ' The type 14 and type 15 patterns replace the default, but the routines called later
        ' still receive this array.
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PamCas_PracovneVolnoBezNahrady Then
            'ak dame PVvolno bez prapu, tak treba dat aj nemocenske
            Me.rozsahZP = "0"
            rozsahSP_b = "0,0,0,0,1,1,0".Split(CType(",", Char))
        End If

        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PamCas_SprevadzanieClenaRodiny Then
            'ak dame VR, tak treba dat nemocenske
            Me.rozsahZP = "0"
            rozsahSP_b = "0,1,0,0,0,0,0".Split(CType(",", Char))
        End If

        'interny vypocet
        If ("10,20,30,").Contains(CInt(parametre.DruhPracovnehoPomeru).ToString) Then
            If Not parametre.FondyPevneNastavenie Then
                NastaveniaPodlaDruhuZamestnania(rozsahSP_b, in_PracPomer, in_ZdravotnyStav, in_Zamestnanec)
            Else
                PevneNastavenie(rozsahSP_b, parametre)
            End If
        Else
            If parametre.FondyPevneNastavenie Then
                PevneNastavenie(rozsahSP_b, parametre)
            Else
                DohodariNastavenie(rozsahSP_b, parametre, pamKmenParametre, in_ZdravotnyStav)
                DohodariNastavenieZP(rozsahSP_b, parametre, pamKmenParametre, in_ZdravotnyStav)
            End If
        End If

        'vratenie odvodov v SP
        Me.rozsahSP = String.Empty
        For x As Integer = 0 To rozsahSP_b.Length - 1
            Me.rozsahSP &= rozsahSP_b(x)
        Next
    End Sub

    ''' <summary>
    ''' Stores the flags in slot 1 when in_Poradie is 1 and in slot 2 for any other value. The
    ''' public fields are saved before the call and restored after it, so the caller's current flags
    ''' survive. The dictionary indexers throw if the employee or employment key is absent.
    ''' </summary>
    Private Sub NastavRozsahOdvodovPreRozdelenie(ByVal in_Poradie As Integer, in_PracPomer As tPamPracovnyPomer, in_ZdravotnyStav As enumZdravotnyStav, Optional in_Zamestnanec As tPamKmen = Nothing)
        Dim backupOldRozsahSP = rozsahSP
        Dim backupOldRozsahZP = rozsahZP

        NastavRozsahOdvodov(in_PracPomer, in_ZdravotnyStav, in_Zamestnanec)

        Dim prps = Me.dictPamRozsahPreSP(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)
        If Not IsNothing(prps) Then
            If in_Poradie = 1 Then
                prps.RozsahPreSP1 = Me.rozsahSP
                prps.ZdravStav1 = in_ZdravotnyStav
            Else
                prps.RozsahPreSP2 = Me.rozsahSP
                prps.ZdravStav2 = in_ZdravotnyStav
            End If

            dictPamRozsahPreSP(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid) = prps
        End If

        rozsahSP = backupOldRozsahSP
        rozsahZP = backupOldRozsahZP
    End Sub

    Dim OdvodyNepravidelnyPrijem As Integer 'zvysene odvody

    Dim PoistenieOd As Date  'zvysene odvody
    Dim PoistenieOdKoniec As Date 'zvysene odvody
    Dim ZoznamMesiacovPreRozratanieVZ As Dictionary(Of Date, Dictionary(Of String, Integer)) 'zvysene odvody

    Dim lPravid, lNepravid As Decimal  'zvysene odvody

    ''' <summary>
    ''' A mode of 0 means no irregular handling. A positive mode totals regular and irregular income
    ''' before JednotlivePoistne runs. A plain second pass follows when both totals are positive,
    ''' and mode 2 adds a 2022 pass for an employment that started before 2023 and ends this month.
    ''' </summary>
    Public Sub OdvodyDoSocPoistovne(ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, in_SumMaxSubeh As Decimal(), in_SumMaxMimoSubeh As Decimal(), in_SumMinSubeh As Decimal(), in_SumMinMimoSubeh As Decimal(), in_SumMaxSubehNepravid As Decimal(), in_SumMaxMimoSubehNepravid As Decimal(), in_SumMinSubehNepravid As Decimal(), in_SumMinMimoSubehNepravid As Decimal(), Optional in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený, Optional in_PocetDni As Integer = 0, Optional inAktualnyRozsahOdvodov As String = "") 'zvysene odvody
        lPravid = 0
        lNepravid = 0
        Dim PoistnePlatnostOd As Date = New Date(Me.Rok, Me.Mesiac, 1)
        ' Last day of the month: for April 2023 this is 1 May minus one day, 30 April. For month
        ' 12 the rollover goes to 1 January of the next year, giving 31 December.
        Dim PoistnePlatnostDo As Date = New Date(CInt(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok)), CInt(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1)), 1).AddDays(-1)


        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > 0 Then 'Zistenie, či sú nejaké hodnotové odchylky bez mzdových položiek

            ' Regular income is this month's deviations whose parent item is not gross wage,
            ' excluding M2_991, minus those with the listed codes, floored at zero. For example,
            ' 500 minus 620 gives 0.
            lPravid = CDec(EditUOW.Evaluate(Of tPamOdchylky)(
                CriteriaOperator.Parse("Sum(Hodnota1)"),
                CriteriaOperator.Parse($"PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.Kod<>?",
                in_PracPomer.Oid,
                Me.Mesiac,
                False,
                "M2_991")))
            lPravid -= CDec(EditUOW.Evaluate(Of tPamOdchylky)(
                CriteriaOperator.Parse("Sum(Hodnota1)"),
                CriteriaOperator.Parse($"PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.Kod In ('M964','M2_964','M3_964','M2_965','M2_966')",
                in_PracPomer.Oid,
                Me.Mesiac,
                False)))
            If lPravid < 0 Then lPravid = 0

            Dim lPrijem As Decimal

            ' Mode 7 sums gross-wage records of this employment whose validity overlaps the month;
            ' an empty PlatnostDo counts as still valid.
            If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 7 Then
                lNepravid = CDec(EditUOW.Evaluate(Of tPamMzdove)(
                CriteriaOperator.Parse("Sum(Ciastka)"),
                CriteriaOperator.Parse($"PlatnostOd<=? And (PlatnostDo>=? Or Isnull(PlatnostDo)) And PamPracovnyPomer=? And MzdovaPolozka.RodicMzdovejPolozky.HrubaMzda=?",
                PoistnePlatnostDo,
                PoistnePlatnostOd,
                in_PracPomer.Oid,
                True)))

            ElseIf in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 6 Then

                ' Mode 6 takes the gross-wage items already cached for this employment and period,
                ' plus the month's gross-wage deviations. Deviation 18702 counts as Hodnota1 times
                ' Hodnota2. The cache indexer throws if the employment has no entry.
                lNepravid = DirectCast(Me.DictPamMzdyVypocetPolozky(in_PracPomer.Oid), List(Of PamMzdyVypocetPolozky)).FindAll(Function(x) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac _
             And x.MzdovaPolozka.HrubaMzda).Sum(Function(c) c.Ciastka)

                lNepravid += CDec(EditUOW.Evaluate(Of tPamOdchylky)(
                CriteriaOperator.Parse("Sum(Hodnota1)"),
                CriteriaOperator.Parse($"PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.Kod<>?",
                in_PracPomer.Oid,
                Me.Mesiac,
                True,
                "18702")))
                'druha hodnota je aj zamestnavatel
                lNepravid += CDec(EditUOW.Evaluate(Of tPamOdchylky)(
                CriteriaOperator.Parse("Sum(Hodnota1*Hodnota2)"),
                CriteriaOperator.Parse($"PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.Kod=?",
                in_PracPomer.Oid,
                Me.Mesiac,
                True,
                "18702")))
            Else
                If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 3 Then
                    ' Mode 3 sums every stored gross wage of the employment across all periods and
                    ' adds the gross wage on the record being calculated.
                    lNepravid = CDec(EditUOW.Evaluate(Of tPamMzdyVypocet)(
                CriteriaOperator.Parse("Sum(HrubaMzda)"),
                CriteriaOperator.Parse($"PracPomer=?",
                in_PracPomer)))
                    lNepravid += in_PamMzdyVypocetAktual.HrubaMzda
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 Then

                        ' Mode 2 sums stored gross wages from earlier months of the same year;
                        ' lNepravid is still 0 from the reset at the start, so += acts as an
                        ' assignment.
                        lNepravid += CDec(EditUOW.Evaluate(Of tPamMzdyVypocet)(
                CriteriaOperator.Parse("Sum(HrubaMzda)"),
                CriteriaOperator.Parse($"PracPomer=? And Rok=? And Mesiac<?",
                in_PracPomer, Me.Rok, Me.Mesiac)))
                    Else
                        ' Other modes take this month's deviations with a gross-wage parent or
                        ' code M2_991, plus all stored gross wages of the employment.
                        lNepravid = CDec(EditUOW.Evaluate(Of tPamOdchylky)(
                CriteriaOperator.Parse("Sum(Hodnota1)"),
                CriteriaOperator.Parse($"PracPomer.Oid=? And Mesiac=? And (Odchylka.RodicMzdovejPolozky.HrubaMzda=? Or Odchylka.RodicMzdovejPolozky.Kod In ('M2_991'))",
                in_PracPomer.Oid,
                Me.Mesiac,
                True)))
                        lNepravid += CDec(EditUOW.Evaluate(Of tPamMzdyVypocet)(
                CriteriaOperator.Parse("Sum(HrubaMzda)"),
                CriteriaOperator.Parse($"PracPomer=?",
                in_PracPomer)))
                    End If

                    ' The fallbacks from here on run only for modes other than 3, 6 and 7.
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 4 Then
                        If lNepravid = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda > 0 Then
                            lNepravid = in_PamMzdyVypocetAktual.HrubaMzda
                        End If
                    End If

                    ' Mode 2 folds regular income into the irregular total: 300 regular plus 1200
                    ' earlier gross gives lNepravid 1500 and lPravid 0.
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 Then
                        lNepravid += lPravid
                        lPravid = 0
                    End If

                    If lNepravid = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda <> 0 Then
                        lNepravid = in_PamMzdyVypocetAktual.HrubaMzda
                    End If
                End If
            End If

            ' Applies only while the application's period value is below 202301, both totals are
            ' zero and the employment ends this month with zero gross. Only mode 2 uses the
            ' all-period gross total found here.
            If (DirectCast(EditUOW.AplikaciaData, AplikaciaBase).ROT.ObdobieRokMesiac < 202301 AndAlso lNepravid = 0 AndAlso lPravid = 0 AndAlso in_PracPomer.Koniec <> Nothing AndAlso (in_PracPomer.Koniec.Month = Me.Mesiac AndAlso in_PracPomer.Koniec.Year = Me.Rok AndAlso in_PamMzdyVypocetAktual.HrubaMzda = 0)) Then
                lPrijem = CDec(EditUOW.Evaluate(Of tPamMzdyVypocet)(
                      CriteriaOperator.Parse("Sum(HrubaMzda)"),
                      CriteriaOperator.Parse("PracPomer=?",
                      in_PracPomer)))

                If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 Then
                    lNepravid = lPrijem
                End If
            End If

            ' When irregular income is present, the insurance start and end are reset and the
            ' spreading month list is built. Otherwise the record's mode is set to 0, and that
            ' change stays on the caller's record.
            If lNepravid > 0 OrElse (in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 AndAlso lNepravid = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda <> 0) Then
                PoistenieOd = Nothing
                PoistenieOdKoniec = Nothing
                ZoznamMesiacovPreRozratanieVZ = DajZoznamMesiacovPreRozratanieVZ(in_PracPomer,
                                                PoistenieOd, PoistenieOdKoniec, in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem, False)
            Else
                in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 0
            End If
        End If

        ' With a dividend health base, the contribution sum without dividends is computed first.
        ' The employee NP, SP, IP and PvN amounts the record then holds are copied into its
        ' dividend fields before JednotlivePoistne runs.
        If in_PamMzdyVypocetAktual.VymeriavaciZakladZPDividendy > 0 Then
            PoistneKtoreZnizujeZakladDane = DajSumuPoistnehoBezDividend(in_PracPomer, in_OdvodyDoSocPoistovne, in_PamMzdyVypocetAktual,
                in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh,
                in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid) 'zvysene odvody()

            in_PamMzdyVypocetAktual.NpOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.NpOdvodZamestnanec
            in_PamMzdyVypocetAktual.SpOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.SpOdvodZamestnanec
            in_PamMzdyVypocetAktual.IpOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.IpOdvodZamestnanec
            in_PamMzdyVypocetAktual.PvnOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.PvnOdvodZamestnanec
        End If

        Call JednotlivePoistne(in_PracPomer, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne,
                                in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh,
                               in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, False, in_ZdravotnyStav, in_PocetDni, inAktualnyRozsahOdvodov) 'zvysene odvody pridane parametre 
        ' When both totals are positive, the calculation is repeated as a regular one: the month
        ' list is emptied and the mode and lNepravid are set to 0.
        If lNepravid > 0 AndAlso lPravid > 0 Then
            ZoznamMesiacovPreRozratanieVZ.Clear()
            in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 0
            lNepravid = 0
            Call JednotlivePoistne(in_PracPomer, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne,
                                in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh,
                               in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, False, in_ZdravotnyStav, in_PocetDni, inAktualnyRozsahOdvodov)
        End If

        ' Called after the main passes; the 2022 pass below calls it again for its own results.
        VymazPrilohyNepravidelnehoVykazuAkSuVsetkyOdvodyNulove(in_PracPomer)

        ' Needs the mode to still be 2, which the repeat above prevents by setting it to 0. The
        ' employment must also start before 2023, end in this month and have an SP type other than
        ' 2.
        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 AndAlso (in_PracPomer.Zaciatok < New Date(2023, 1, 1)) AndAlso in_PracPomer.Koniec <> Nothing AndAlso (in_PracPomer.Koniec.Month = Me.Mesiac AndAlso in_PracPomer.Koniec.Year = Me.Rok AndAlso in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo <> 2) Then
            'treba vypocitat aj odvody pre konie prac.pom. v 2022
            Rok = 2022
            ' Month 12 of 2022 is calculated, with the month list spanning from the employment
            ' start to 31 December 2022 and built with its last argument True.
            Mesiac = PamCas_PVsNahradouNesledovane
            ZoznamMesiacovPreRozratanieVZ.Clear()
            Dim dozaciatku = in_PracPomer.Zaciatok
            ZoznamMesiacovPreRozratanieVZ = DajZoznamMesiacovPreRozratanieVZ(in_PracPomer,
                                                dozaciatku, New Date(2022, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom), in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem, True)

            JednotlivePoistne(in_PracPomer, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne,
                                in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh,
                               in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, False, in_ZdravotnyStav, in_PocetDni, inAktualnyRozsahOdvodov)

            VymazPrilohyNepravidelnehoVykazuAkSuVsetkyOdvodyNulove(in_PracPomer)

            ' Restored from PushRok and PushMesiac rather than from the values before the change,
            ' so those fields must already hold the calculated period when this method is called.
            Rok = PushRok
            Mesiac = PushMesiac
        End If
    End Sub

End Class
End Namespace
