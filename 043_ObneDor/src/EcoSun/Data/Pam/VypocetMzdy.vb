' Calculates payroll for the month held in Me.Rok and Me.Mesiac, working per employment
' relationship and sharing state through EditUOW, the per-key result dictionaries and ErrorCode.
' VypocetZakladnychMzdovychZloziek first makes sure a January planning calendar has its shifts,
' then computes base wage components only for relationships that began before the next month.
' ZistiVymeriavacieZakladyPrispevkyNaByvanie adds up this month's housing items by code and turns
' any amount over a fixed limit into a separate item. OdvodyDan goes key by key through
' contributions, tax, union fees and deductions in that order, and stops at the first -1. The
' health-insurance notice methods pass the work to VypocetOznameniaZP2, for everyone or for one
' employee, inside an optional splash screen.
#Region " Imports "

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.UnitOfWorkEcoSun


#End Region

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

#Region " Declaration enums and variables "

    Public ErrorMessage As String

    ''' <summary>
    ''' DirectCast throws InvalidCastException when AplikaciaData is not an AplikaciaDataEcosun, so
    ''' this property needs that concrete type.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            Return DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    ''' <summary>
    ''' Month totals of worked, planned, holiday and leave time in days and hours; as Decimal fields
    ''' they start at zero and belong to the object, not to a single call.
    ''' </summary>
    Private OdpracovaneHodiny As Decimal
    Private OdpracovaneDni As Decimal
    Private PlanovanyFondDni As Decimal
    Private PlanovanyFondHodiny As Decimal
    Private Sviatky As Decimal
    Private Dovolenka As Decimal
    Private NahradaPrijmu As Decimal
    Private PnOsetrovneMaterske As Decimal
    Dim Osetrovne90DniMinuleObdobie As Decimal
    Dim PocetHodNahrZaSviatok As Decimal

    Private Priemer As Decimal
    Private PriemerNaPrekazky80Perc As Decimal
    Private RozdelenaDlhodobaNepritomnostKalDni As RozdelenaDlhodobaNepritomnostKalendarneDni

    Private HrubaMzda As Decimal

    ''' <summary>
    ''' One Decimal per absence kind, mirroring the PamCas_ category constants below.
    ''' </summary>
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

    Private ZakladnaMzda As Decimal
    Private DovolenkaNarok As Decimal
    Private DovolenkaNarokZadane As Decimal
    Private RocNarokDovTyzdne As Decimal
    Private DodatocnaDovolenka As Decimal
    Private DovolenkaZostatokMinulyRok As Decimal
    Private PravdepodobnyDVZ As Decimal
    Private TarifnaMzda As Decimal
    Private lPlanovanyPracFondZaMesiac As Decimal
    Private lPlanovanyPracFondZaMesiacObdobie As Decimal

    ''' <summary>
    ''' State for the KPC running totals: last date handled, accumulated hours and accumulated
    ''' amount.
    ''' </summary>
    Private lPoslednyDatumKPC As Date
    Private lKumulativneHodinyKPC As Decimal
    Private lKumulatinveCiastkaKPC As Decimal

    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData
    Private EditUOW As UnitOfWorkEcoSun
    Private Pouzite As Decimal
    Private MaxZrazka As MaxZrazky
    '- jedinou moznost umoznujici nepouzivat aplikacni stranku - proto se nenazbiraji mesic a rok v novem vypoctu do aplikacni stranky
    '--
    '--
    Private lPrvyDenVMesiaci As Date
    Private lPoslednyDenVMesiaci As Date
    '--zníženie daňového bonusu na deti

#End Region
#Region " Enumy a konstanty "

    ''' <summary>
    ''' Integer codes for time categories, numbered 0 to 41 without gaps, with 50 set apart for the
    ''' total of all absences; changing a value changes which category a code matches.
    ''' </summary>
    Private Const PamCas_PlanovanyFond As Integer = 0
    Private Const PamCas_Smena As Integer = 1
    Private Const PamCas_Sviatok As Integer = 2
    Private Const PamCas_Nemoc As Integer = 3
    Private Const PamCas_Osetrovne As Integer = 4
    Private Const PamCas_OsetrovneOd11dna As Integer = 5
    Private Const PamCas_NepracovnyUraz As Integer = 6
    Private Const PamCas_PracovnyUraz As Integer = 7
    Private Const PamCas_Materske As Integer = 8
    Private Const PamCas_RodicovskaDovolenka As Integer = 9
    Private Const PamCas_RiadnaDovolenka As Integer = 10
    Private Const PamCas_PracovneVolnoSnahradou As Integer = 11
    Private Const PamCas_PVsNahradouNesledovane As Integer = 12
    Private Const PamCas_PVodboryAzamestnaneckaRada As Integer = 13
    Private Const PamCas_PracovneVolnoBezNahrady As Integer = 14
    Private Const PamCas_SprevadzanieClenaRodiny As Integer = 15
    Private Const PamCas_NahradneVolno As Integer = 16
    Private Const PamCas_SkolskeVolno As Integer = 17
    Private Const PamCas_KlzaveVolno As Integer = 18
    Private Const PamCas_NeplateneVolno As Integer = 19
    Private Const PamCas_NariadeneVolno60PercZamestnavatelom As Integer = 20
    Private Const PamCas_Strajk As Integer = 21
    Private Const PamCas_VykonFunkcie As Integer = 22
    Private Const PamCas_Vazba As Integer = 23
    Private Const PamCas_PoveternostneVplyvy As Integer = 24
    Private Const PamCas_Absencia As Integer = 25
    Private Const PamCas_AbsenciaBezKrateniaDovolenky As Integer = 26
    Private Const PamCas_AbsenciaKratenieDov2Dni As Integer = 27
    Private Const PamCas_ZanikPodpornehoObdobia As Integer = 28
    Private Const PamCas_Nepritomny As Integer = 29
    Private Const PamCas_NemocBezNP As Integer = 30
    Private Const PamCas_NariadeneVolno80PercZamestnavatelom As Integer = 31
    Private Const PamCas_NariadeneVolno100PercZamestnavatelom As Integer = 32
    Private Const PamCas_OsetrovneBezObmedzenia As Integer = 33
    Private Const PamCas_Osetrovne14Dni As Integer = 34
    Private Const PamCas_Osetrovne90Dni As Integer = 35
    Private Const PamCas_SluzobnaCesta As Integer = 36
    Private Const PamCas_KurzArbeit As Integer = 37
    Private Const PamCas_KurzArbeit80 As Integer = 38
    Private Const PamCas_OtcovskeMaterske As Integer = 39
    Private Const PamCas_OtcovskeBezDavky As Integer = 40
    Private Const PamCas_NemocKratenieNP As Integer = 41
    Private Const PamCas_NepritomnySpolu As Integer = 50

#End Region

#Region " Declaration "


    '- byvanie - oslobodeny odvod zo zív. minima
    '  od roku 2021 sa OOP nebudú viazať na životné minimum, tzn. sú v pevnej výške
    Private ReadOnly OOP_M3388VZ As Decimal
    ''' <summary>
    ''' Like OOP_M3388VZ, these ReadOnly limits can be assigned only in a constructor;
    ''' ZistiVymeriavacieZakladyPrispevkyNaByvanie treats each as the exempt part of its housing
    ''' item and makes a separate item only from the excess.
    ''' </summary>
    Private ReadOnly OOP_M3488VZ As Decimal
    Private ReadOnly OOP_PodNajomByvanie As Decimal

    '- potraviny-stravnica
    Private ReadOnly OdpocetPotravinariStudent As Decimal
    ''' <summary>
    ''' Food-allowance deductions, declared with a line continuation; ReadOnly like the limits
    ''' above.
    ''' </summary>
    Private ReadOnly OdpocetPotravinarisezonny As Decimal, _
                    OdpocetPotravinari As Decimal

    '--

    Public rozsahSP As String
    Public rozsahZP As String

    '-- nepravidelny prijem

    Private ListOfNezvysovat As List(Of String)

    ''' <summary>
    ''' LINQ queries over XPO persistent classes; each needs a session such as EditUOW before it can
    ''' run.
    ''' </summary>
    Dim dc_pamNeprit As XPQuery(Of tPamNepritomnost)
    Dim dcx_PracPomer As XPQuery(Of tPamPracovnyPomer)
    Dim dc_Vykaz As XPQuery(Of tVykazSocPoistPrilNepravidelny)
    Dim dc_Odchylky As XPQuery(Of tPamOdchylky)
    Dim dc_PamMzdyVypocet As XPQuery(Of tPamMzdyVypocet)
    Dim dc_DefiniciaMzdovaPolozka As XPQuery(Of tDefiniciaMzdovaPolozka)
    Dim dc_EL As XPQuery(Of tPamELDP)

    '- pre nepravidelný prijem, ak sa čiastka nevysovávala z nejakého dôvodu, tak ju obnovím potom v mzdových položkách, keďže je to uložené v pamcas prefinišoch a dni idú cez pam cas

    '--
    '- hlavný organizačný systém
    Private TypVlastnejOrganizacie As EnumTypOrganizacie

    '-
    Private NejdeDoVykazuZP As Boolean

    '- dni pre pracovný úraz za mesiac

    '-
    '--

#End Region

#Region "New, dispose"

    ''' <summary>
    ''' Flag for the IDisposable pattern that records whether cleanup has already run.
    ''' </summary>
    Private disposedValue As Boolean

#End Region

    ''' <summary>
    ''' Returns Me.ErrorCode; -7 means the relationship starts after the month being calculated, so
    ''' no base wage is computed for it.
    ''' </summary>
    Public Function VypocetZakladnychMzdovychZloziek(ByVal in_PracPomer As tPamPracovnyPomer) As Integer

        ' The null-conditional ?. skips the whole calendar step when Parametre or its
        ' PlanovaciKalendar is Nothing.
        If in_PracPomer.Parametre?.PlanovaciKalendar IsNot Nothing Then
            ' The calendar is checked and regenerated only when January is calculated.
            If Me.Mesiac = 1 Then
                ' Loads the calendar again by Oid through EditUOW, so regenerated shifts belong to
                ' the same unit of work as the payroll.
                Dim PlanovaciKalendar As tPlanovacieKalendare = Me.EditUOW.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_PracPomer.Parametre.PlanovaciKalendar.Oid))
                ' Finds one calendar day from the first of the month through December 31 whose
                ' shift kind is Nepredefinovaný or nepracovná; Nothing means no such day exists
                ' for the year.
                Dim PrveSmeny As tPlanovaciKalendarDni = Me.EditUOW.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=? And ({3}=? Or {4}=?)", "Kalendare", "OdDatum", "OdDatum", "DruhSmeny", "DruhSmeny"), PlanovaciKalendar.Oid, New Date(Me.Rok, Me.Mesiac, 1), New Date(Me.Rok, 12, 31), enumDruhSmeny.Nepredefinovaný, enumDruhSmeny.nepracovná))

                '- podla toho či tu ešte nie je kalendár pre nasledujúce obdobie (tzn od 7 dni) sa budú deti generovať
                Dim dcx_PlanovaciKalendarDni As XPQuery(Of tPlanovaciKalendarDni) = New XPQuery(Of tPlanovaciKalendarDni)(Me.EditUOW)
                ' Counts this calendar's days from the 7th of the month on; ToList loads every
                ' matching row before counting. Shifts are generated when PrveSmeny is Nothing or
                ' fewer than 7 such days exist, for example 5.
                Dim lPocetM1 As Integer = (From k In dcx_PlanovaciKalendarDni
                                                    Where k.Kalendare.Oid = PlanovaciKalendar.Oid And
                                                          k.OdDatum >= New Date(Me.Rok, Me.Mesiac, 7)
                                                    Select k).ToList.Count


                '--
                If PrveSmeny Is Nothing OrElse lPocetM1 < 7 Then
                    '- vygenerovanie pracovných smien kalendára
                    PlanovaciKalendar.GenerovaniePracovnychSmienKalendara()
                End If
            End If
        End If

        ' Compares with the first day of the next month. For March 2024 the bound is 2024-04-01,
        ' so a start on 2024-03-31 is calculated and a start on 2024-04-01 gives -7; for December,
        ' AddMonths moves into January of the next year.
        If (in_PracPomer.Zaciatok < New Date(Me.Rok, Me.Mesiac, 1).AddMonths(1)) Then
            Call VypocitajZakladnuMzduPrePracPomer(in_PracPomer)
        Else
            Me.ErrorCode = -7
        End If
        ' This method sets ErrorCode only in the -7 branch, so otherwise the return value is
        ' whatever ErrorCode already holds.
        Return Me.ErrorCode

    End Function

    ''' <summary>
    ''' For each of three housing item codes, adds up this month's amounts and, when the sum is over
    ''' its ReadOnly limit, creates a VZ item for the difference.
    ''' </summary>
    Private Sub ZistiVymeriavacieZakladyPrispevkyNaByvanie(ByVal in_PracPomer As tPamPracovnyPomer)

        Dim lPamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = Me.DictPamMzdyVypocetPolozky(in_PracPomer.Oid)
        Dim lMzdovaPolozka As tDefiniciaMzdovaPolozka
        Dim [lOOP] As Decimal = 0D
        lMzdovaPolozka = Nothing

        ' Sums Ciastka of items whose MzdovaPolozka.Kod is M3_388 for the current year and month;
        ' the sum is 0 when none match.
        [lOOP] = lPamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) (x.Rok = Me.Rok AndAlso x.Mesiac = Me.Mesiac AndAlso x.MzdovaPolozka.Kod = "M3_388")).Sum(Function(c) c.Ciastka)

        '- ceny v pam definicia mzdovych položiek tak ako v pôvodnom systéme, nie ako mzdové predpisy
        If [lOOP] > Me.OOP_M3388VZ Then
            ' Gets the definition for code M3388VZ, which TestVytvorenieMzdovejPolozky then uses
            ' to add the excess to the same item list.
            lMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3388VZ", Nothing, 0, 0)

            Call TestVytvorenieMzdovejPolozky(lPamMzdyVypocetPolozky, lMzdovaPolozka, [lOOP] - Me.OOP_M3388VZ, 0D)

            [lOOP] = 0
        End If

        ' Same steps for code M3_488 against OOP_M3488VZ; the sum is taken again, so it does not
        ' depend on the previous block.
        [lOOP] = lPamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) (x.Rok = Me.Rok AndAlso x.Mesiac = Me.Mesiac AndAlso x.MzdovaPolozka.Kod = "M3_488")).Sum(Function(c) c.Ciastka)

        If [lOOP] > Me.OOP_M3488VZ Then
            lMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3488VZ", Nothing, 0, 0)

            Call TestVytvorenieMzdovejPolozky(lPamMzdyVypocetPolozky, lMzdovaPolozka, [lOOP] - Me.OOP_M3488VZ, 0D)

            [lOOP] = 0
        End If

        ' Same steps for code M3900, written without an underscore, against the sublease housing
        ' limit, giving an M3900VZ item.
        [lOOP] = lPamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) (x.Rok = Me.Rok AndAlso x.Mesiac = Me.Mesiac AndAlso x.MzdovaPolozka.Kod = "M3900")).Sum(Function(c) c.Ciastka)

        If [lOOP] > Me.OOP_PodNajomByvanie Then
            lMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M3900VZ", Nothing, 0, 0)

            Call TestVytvorenieMzdovejPolozky(lPamMzdyVypocetPolozky, lMzdovaPolozka, [lOOP] - Me.OOP_PodNajomByvanie, 0D)

            [lOOP] = 0
        End If

    End Sub

    '--
    Public Function OznameniaZP(ByVal in_ZobrazProgressBar As Boolean) As Integer

        ' The splash size is the number of keys in DictPamMzdyVypocet, though the notice step does
        ' not report progress per key.
        If in_ZobrazProgressBar Then
            AplikaciaWin.SplashInit(Me.DictPamMzdyVypocet.Keys.Count, "Prebieha výpočet oznámení pre ZP", String.Empty, String.Empty, True, False)
        End If

        Dim lVypocetOznameniaZP2 As New VypocetOznameniaZP2(Me.EditUOW)
        ' Nothing as the employee argument builds notices for every employee handled by
        ' VypocetOznameniaZP2.
        lVypocetOznameniaZP2.VytvorenieOznameniaPreZP(Me.EditUOW, Nothing)

        If in_ZobrazProgressBar Then
            AplikaciaWin.SplashClose(False)
        End If

        ' Returns 0 on every path.
        Return 0

    End Function
    '--
    '--
    Public Function OznameniaZPJedenPP(ByVal in_ZobrazProgressBar As Boolean, ByVal lPracPomer As tPamPracovnyPomer) As Integer

        '- Pridané najskôr kvôli prípadnému zamestnancovi, ktorý nemá zadanú ZP
        If lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist Is Nothing Then

            ' This check comes before SplashInit, so the early return leaves no splash screen
            ' open; the message is recorded for the calculation period and the method still
            ' returns 0.
            Me.ZapisOznameniaPriVypocte(lPracPomer, Me.Rok, Me.Mesiac, "Zamestnanec nemá zadanú zdravotnú poisťovňu!", True, "")

            Return 0
        End If


        If in_ZobrazProgressBar Then
            ' The splash is sized by every key in DictPamMzdyVypocet even though only one employee
            ' is processed.
            AplikaciaWin.SplashInit(Me.DictPamMzdyVypocet.Keys.Count, "Prebieha výpočet oznámení pre ZP", String.Empty, String.Empty, True, False)
        End If

        Dim lVypocetOznameniaZP2 As New VypocetOznameniaZP2(Me.EditUOW)
        ' Passing the employee limits notice creation to that person.
        lVypocetOznameniaZP2.VytvorenieOznameniaPreZP(Me.EditUOW, lPracPomer.Zamestnanec)

        If in_ZobrazProgressBar Then
            AplikaciaWin.SplashClose(False)
        End If

        Return 0
    End Function


    '--
    Public Function OdvodyDan(ByVal in_ZobrazProgressBar As Boolean) As Integer

        ' A 1-based counter, so the splash shows "1 z N" for the first key.
        Dim lIndex As Integer = 1

        If in_ZobrazProgressBar Then
            AplikaciaWin.SplashInit(Me.DictPamMzdyVypocet.Keys.Count, "Prebieha výpočet dane a odvodov", String.Empty, String.Empty, True, False)
        End If

        For Each Key As Guid In Me.DictPamMzdyVypocet.Keys

            If in_ZobrazProgressBar Then
                ' Placeholders {0} and {1} are position and total, and {2} is the employee name
                ' from the first value under the key, giving text such as "Zamestnanec: name (3 z
                ' 10)".
                AplikaciaWin.SplashUpdate(String.Format("Zamestnanec: {2} ({0} z {1})", lIndex, Me.DictPamMzdyVypocet.Count, Me.DictPamMzdyVypocet(Key).Values(0).ZamestnanecCeleMeno), String.Empty, lIndex, False)
            End If

            ' Contributions are computed before tax for each key. A -1 from either one ends the
            ' whole loop, so later keys are not processed, while earlier keys keep their results.
            If Me.VypocitajOdvody(Key) = -1 Then
                Return -1
            End If

            If Me.VypocitajDan(Key) = -1 Then
                Return -1
            End If

            ' The return value of the union-fee calculation is not checked, so it cannot stop the
            ' loop.
            Me.VypocitajOdbory(Key)

            ' The period is an integer in yyyymm form, so January 2022 is 202201 and uses the 2022
            ' deduction rules, while 202112 uses the older routine.
            Dim lObdobie As Integer = DirectCast(Me.EditUOW.AplikaciaData, AplikaciaBase).ROT.ObdobieRokMesiac

            If lObdobie >= 202201 Then
                Me.VypocitajZrazky2022(Key)
            Else
                Me.VypocitajZrazky(Key)
            End If

            lIndex += 1

        Next

        If in_ZobrazProgressBar Then
            AplikaciaWin.SplashClose(False)
        End If

        ' Returns 0 only after every key has been processed without a -1.
        Return 0

    End Function

End Class
End Namespace
