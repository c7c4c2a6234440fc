Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Math

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable
#Region "Private Methods"

    ''' <summary>
    ''' Resets the per-day grid: 53 rows indexed 0 to 52, each holding one value per day slot. Call
    ''' it before filling a new month, since earlier values would otherwise add into the new totals.
    ''' </summary>
    Private Sub PamCasClear()
        ' ReDim without Preserve replaces the outer array, so every row from the previous run is
        ' dropped and each row below starts all zero.
        ReDim Me.PamCas(52)
        For i = 0 To 52
            ReDim Me.PamCas(i)(Me.PamCas_NariadeneVolno100PercZamestnavatelom - 1)
            If i = 1 Then
                For k = 1 To Me.PamCas_NariadeneVolno80PercZamestnavatelom
                    ' Only row 1 is pre-filled, with -1 for slots 1 to
                    ' PamCas_NariadeneVolno80PercZamestnavatelom. Slot 0 and all other rows stay
                    ' 0.
                    Me.PamCas(i)(k) = -1
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Presunie nevycerpanu dovolenku do neplateneho volna a na nevycerpane dni sa prizna nepritomnost neplatene volno.
    ''' </summary>
    ''' <param name="in_PresunutHodiny">Pocet hodin, ktore je potrebne vycerpat prostrednictvom neplatneho volna.</param>
    ''' <param name="in_DruhNepr">In ktorej polozke PamCas je vycerpana nepritomnost, ktoru je potrebne vycerpat ako neplatene volno. (Napr. Dovolenka ProRata)</param>
    ''' <param name="in_Od">Od kedy je priznane neplatene volno(OUT). Ak sa v danom mesiaci nenachadza nepritomnost, ktoru mame presunut do neplatneho volna, vrati hodnotu Nedefinuje.</param>
    ''' <param name="in_Do">Do kedy je priznane neplatene volno(OUT). Ak sa v danom mesiaci nenachadza nepritomnost, ktoru mame presunut do neplatneho volna, vrati hodnotu Nedefinuje.</param>
    ''' <param name="in_enumDruhNepritomnosti">Druh nepritomnosti, ktora bola presunuta do neplatneho volna. (default hodnota je Nemoc)</param>
    Private Sub PresunDoNeplVolna(in_PresunutHodiny As Decimal, in_DruhNepr As Integer, ByRef in_Od As Date, ByRef in_Do As Date, Optional ByRef in_pracovnyPomer As tPamPracovnyPomer = Nothing, Optional in_enumDruhNepritomnosti As enumDruhNepritomnosti = enumDruhNepritomnosti.Nemoc)
        ' Rounded to two places away from zero, so a request of 7.125 hours works with 7.13.
        Dim lPresunutHodiny As Decimal = Math.Round(in_PresunutHodiny, 2, MidpointRounding.AwayFromZero)
        ' Date outputs are reset to Nothing, which is Date.MinValue. Callers and the notice block
        ' below test "= Nothing" to see that no whole day was moved.
        in_Od = Nothing
        in_Do = Nothing

        ' Walks from the highest day slot down. The latest days convert first, in_Do is fixed at
        ' the first whole day found, and in_Od moves back to the earliest one. A day reaches New
        ' Date only when its row 0 cell is positive, and New Date throws for a day past the
        ' month's end.
        For i = Me.PamCas_NariadeneVolno80PercZamestnavatelom To 1 Step -1
            'Ideme od konca aby sme zacali odcitavat posledne dni mesiaca.
            If Me.PamCas(in_DruhNepr)(i) > 0 AndAlso Me.PamCas(0)(i) > 0 AndAlso Me.PamCas(2)(i) > -1 Then
                'Povolime odcitanie len ak su definovane policka Nepritomnost_Dovolenka a Nepritomnost_DovolenkaVyuctovanie 
                Dim lPresuvaneHodiny As Decimal = IIf(Me.PamCas(in_DruhNepr)(i) > lPresunutHodiny, lPresunutHodiny, Me.PamCas(in_DruhNepr)(i))
                'Ak je v dovolenke/ doplnku zaokruhlovanie, zrus to.
                If CDbl(lPresuvaneHodiny) < 0.5 Then
                    ' A part under half an hour is never moved. This covers both a small remainder
                    ' and a day holding under 0.5 h. Such hours stay in in_DruhNepr and are not
                    ' reported.
                    lPresuvaneHodiny = 0
                End If
                ' Only a day whose whole row 0 value is covered counts toward the Od/Do range.
                ' Partly moved days change hours but not dates.
                If lPresuvaneHodiny >= Me.PamCas(0)(i) Then
                    'Ak sa v danej bunke nachadza viac nepritomnosti danoho druhu, ktore sa maju presunut do neplateneho volna, chceme prava zaznam menej skoro.
                    If in_Do = Nothing Then
                        ' Set only once, on the latest whole day, because the loop runs backwards.
                        in_Do = New Date(Me.Rok, Me.Mesiac, i)
                    End If
                    in_Od = New Date(Me.Rok, Me.Mesiac, i)
                End If
                ' Hours are moved, not copied: the same amount is added to unpaid leave and taken
                ' from in_DruhNepr, so the day total is unchanged.
                Me.PamCas(PamCas_NeplateneVolno)(i) += lPresuvaneHodiny
                'Dennu nepritomnost sa snazim cerpat z Nepritomnosti_Dovolenka. Ak su v dennej nepritomnosti vymazane dni, tak tam na to miesto prideme s napocitanim deficitu.
                Me.PamCas(in_DruhNepr)(i) -= lPresuvaneHodiny
                lPresunutHodiny -= lPresuvaneHodiny
            End If
        Next

        ' Dated insurer records are made only when at least one whole day moved and a contract was
        ' passed. In every other case only a message with hours is written.
        If in_Od <> Nothing AndAlso in_pracovnyPomer IsNot Nothing Then
            'Zapiste oznamenie.
            Dim lDni As Integer = in_Do.Day - in_Od.Day + 1
            ' Plural forms are chosen for more than one day. The enum name is shown with
            ' underscores turned into spaces.
            ZapisOznameniaPriVypocte(in_pracovnyPomer, Rok, Mesiac, String.Format("Z dôvodu prečerpania nároku na '{4}' {0} {1} {2} {3} do neplateného voľna!", IIf(lDni > 1, "boli", "bol"), lDni, IIf(lDni > 1, "dni", "deň"), IIf(lDni > 1, "presunuté", "presunutý"), in_enumDruhNepritomnosti.ToString.Replace("_", " ")), False, "")

            ' One start record ("Z") at in_Od and one end record ("K") at in_Do, both with code
            ' "2N".
            VytvorZaznamOznamenia(in_pracovnyPomer, in_Od, "2N", "Z")
            VytvorZaznamOznamenia(in_pracovnyPomer, in_Do, "2N", "K")
        Else
            'V tych pripadoch, ked priznavame neplatene volno za hodinu nevieme stanovit konkretny datum (sm. absencia z dovolenky v hodinach).
            ZapisOznameniaPriVypocte(in_pracovnyPomer, Rok, Mesiac, String.Format("Z dôvodu prečerpania nároku na '{3}' {0} {1} {2} do neplateného voľna!", in_PresunutHodiny, "hod.", "presunutých", in_enumDruhNepritomnosti.ToString.Replace("_", " ")), False, "")
        End If
    End Sub
    ''' <summary>
    ''' Vytvori PamOznamenieZP a vlozi ho do Dictionary. Neuklada ho do DB. 
    ''' </summary>
    ''' <param name="in_pracovnyPomer">Pracovny pomer, ktory sa pouzije pri vytvarani zaznamu.</param>
    ''' <param name="in_Datum">Datum zaznamu. Buď Od alebo Do kedy je nepritomnost.</param>
    ''' <param name="in_kod">Kod zaznamu.</param>
    ''' <param name="in_platnost">Platnost zaznamu. Z alebo K. Buď Od alebo Do kedy je nepritomnost.</param>
    Private Sub VytvorZaznamOznamenia(in_pracovnyPomer As tPamPracovnyPomer, in_Datum As Date, in_kod As String, in_platnost As String)
        Dim oznamenie As PamOznamenieZP
        oznamenie = New PamOznamenieZP
        oznamenie.Datum = in_Datum
        ' The creation date is the run date, not a date in the processed Rok/Mesiac.
        oznamenie.DatumVytvoreniaZaznamu = Today
        oznamenie.Identifikator = in_pracovnyPomer.Oid
        oznamenie.Kod = in_kod
        oznamenie.Mesiac = Mesiac
        oznamenie.Platnost = in_platnost
        oznamenie.PracPomerOid = in_pracovnyPomer.Oid
        oznamenie.Rok = Rok
        oznamenie.SposobZadania = enumSposobZadaniaOznameniaZP.Precerpanie
        oznamenie.Typ = 1
        oznamenie.ZamestnanecOid = in_pracovnyPomer.Zamestnanec.Oid

        ' Notices are grouped per contract Oid, and the list is created on the first notice.
        ' Nothing is checked for duplicates, so each call appends another entry.
        If DictPamOznamenieZP.ContainsKey(in_pracovnyPomer.Oid) = False Then
            DictPamOznamenieZP.Add(in_pracovnyPomer.Oid, New List(Of PamOznamenieZP))
        End If
        DictPamOznamenieZP(in_pracovnyPomer.Oid).Add(oznamenie)
    End Sub
    ''' <summary>
    ''' Overi, ci sa vybrane obdobie(datum) nachdza v zadanom rok-mesiac obdobi.
    ''' </summary>
    ''' <param name="in_ROT">Rok, mesiac obdobie, ktore je potrebne porovnat.</param>
    ''' <param name="in_Datum">Datum, u ktoreho sa overuje, ci je z R-M vstupu.</param>
    Private Function JeDatumVAktualnomObdobi(in_ROT As AppRokObdobieTyp, in_Datum As Date) As Boolean
        Dim lVystup As Boolean = False
        ' An unset date (Date.MinValue) is never in any period.
        If in_Datum = Nothing Then
            Return lVystup
        End If

        ' Builds a yyyyMM number. The month is zero-padded, so month 3 becomes "03" and the number
        ' always has six digits for four-digit years.
        Dim Obdobie As Integer = CInt(in_Datum.Year.ToString & in_Datum.Month.ToString.PadLeft(2, "0"c))

        If in_ROT.ObdobieRokMesiac = Obdobie Then
            lVystup = True
        End If

        Return lVystup
    End Function
    ''' <summary>
    ''' Vrati, kolko dovolenky ma zamestnanec pripisat ak ma spravene obdobie dovolenky a im vzniklo pravo na celu dovolenku a chodi na prac. pomer(ma schopnu prac.silu)
    ''' Vypocitava sa z relativneho pomeru dni, ktore zamestnanec stravil u zamestnavatela k poctu dni v roku. 0.5 zaokruhuje nahor. 0.5 -0.75 = 1/2 , 0.75 - 1 = 1 deň
    ''' </summary>
    ''' <param name="lMaDetiOD">Obodbie od kedy zamestnanec spravil pracovne obdobie, ktore je podmienkou pre vznik dovolenky.</param>
    ''' <param name="in_PracPomer">Odkaz na pracovny pomer, na ktorom zamestnanec v tomto danom roku pracoval.</param>
    Private Function PripocitajCastTyzdnaDovolenky(lMaDetiOD As Date, ByRef in_PracPomer As tPamPracovnyPomer) As Decimal
        Dim lDovolenkaCast As Decimal
        'Ak nema ukonceny pracovny pomer tieto rokov, pouzije sa datum od kedy ma narok na dovolessku a aktualny rok.
        Dim lDO As New Date(Rok, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)

        ' A contract that ended during Rok is counted only up to its end date. Otherwise the fixed
        ' date built above is used.
        If in_PracPomer.Koniec <> Nothing AndAlso in_PracPomer.Koniec.Year = Rok Then
            'Ak je ukonceny pp v danom rok, tak pre vypocet dovolenky treba pouzit koniec pracovneho pomeru.
            lDO = in_PracPomer.Koniec
        End If
        ' DateDiff counts day boundaries, so +1 includes both the start and the end day. The same
        ' start and end date gives 1.
        Dim lPocetDni As Integer = DateDiff(DateInterval.Day, lMaDetiOD, lDO) + 1
        '15.10.2017 boli chybajuce zatial OD datumy a nezarataval sa pocet dni, lebo bez toho sa vypocet nespravne zaokruhloval.
        Dim lNapocitanaDovolenka365 As Decimal = lPocetDni / 365 * 5
        'Rozdelim dovolenku od celkoveho poctu a to co mi veslo, nasobim 365 , tym dostanem CELKOVY POCET DNI, ktore tam mam a vo zvysku mam zvythodiny, ktore sa vmestili do ostanych dni medzi OD-DO
        Dim lCastRoka As Decimal = lNapocitanaDovolenka365 - Int(lNapocitanaDovolenka365)
        ' The full-year entitlement of 5 is scaled by days, e.g. 350 days give 350/365*5 = 4.79,
        ' fraction 0.79, which becomes 1, so the result is 5. A fraction of 0.37 becomes 0.5 only
        ' if it is at least the PamCas_Absencia percent threshold, and 0 below it.
        If (lCastRoka > 0 AndAlso lCastRoka < CDec(Me.PamCas_Absencia) / 100) Then
            'Menej ako 10 percent nechceme.
            lCastRoka = 0
        ElseIf lCastRoka >= CDec(Me.PamCas_Absencia) / 100 AndAlso lCastRoka < 75D / 100 Then
            '10 >=10 percent a menej ako 75,od 75 lezy v dalsej vete. Over, tj ked sme vo vinterval od 10 do 75 per.
            '1/2 je od tu
            lCastRoka = 0.5
        ElseIf lCastRoka >= 75D / 100 AndAlso lCastRoka <= 1 Then
            '75... az po 1= 100%. tu je uz smerodajna int(lDovolenkaDni).  Tu je uz tu lebo this 1= 100% - hranicna sitiacia.
            lCastRoka = 1
        Else
            ' The fraction is always in [0, 1), so this branch catches a zero fraction, e.g.
            ' exactly 365 days giving 5.
            lCastRoka = 0
        End If

        ' Int floors, so a negative day count (start after end) would round further down, not
        ' toward zero.
        lDovolenkaCast = Int(lNapocitanaDovolenka365) + lCastRoka
        Return lDovolenkaCast
    End Function
    ''' <summary>
    ''' Vytvorenie polozky PamMzdyVypocet, ktora bude vlozena do Dictionary. (DictMzdyVypocet).
    ''' </summary>
    ''' <param name="in_PracPomer">Pracovny pomer, pre ktory sa vypocet robi.</param>
    ''' <param name="lPamMzdyVypocet">Referencia na premennu, ktora sa inicializuje prostrednictvom in_PracPomer a ktora sa naplni hodnotami premennych, ktore sa v procese vypoctu pouzivaju sem tam.</param>
    Private Function DoplnDoPamMzdyVypocetHodnoty(in_PracPomer As tPamPracovnyPomer, lPamMzdyVypocet As PamMzdyVypocet) As PamMzdyVypocet
        ' Copies the totals as they stand at call time. Call it after absences are gathered and
        ' the averages are set.
        lPamMzdyVypocet.ZamestnanecCeleMeno = in_PracPomer.Zamestnanec.CeleMeno
        lPamMzdyVypocet.Fond = Me.PlanovanyFondHodiny
        lPamMzdyVypocet.FondDni = Me.PlanovanyFondDni
        lPamMzdyVypocet.Sviatky = Me.Sviatky
        lPamMzdyVypocet.OdpracovaneDni = Me.OdpracovaneDni
        lPamMzdyVypocet.OdpracovaneHodiny = Me.OdpracovaneHodiny
        lPamMzdyVypocet.PocetHodinDovolenka = Me.Dovolenka
        lPamMzdyVypocet.PocetHodNahrZaSviatok = Me.PocetHodNahrZaSviatok
        lPamMzdyVypocet.DniNahradaPrijmu = Me.NahradaPrijmu
        lPamMzdyVypocet.PnOsetrovMater = Me.PnOsetrovneMaterske
        lPamMzdyVypocet.Otcovske_Materske = Me.Otcovske_Materske
        lPamMzdyVypocet.PriemerNaNahradu = Me.Priemer
        lPamMzdyVypocet.PriemerPrekazky80Perc = Me.PriemerNaPrekazky80Perc
        lPamMzdyVypocet.ManualneZmenene = Me.ManualneZmenene
        lPamMzdyVypocet.PravdepodobnyDVZ = Me.PravdepodobnyDVZ
        lPamMzdyVypocet.HrubaMzda = Me.HrubaMzda
        ' CInt rounds half to even, so 2.5 strike days become 2 and 3.5 become 4.
        lPamMzdyVypocet.PocDniStrajku = CInt(Me.Nepritomnost_Strajk)
        lPamMzdyVypocet.PocetDniNemocenskehoPoistenia = Me.PocetKalendarnychDni
        Return lPamMzdyVypocet
    End Function
    ''' <summary>
    ''' Nastavi priemer na nahrady a priemer na prekazky 80 percent.
    ''' </summary>
    ''' <param name="in_PracPomer">Pracovny pomer, pre ktory sa vytazuju udaje.</param>
    ''' <param name="lKvartal">OUT, kvartal.</param>
    ''' <param name="lRok">OUT, rok v ktorom sa ma hladat kvartal.</param>
    ''' <param name="lPamMzdyVypocet">Premenna, z ktorej sa vytahuju parametre.</param>
    Private Sub NastavPriemerNaNahrady(in_PracPomer As tPamPracovnyPomer, ByRef lKvartal As Integer, ByRef lRok As Integer, lPamMzdyVypocet As VypocetMzdy.PamMzdyVypocet)
        Dim lMinHodinovaMzda As Decimal
        Dim lMinHodinovaMzdaStupen As Decimal

        'Priemer na nahradu.
        If TypVlastnejOrganizacie = EnumTypOrganizacie.Policia_HZS = False AndAlso TypVlastnejOrganizacie = EnumTypOrganizacie.Zbor_vazenstva = False Then
            DalsiKvartal(lKvartal, lRok, -2, -1, -1)
            ' A preset non-zero average is kept. Lookup and estimation run only while it is still
            ' 0.
            If Priemer = 0 Then
                ' Takes the highest stored average for the contract in the quarter that
                ' DalsiKvartal has set. A zero result falls back to the estimate below.
                Priemer = CDec(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("Max(Priemer)"), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? and Kvartal=? ", in_PracPomer.Oid, lRok, lKvartal)))
                If Priemer = 0 Then
                    Priemer = VypocitajPravdepodobnyPriemerNaNahradu(in_PracPomer, lPamMzdyVypocet.PlanovanyDennyFond)
                End If
            End If
        Else
            ' Priemer za policiu.
            ' kalendarne dni pracovnneho pomeru v danom mesiaci bez absencii podla par. 178 ods. 5 zakona taktiez zvazovat dni za mesiac, ktore boli od
            ' nastupenia do zamestnania alebo od jeho ukoncenia.

            Dim lPolozky As List(Of PamMzdyVypocetPolozky) = Me.DictPamMzdyVypocetPolozky(in_PracPomer.Oid)
            ' Working days are counted over the whole calendar month, from day 1 to its last day.
            Dim lKalendarnyPocetPracDniZaMesiac As Decimal = DajKalendarnyPocetPracDniZaMesiac(in_PracPomer, New Date(Rok, Mesiac, 1), New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), lPamMzdyVypocet.PlanovanyDennyFond, False, False)
            Dim lHod1Den As Decimal = DajPlanovanyDennyFond(in_PracPomer.Parametre)
            ' Only this month's items marked for monthly averaging, and not paid by an hourly
            ' rate, form the base.
            Dim lListZakladovZaMesiac As List(Of PamMzdyVypocetPolozky) = lPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.PriemerPrePPU = enumKamPriemerPPU.Mesačne And x.HodinovaSadzba = False)
            ' For example, a base of 1600 over 20 days at 8 h gives 10.0000, rounded to four
            ' places away from zero. If days or hours are 0, the average is left unchanged.
            Dim lSumaZaklad As Decimal = lListZakladovZaMesiac.Sum(Function(c As PamMzdyVypocetPolozky) c.Zaklad)
            ' ak bol pracovny pomer zkonceny v danom mesiaci a bol ukonceny 31. deň(posledny), tak zaklad, ktory sme pri hladani a priemernej mzde
            ' predtym mal pouzil nevypocitaval. Aby sme dosiahli rovnaky vysledok, po preruseni pracovneho pomeru posleny den vratane vstupuj do
            ' vypoctu ako zaklad zaokruhleny alebo ak nie je tam, z celeho zakladu - zakladnej mzdy.
            If lSumaZaklad = 0 AndAlso ZakladnaMzda <> 0 Then
                ' With no matching items, the basic wage stands in as the monthly base.
                lSumaZaklad = ZakladnaMzda
            End If
            ' zaklad za mesiac / kal. dni v mesiaci / 8 hodin
            If lKalendarnyPocetPracDniZaMesiac > 0 AndAlso lHod1Den > 0 Then : Priemer = Math.Round(lSumaZaklad / lKalendarnyPocetPracDniZaMesiac / lHod1Den, 4, MidpointRounding.AwayFromZero)
            End If
        End If

        'Zisti, ci nie je sadzba z prac. pomeru vyssie ako minimalna kvalifikacna-aktualna sadzba.
        lMinHodinovaMzda = MinimalnaHodinovaSadzba(in_PracPomer, False, False)
        ' Both minimums only raise the average and never lower it. The result is the highest of
        ' the three values, whatever the order of the checks.
        If Priemer < lMinHodinovaMzda Then
            Priemer = lMinHodinovaMzda
        End If

        'Ak se robi s minimalnou hodinovou mzdou podla stupna a rezimu, zisti, ci nie je sadzba z prac. pomeru vyssie ako minimalna kvalifikacna-aktualna sadzba.
        lMinHodinovaMzdaStupen = Me.MinimalnaHodinovaSadzbaStupenRezim(in_PracPomer, Me.PamNastaveniaGlobal, 0, 0)
        If Priemer < lMinHodinovaMzdaStupen Then
            Priemer = lMinHodinovaMzdaStupen
        End If

        ' The 80 percent average is set to the final average after both floors, with no scaling
        ' applied here.
        PriemerNaPrekazky80Perc = Me.Priemer
    End Sub

    ''' <summary>
    ''' V premennych, ktore modeluju nepritomnosti, nastav 0.
    ''' </summary>
    Private Sub NulujPremenneNepritomnosti()
        'Dovolenka
        Me.Dovolenka = 0
        ' NaplnPamCasNepritomnostami adds with +=, so these totals must be zeroed before the first
        ' day of each calculation.
        Me.Nepritomnost_Nemoc = 0
        Me.Nepritomnost_NemocBezNP = 0
        Me.Nepritomnost_NemocKratenieNP = 0
        Me.Nepritomnost_Osetrovne = 0
        Me.Nepritomnost_OsetrovneOd11Dna = 0
        Me.Nepritomnost_OsetrovneBezObmedzenia = 0
        Me.Nepritomnost_Osetrovne14Dni = 0
        Me.Nepritomnost_Osetrovne90Dni = 0
        Me.Nepritomnost_NepracovnyUraz = 0
        Me.Nepritomnost_PracovnyUraz = 0
        Me.Nepritomnost_PracovnyUraz = 0
        Me.Nepritomnost_Materske = 0
        Me.Nepritomnost_OtcovskeMaterske = 0
        Me.Nepritomnost_OtcovskeBezDavky = 0
        Me.Nepritomnost_RodicovskaDovolenka = 0
        Me.Nepritomnost_PracovneVolnoSnahradou = 0
        Me.Nepritomnost_PVsNahradouNesledovane = 0
        Me.Nepritomnost_PracovneVolnoBezNahrady = 0
        Me.Nepritomnost_SprevadzanieClenaRodiny = 0
        Me.Nepritomnost_NahradneVolno = 0
        Me.Nepritomnost_SkolskeVolno = 0
        Me.Nepritomnost_KlzaveVolno = 0
        Me.Nepritomnost_NeplateneVolno = 0
        Me.Nepritomnost_Absencia = 0
        Me.Nepritomnost_AbsenciaBezKrateniaDovolenky = 0
        Me.Nepritomnost_AbsenciaKratenieDovolenky2Dni = 0
        Me.Nepritomnost_Strajk = 0
        Me.Nepritomnost_NariadeneVolno60PercZamestnavatelom = 0
        Me.Nepritomnost_NariadeneVolno80PercZamestnavatelom = 0
        Me.Nepritomnost_NariadeneVolno100PercZamestnavatelom = 0
        Me.Nepritomnost_NariadeneVolnoKurzArbeit = 0
        Me.Nepritomnost_NariadeneVolnoKurzArbeit80 = 0
        Me.Nepritomnost_VykonFunkcie = 0
        Me.Nepritomnost_Vazba = 0
        Me.Nepritomnost_ZanikPodpornehoObdobia = 0
        Me.Nepritomnost_PVodboryZamestnaneckaRada = 0
        Me.Nepritomnost_PoveternostneVplyvy = 0
    End Sub
    ''' <summary>
    ''' Odcitaj nepritomnosti od odpracovanych hodin vacsinou pre VL, kedze nemaju odpocty nepritomnosti.
    ''' </summary>
    ''' <param name="in_pracPomer">Pracovny pomer.</param>
    Private Sub OdpocitajZOdpracovanychHodin(ByRef in_pracPomer As tPamPracovnyPomer)
        ' The value before deductions is kept for the clamp below.
        Dim lPlanovanyKalendarnyFondHodiny As Decimal = Me.OdpracovaneHodiny
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Nemoc
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NemocBezNP
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NemocKratenieNP
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Osetrovne
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OsetrovneBezObmedzenia
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Osetrovne14Dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Osetrovne90Dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NepracovnyUraz
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PracovnyUraz
        Me.OdpracovaneHodiny -= Me.Nepritomnost_ZanikPodpornehoObdobia
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NeplateneVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Absencia
        Me.OdpracovaneHodiny -= Me.Nepritomnost_AbsenciaBezKrateniaDovolenky
        Me.OdpracovaneHodiny -= Me.Nepritomnost_AbsenciaKratenieDovolenky2Dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_RodicovskaDovolenka
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PracovneVolnoBezNahrady
        Me.OdpracovaneHodiny -= Me.Nepritomnost_VykonFunkcie
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Vazba
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Strajk
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OsetrovneOd11Dna
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Materske
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OtcovskeMaterske
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OtcovskeBezDavky
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PracovneVolnoSnahradou
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PVsNahradouNesledovane
        Me.OdpracovaneHodiny -= Me.Nepritomnost_SprevadzanieClenaRodiny
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NahradneVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_SkolskeVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_KlzaveVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolno60PercZamestnavatelom
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolno80PercZamestnavatelom
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolno100PercZamestnavatelom
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolnoKurzArbeit
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolnoKurzArbeit80
        ' Holiday compensation hours are deducted as well. Dovolenka is not among the deductions.
        Me.OdpracovaneHodiny -= Me.PocetHodNahrZaSviatok
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PVodboryZamestnaneckaRada
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PoveternostneVplyvy

        ' A negative result is set to 0 only when the planned fund is no more than the original
        ' hours. For example, 160 worked, 168 absent and 160 planned give 0, but with 168 planned
        ' the result stays -8. Each call subtracts again, so run it once per total.
        If Me.OdpracovaneHodiny < 0 AndAlso Me.PlanovanyFondHodiny <= (System.Math.Abs(lPlanovanyKalendarnyFondHodiny)) Then
            Me.OdpracovaneHodiny = 0
        End If
    End Sub
    ''' <summary>
    ''' Naplna premennu, ktore reprezentuju uz vypocitane nepritomnosti v mesiaci i z premennej PamCas.
    ''' </summary>
    ''' <param name="i">Den, za ktory sa nepritomnosti zbieraju. </param>
    Private Sub NaplnPamCasNepritomnostami(i As Integer)
        ' Adds one day's cells to the running totals. Each day must be added only once, after
        ' NulujPremenneNepritomnosti. Rows 3 to 9 are addressed by literal index and rows 0 to 2
        ' are not summed, so a change in the row layout must be made here too.
        Me.Nepritomnost_Nemoc += Me.PamCas(3)(i)
        Me.Nepritomnost_NemocBezNP += Me.PamCas(PamCas_NemocBezNP)(i)
        Me.Nepritomnost_NemocKratenieNP += Me.PamCas(PamCas_NemocKratenieNP)(i)
        Me.Nepritomnost_Osetrovne += Me.PamCas(4)(i)
        Me.Nepritomnost_OsetrovneBezObmedzenia += Me.PamCas(PamCas_OsetrovneBezObmedzenia)(i)
        Me.Nepritomnost_OsetrovneOd11Dna += Me.PamCas(5)(i)
        Me.Nepritomnost_Osetrovne14Dni += Me.PamCas(PamCas_Osetrovne14Dni)(i)
        Me.Nepritomnost_Osetrovne90Dni += Me.PamCas(PamCas_Osetrovne90Dni)(i)
        Me.Nepritomnost_NepracovnyUraz += Me.PamCas(6)(i)
        Me.Nepritomnost_PracovnyUraz += Me.PamCas(7)(i)
        Me.Nepritomnost_Materske += Me.PamCas(8)(i)
        Me.Nepritomnost_OtcovskeMaterske += Me.PamCas(PamCas_OtcovskeMaterske)(i)
        Me.Nepritomnost_OtcovskeBezDavky += Me.PamCas(PamCas_OtcovskeBezDavky)(i)
        Me.Nepritomnost_RodicovskaDovolenka += Me.PamCas(9)(i)
        Me.Nepritomnost_PracovneVolnoSnahradou += Me.PamCas(PamCas_PracovneVolnoSnahradou)(i)
        Me.Nepritomnost_PVsNahradouNesledovane += Me.PamCas(PamCas_PVsNahradouNesledovane)(i)
        Me.Nepritomnost_PracovneVolnoBezNahrady += Me.PamCas(PamCas_PracovneVolnoBezNahrady)(i)
        Me.Nepritomnost_SprevadzanieClenaRodiny += Me.PamCas(PamCas_SprevadzanieClenaRodiny)(i)
        Me.Nepritomnost_NahradneVolno += Me.PamCas(PamCas_NahradneVolno)(i)
        Me.Nepritomnost_SkolskeVolno += Me.PamCas(PamCas_SkolskeVolno)(i)
        Me.Nepritomnost_KlzaveVolno += Me.PamCas(PamCas_KlzaveVolno)(i)
        Me.Nepritomnost_NeplateneVolno += Me.PamCas(PamCas_NeplateneVolno)(i)
        Me.Nepritomnost_Absencia += Me.PamCas(PamCas_Absencia)(i)
        Me.Nepritomnost_AbsenciaBezKrateniaDovolenky += Me.PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(i)
        Me.Nepritomnost_AbsenciaKratenieDovolenky2Dni += Me.PamCas(PamCas_AbsenciaKratenieDov2Dni)(i)
        Me.Nepritomnost_Strajk += Me.PamCas(PamCas_Strajk)(i)
        Me.Nepritomnost_NariadeneVolno60PercZamestnavatelom += Me.PamCas(PamCas_NariadeneVolno60PercZamestnavatelom)(i)
        Me.Nepritomnost_NariadeneVolno80PercZamestnavatelom += Me.PamCas(PamCas_NariadeneVolno80PercZamestnavatelom)(i)
        Me.Nepritomnost_NariadeneVolno100PercZamestnavatelom += Me.PamCas(PamCas_NariadeneVolno100PercZamestnavatelom)(i)
        Me.Nepritomnost_NariadeneVolnoKurzArbeit += Me.PamCas(PamCas_KurzArbeit)(i)
        Me.Nepritomnost_NariadeneVolnoKurzArbeit80 += Me.PamCas(PamCas_KurzArbeit80)(i)
        Me.Nepritomnost_VykonFunkcie += Me.PamCas(PamCas_VykonFunkcie)(i)
        Me.Nepritomnost_Vazba += Me.PamCas(PamCas_Vazba)(i)
        Me.Nepritomnost_ZanikPodpornehoObdobia += Me.PamCas(PamCas_ZanikPodpornehoObdobia)(i)
        Me.Nepritomnost_PVodboryZamestnaneckaRada += Me.PamCas(PamCas_PVodboryAzamestnaneckaRada)(i)
        Me.Nepritomnost_PoveternostneVplyvy += Me.PamCas(PamCas_PoveternostneVplyvy)(i)
    End Sub

#End Region

End Class
End Namespace
