' Sets up a payroll computation for the application's current year and month and holds
' period-dependent amounts and percentages; two helpers work on a single employment relation. The
' constructor opens its own unit of work, derives the month bounds, and picks the rate values from
' the YYYYMM period. It then switches the shared settings' current year and month to the computed
' period, keeping the old values in push fields. DajRozdielFPZaKvartal sums RozdielFinPrisp values
' over a month range. VyrovnanieKontaPracovnehoCasu turns code 713 deviations into wage items and
' new tPamKontoPracCasu records, then warns about tPamKontoPCDohoda agreements ending in the
' month; it reads and writes per-relation results in DictPamMzdyVypocet through EditUOW.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Inicializacia vypoctu"
    ''' <summary>
    ''' Builds the per-period state in a fixed order: unit of work, period, licence limit, month
    ''' bounds, queries and rate values, then the settings switch and the calls that follow it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciadata As AplikaciaData)
        AplikaciaData = lAplikaciadata
        ' WriteLog is turned off on the unit of work that every query and every new object in this
        ' class uses.
        EditUOW = New UnitOfWorkEcoSun(AplikaciaData) With {.WriteLog = False}

        ' Rok comes from the application year text via ToInteger, while Mesiac is read directly
        ' from ROT.Obdobie; both are then copied into PushRok and PushMesiac.
        Rok = ExtensionsString.ToInteger(AplikaciaData.ROT.AppRok.Rok)
        Mesiac = AplikaciaData.ROT.Obdobie

        PushRok = Rok
        PushMesiac = Mesiac

        ' Without Nove24 the limit is fixed at 9999 instead of being read from AppPamLimit.
        If Licencie.Nove24 Then
            PocetZakupenychLicencii = EditUOW.AplikaciaDataEcoSun.Licencie.AppPamLimit
        Else
            PocetZakupenychLicencii = 9999
        End If

        RozdelenaDlhodobaNepritomnostKalDni = Nothing
        ' The last day is found by moving to the first of the next month and stepping back one
        ' day, so month 2 of a leap year ends on the 29th and December rolls into the next year
        ' correctly.
        lPrvyDenVMesiaci = New Date(Rok, Mesiac, 1, 0, 0, 0)
        lPoslednyDenVMesiaci = lPrvyDenVMesiaci.AddMonths(1).AddDays(-1)
        PrvyDenVroku = New Date(Rok, 1, 1).Date

        ' These XPQuery objects are bound to EditUOW, so queries built on them run against that
        ' session.
        dc_pamNeprit = New XPQuery(Of tPamNepritomnost)(EditUOW)
        dcx_PracPomer = New XPQuery(Of tPamPracovnyPomer)(EditUOW)
        dc_Vykaz = New XPQuery(Of tVykazSocPoistPrilNepravidelny)(EditUOW)
        dc_Odchylky = New XPQuery(Of tPamOdchylky)(EditUOW)
        dc_PamMzdyVypocet = New XPQuery(Of tPamMzdyVypocet)(EditUOW)
        dc_DefiniciaMzdovaPolozka = New XPQuery(Of tDefiniciaMzdovaPolozka)(EditUOW)
        dc_EL = New XPQuery(Of tPamELDP)(EditUOW)

        ' Read for the same YYYYMM period that drives the Select below.
        OOP_trener = DatoveFunkciePAM.VratOOPtrenera(EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac)

        ' ObdobieRokMesiac is compared as a YYYYMM number and the cases run from the newest
        ' threshold down, so only the first threshold not above the period applies; a period at or
        ' above 202403 but below 202501 gets VSP 652 and student 550. The child percentages and
        ' CZDPreZnizovanieDB are assigned only from 202501 on, so earlier periods keep the field
        ' defaults, and a period below 202301 matches no case and leaves these amounts at 0.
        ' OOP_Rodic is additionally set from 202701.
        Select Case EditUOW.AplikaciaData.ROT.ObdobieRokMesiac
            Case Is >= 202701
                OOP_Rodic = 300D
                OdpocitatelnaPolozkaVSP = 762D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
                OdpocetPotravinariStudent = 550D
                OdpocetPotravinarisezonny = 98D
                OdpocetPotravinari = 750D
                PercentoNaDBPre1Dieta = 29D
                PercentoNaDBPre2Deti = 36D
                PercentoNaDBPre3Deti = 43D
                PercentoNaDBPre4Deti = 50D
                PercentoNaDBPre5Deti = 57D
                PercentoNaDBPre6Deti = 64D
                CZDPreZnizovanieDB = 2286D
            Case Is >= 202601
                OdpocitatelnaPolozkaVSP = 762D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
                OdpocetPotravinariStudent = 550D
                OdpocetPotravinarisezonny = 98D
                OdpocetPotravinari = 750D
                PercentoNaDBPre1Dieta = 29D
                PercentoNaDBPre2Deti = 36D
                PercentoNaDBPre3Deti = 43D
                PercentoNaDBPre4Deti = 50D
                PercentoNaDBPre5Deti = 57D
                PercentoNaDBPre6Deti = 64D
                CZDPreZnizovanieDB = 2286D
            Case Is >= 202501
                OdpocitatelnaPolozkaVSP = 715D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
                OdpocetPotravinariStudent = 550D
                OdpocetPotravinarisezonny = 98D
                OdpocetPotravinari = 750D
                PercentoNaDBPre1Dieta = 29D
                PercentoNaDBPre2Deti = 36D
                PercentoNaDBPre3Deti = 43D
                PercentoNaDBPre4Deti = 50D
                PercentoNaDBPre5Deti = 57D
                PercentoNaDBPre6Deti = 64D
                CZDPreZnizovanieDB = 2145D
            Case Is >= 202403
                OdpocitatelnaPolozkaVSP = 652D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
                OdpocetPotravinariStudent = 550D
                OdpocetPotravinarisezonny = 98D
                OdpocetPotravinari = 750D
            Case Is >= 202401
                OdpocitatelnaPolozkaVSP = 652D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
                OdpocetPotravinariStudent = 500D
                OdpocetPotravinarisezonny = 94.5D
                OdpocetPotravinari = 700D
            Case Is >= 202308
                OdpocitatelnaPolozkaVSP = 605.5D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
                OdpocetPotravinariStudent = 500D
                OdpocetPotravinarisezonny = 94.5D
                OdpocetPotravinari = 700D
            Case Is >= 202301
                OdpocitatelnaPolozkaVSP = 605.5D
                OOP_M3388VZ = 350D
                OOP_M3488VZ = 100D
                OOP_PodNajomByvanie = 360D
        End Select
        ' Runs after the Select, so for any period after 202412 the three Potravinari amounts end
        ' as 0 even though those cases assign them; a 202503 period thus has VSP 715 and no
        ' Potravinari deduction.
        If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac > 202412 Then
            OdpocetPotravinariStudent = 0D
            OdpocetPotravinarisezonny = 0D
            OdpocetPotravinari = 0D
        End If

        NastavNezvysovat()

        ' The settings' current year and month are saved into the push fields before being
        ' replaced with the computation period; the organisation type lookup and the report setup
        ' below run after the switch.
        lPushAktualnyRok = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok
        lPushAktualnyMesiac = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac

        CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = Rok
        CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = Mesiac

        TypVlastnejOrganizacie = DatoveFunkcieEcosun.GetTypOrganizacieVlastOrg(AplikaciaData, Rok, Mesiac)

        NastavPrepocitatVykazy()

        DatoveFunkciePAM.KontrolaNastaveniaPamGlobal(PamNastaveniaGlobal, EditUOW)
    End Sub

    Private Sub NastavPrepocitatVykazy()
        ' Passes the settings object to NastavNacitanieVykazov with the arguments -1 and False.
        Dim lData = CType(AplikaciaData, AplikaciaDataEcosun)
        DatoveFunkciePAM.NastavNacitanieVykazov(lData, -1, False)
    End Sub

#End Region

#Region "Deklaracie premennych"

    Enum enumMaxZrazky
        Nezveding
        Zvedenie
    End Enum

    Dim SportoveZakladySP As New List(Of PamSportovyZakladSP)

    ''' <summary>
    ''' Keyed by the combination of a Guid, a date and a fund, so one Guid can hold separate amounts
    ''' per date and fund.
    ''' </summary>
    Dim SportovePouziteZakladySP As New Dictionary(Of Tuple(Of Guid, Date, enumFondSP), Decimal)
    Dim PercentoOdvoduObecPolicajt As Decimal = 3D
    Dim PocetKalendarnychDni As Integer = 0
    Dim Pouzite As Decimal = 0D
    Public Rok As Integer = 2010
    Dim Mesiac As Integer = 1

    Dim PushRok As Integer = 0
    Dim PushMesiac As Integer = 0

    Dim ManualneZmenene As String = String.Empty
    Dim PoistneKtoreZnizujeZakladDane As Decimal = 0D
#End Region

#Region "Subehy pracovnym pomerov"
    Dim SubehPracovnePomery As New Dictionary(Of String, SubehPracovnehoPomeru)


    Dim lPreplZdravPoistZamesnanecDiv As Decimal = 0D

    Private lPovodny_in_PoistenieFP As Boolean = False

    ''' <summary>
    ''' Both stay at Date.MinValue until the constructor sets them to the first and last day of the
    ''' computed month.
    ''' </summary>
    Dim lPrvyDenVMesiaci As Date = Date.MinValue
    Dim lPoslednyDenVMesiaci As Date = Date.MinValue

    ''' <summary>
    ''' These defaults remain for periods before 202501, where the constructor's Select does not
    ''' assign them.
    ''' </summary>
    Dim PercentoNaDBPre1Dieta As Decimal = 20D
    Dim PercentoNaDBPre2Deti As Decimal = 27D
    Dim PercentoNaDBPre3Deti As Decimal = 34D
    Dim PercentoNaDBPre4Deti As Decimal = 41D
    Dim PercentoNaDBPre5Deti As Decimal = 48D
    Dim PercentoNaDBPre6Deti As Decimal = 55D

    Dim CZDPreZnizovanieDB As Decimal = 2145D
    Dim OOP_trener As Decimal = 0D
    ''' <summary>
    ''' These stay 0 unless the constructor's period switch assigns them.
    ''' </summary>
    Dim OdpocitatelnaPolozkaVSP As Decimal = 0D
    Dim OOP_M3388VZ As Decimal = 0D
    Dim OOP_M3488VZ As Decimal = 0D
    Dim OOP_PodNajomByvanie As Decimal = 0D
    Dim OdpocetPotravinariStudent As Decimal = 0D
    Dim OdpocetPotravinarisezonny As Decimal = 0D
    Dim OdpocetPotravinari As Decimal = 0D
#End Region

    ''' <summary>
    ''' Sums RozdielFinPrisp over the relation's tPamFinPrispevokStrava records whose Mesiac lies
    ''' between in_MesOd and inMesDo, both ends included; with months 1 to 3 it adds the three
    ''' monthly values found, and with no match it returns 0.
    ''' </summary>
    Private Function DajRozdielFPZaKvartal(ByRef in_PracPomer As tPamPracovnyPomer, ByVal in_MesOd As Integer, ByVal inMesDo As Integer) As Decimal
        DajRozdielFPZaKvartal = 0D

        Dim lColFinPrisp As New XPCollectionSun(Of tPamFinPrispevokStrava)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", "PracPomer", "Mesiac", "Mesiac"), in_PracPomer.Oid, in_MesOd, inMesDo))
        For Each lPFP In lColFinPrisp

            DajRozdielFPZaKvartal += lPFP.RozdielFinPrisp
        Next
    End Function

    ''' <summary>
    ''' Vyrovna stavy konta pracovneho casu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VyrovnanieKontaPracovnehoCasu(ByVal lPracPomerOid As Guid)

        ' Relations that do not track the working-time account leave at once, which also skips the
        ' agreement warnings at the end.
        Dim lPrac_Pomer As tPamPracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), lPracPomerOid))
        If Not lPrac_Pomer.SledovatKontoPracCasu Then Exit Sub

        Dim lPM As VypocetMzdy.PamMzdyVypocet
        ' The result for this relation is read from the dictionary nested by employee Oid, then
        ' relation Oid, so the entry must already exist.
        lPM = DictPamMzdyVypocet(lPrac_Pomer.Zamestnanec.Oid)(lPracPomerOid)

        Dim lDatumZacMesPK As New Date(Rok, Mesiac, 1, 0, 0, 0)
        ' First day of the following month, used as an exclusive upper limit when looking for the
        ' latest account record.
        lDatumZacMesPK = lDatumZacMesPK.AddMonths(1)

        Dim lColOdch As XPCollectionSun

        Dim lInpFilter As String

        lInpFilter = "{0}.{1}=? And {2}=? And {3}.{4}=?"
        ' Only deviations with Odchylka.Kod "713" for this relation in the current Mesiac drive
        ' the settlement below.
        lColOdch = New XPCollectionSun(EditUOW, GetType(tPamOdchylky), CriteriaOperator.Parse(String.Format(lInpFilter, "PracPomer", "Oid", "Mesiac", "Odchylka", "Kod"), lPrac_Pomer.Oid, Mesiac, "713"))

        If lColOdch.Count > 0 Then
            Dim lPrevedPK As tPamKontoPracCasu
            lPrevedPK = Nothing

            ' When no last account date is known, the latest record dated before next month is
            ' used; if none exists the method returns, so no agreement warning is written either.
            If lPM.PoslednyDatumKPC = Nothing Then
                'neeviduje kontrolovany pracovny cas
                Dim lDatumPKCMax As Date = CDate(EditUOW.Evaluate(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("Max({0})", "Datum")), CriteriaOperator.Parse($"{"PracovnyPomer"}.{"Oid"}=? And {"Datum"}<?", lPrac_Pomer.Oid, lDatumZacMesPK)))
                'validacia, ze je zaznamenany posledny datum kontaktu PK
                If lDatumPKCMax > Nothing Then
                    'zostatok PK z uzavretych mesiacov
                    lPrevedPK = CType(EditUOW.FindObject(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "PracovnyPomer", "Oid", "Datum"), lPrac_Pomer.Oid, lDatumPKCMax)), tPamKontoPracCasu)
                Else
                    Exit Sub
                End If
            Else
                'vedie PK a ma zaznamenany datum zostatku PK
                lPrevedPK = EditUOW.FindObject(Of tPamKontoPracCasu)(DevExpress.Xpo.PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "PracovnyPomer", "Oid", "Datum"), lPrac_Pomer.Oid, lPM.PoslednyDatumKPC))

            End If

            ' With a known PoslednyDatumKPC the record was searched InTransaction, so one created
            ' but not yet committed in EditUOW also counts; no match returns and again skips the
            ' agreement warnings.
            If IsNothing(lPrevedPK) Then
                Exit Sub
            End If

            Dim lSumZamOdPracDni As Decimal = 0D
            Dim lSumZamNemocOsetrPracDni As Decimal = 0D
            Dim lZamOdPracDniDefMzd As tDefiniciaMzdovaPolozka = Nothing
            Dim lZamNemocOsetrPracDniDefMzdCasova As tDefiniciaMzdovaPolozka = Nothing
            ' vypocet Hodin v nepravid. dennom vykaze a hodin po prevode
            Dim lSumZamOdPracDniNep As Decimal = 0D
            Dim lSumZamNemocOsetrPracDniNep As Decimal = 0D

            ' Rows with Hodnota2 of 0 are skipped; for every other row Hodnota1 is added to both
            ' OdPracDni sums and Hodnota2 to both NemocOsetr sums, and the two definitions are
            ' taken anew each time, so the last such row decides them. Rows (8, 100) and (4, 0)
            ' give sums 8 and 100.
            For Each lOdchylkaNedenneVykazy As tPamOdchylky In lColOdch
                If lOdchylkaNedenneVykazy.Hodnota2 = 0 Then
                Else
                    lSumZamOdPracDni += lOdchylkaNedenneVykazy.Hodnota1
                    lSumZamNemocOsetrPracDni += lOdchylkaNedenneVykazy.Hodnota2
                    lZamOdPracDniDefMzd = VytvorAktualnuDefiniciuMzdovejPolozky(lOdchylkaNedenneVykazy.Odchylka.RodicMzdovejPolozky.Kod, Nothing, 0, 0)
                    lZamNemocOsetrPracDniDefMzdCasova = VytvorAktualnuDefiniciuMzdovejPolozky(lOdchylkaNedenneVykazy.Odchylka.RodicMzdovejPolozky.CasovaMzdovaPolozka.Kod, Nothing, 0, 0)

                    '' vypocet Hodin v nepravid. dennom vykaze a hodin po prevode
                    lSumZamOdPracDniNep += lOdchylkaNedenneVykazy.Hodnota1
                    lSumZamNemocOsetrPracDniNep += lOdchylkaNedenneVykazy.Hodnota2

                End If
            Next

            ' Needs a non-zero Hodnota2 sum and a definition; the Hodnota2 sum becomes the item of
            ' the parent definition and, when a time definition exists, the Hodnota1 sum the item
            ' of that one.
            If lSumZamNemocOsetrPracDni <> 0 And Not lZamOdPracDniDefMzd Is Nothing Then
                Dim lMzdoveDefPol = DictPamMzdyVypocetPolozky(lPrac_Pomer.Oid)
                Dim lPMM = DictPamMzdyVypocet(lPrac_Pomer.Zamestnanec.Oid)(lPrac_Pomer.Oid)
                TestVytvorenieMzdovejPolozky(lMzdoveDefPol, lZamOdPracDniDefMzd, lSumZamNemocOsetrPracDni, 0D)
                'evid. hrub. mzdy
                If lZamOdPracDniDefMzd.HrubaMzda Then
                    ' Only definitions flagged HrubaMzda raise the relation's HrubaMzda, and the
                    ' updated record is stored back in the nested dictionary so later steps read
                    ' the new total.
                    lPMM.HrubaMzda += lSumZamNemocOsetrPracDni
                    DictPamMzdyVypocet(lPrac_Pomer.Zamestnanec.Oid)(lPracPomerOid) = lPMM
                End If
                If Not lZamNemocOsetrPracDniDefMzdCasova Is Nothing Then
                    TestVytvorenieMzdovejPolozky(lMzdoveDefPol, lZamNemocOsetrPracDniDefMzdCasova, lSumZamOdPracDni, 0D)
                End If

                'Prepocet rozdielu hodin konta pracovneho casu voci mzdovej polozke
                If lSumZamOdPracDniNep <> 0 Then
                    Dim lPrevedPKNov As tPamKontoPracCasu = Nothing
                    Dim lDatumZac As Date = New Date(Rok, Mesiac, 1)
                    Dim lDatumKon As Date = lDatumZac.AddMonths(1)
                    ' The new account record is dated on the month's last day, e.g. the 29th for
                    ' month 2 of a leap year.
                    Dim lDatumKPC As Date = lDatumKon.AddDays(-1)
                    ' When the carried record is from an earlier month, an undated record for this
                    ' month with the carried cumulative values is created first; both new objects
                    ' belong to EditUOW even though the variable is then reused.
                    If lPrevedPK.Datum < New Date(Rok, Mesiac, 1) Then
                        lPrevedPKNov = New tPamKontoPracCasu(EditUOW) With {.Mesiac = Mesiac, .Rok = Rok, .PracovnyPomer = lPrac_Pomer, .Datum = Nothing, .KumulativneHodiny = lPrevedPK.KumulativneHodiny, .KumulativneCiastka = lPrevedPK.KumulativneCiastka}
                    End If
                    ' Cumulative values are the carried ones minus this month's sums: carried 20
                    ' and 500 with sums 8 and 100 give 12 and 400, and the Rozdiel fields are
                    ' lowered by the same 8 and 100.
                    lPrevedPKNov = New tPamKontoPracCasu(EditUOW) With {.Mesiac = Mesiac, .Rok = Rok, .PracovnyPomer = lPrac_Pomer, .Datum = lDatumKPC,
                                                             .KumulativneHodiny = lPrevedPK.KumulativneHodiny - lSumZamOdPracDniNep,
                                                             .KumulativneCiastka = lPrevedPK.KumulativneCiastka - lSumZamNemocOsetrPracDniNep
                                                             }
                    lPrevedPKNov.RozdielHodiny -= lSumZamOdPracDniNep
                    lPrevedPKNov.RozdielCiastka -= lSumZamNemocOsetrPracDniNep


                End If
            End If
        End If

        '' Vyrovnavanie konta pracovneho času podla pracovného pomeru a dohody o pracovnej čunosti
        Dim lColDoh As New XPCollectionSun(EditUOW, GetType(tPamKontoPCDohoda), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "PracovnyPomer", "Oid"), lPrac_Pomer.Oid))

        ' Checked regardless of the 713 deviations; only agreements with Upozornenie set are
        ' considered.
        If lColDoh.Count > 0 Then

            Dim lDatumZac As Date = New Date(Rok, Mesiac, 1)
            Dim lDatumKon As Date = lDatumZac.AddMonths(1)

            For Each lDohPrac As tPamKontoPCDohoda In lColDoh

                If Not lDohPrac.Upozornenie Then
                    Continue For
                End If

                ' Koniec counts from the first of the month up to but excluding the first of the
                ' next, so a Koniec late on the month's last day still triggers the warning.
                If lDohPrac.Koniec >= lDatumZac And lDohPrac.Koniec < lDatumKon Then
                    ZapisOznameniaPriVypocte(lPrac_Pomer, Rok, Mesiac, "Pozor, koniec obdobia sledovania konta pracovného času!", True, "")
                End If
            Next
        End If

    End Sub
End Class
