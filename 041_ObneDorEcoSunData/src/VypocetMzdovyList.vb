' Fills one printable payroll-sheet record (tTlacak) for an employment and a year: a header of
' employee and employment data, one row per numbered item with a cell for each month, and a
' closing part listing absences and family members. Row values are appended to Pole17 as
' "|"-terminated cells, the row label goes to Pole18 and a yearly total to Pole19. Case 48 reads
' the previous cell back as a running total, and several cases add into ByRef totals, so the row
' routine is meant to be called on the same record once per month in order, with those totals
' carried between calls. All database reads go through one shared unit of work.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Partial Public Class VypocetMzdovyList

    ''' <summary>
    ''' Unit of work used by the three LINQ queries and by every Evaluate and PlatnyZaznam lookup,
    ''' so all reads see the same session state.
    ''' </summary>
    Private uow As ObneDor.Fw.Data.UnitOfWorkSun
    ''' <summary>
    ''' Application data taken from the unit of work; case 44 casts it to AplikaciaDataEcosun to
    ''' reach the global settings.
    ''' </summary>
    Private lAplikaciaData As ObneDor.Fw.Data.AplikaciaData

#Region "Query"
    ''' <summary>
    ''' Queries are only built here and run lazily, each time one of the Daj* methods enumerates
    ''' them with its own filter.
    ''' </summary>
    Private dcx_neprit As DevExpress.Xpo.XPQuery(Of tPamNepritomnost) = Nothing
    Private dcx_nemoc As DevExpress.Xpo.XPQuery(Of tPamNemocVypocet) = Nothing
    Private dcx_rodina As DevExpress.Xpo.XPQuery(Of tPamRodina) = Nothing

#End Region

    ''' <summary>
    ''' The unit of work must already carry its AplikaciaData, because it is read once here and kept
    ''' for the life of the object.
    ''' </summary>
    Public Sub New(ByVal uowVypocet As UnitOfWorkSun)
        uow = uowVypocet
        lAplikaciaData = uow.AplikaciaData

#Region "Querys"

        ' The queries are bound to the same unit of work passed in, so no separate session is
        ' opened for the payroll sheet.
        dcx_neprit = New DevExpress.Xpo.XPQuery(Of tPamNepritomnost)(uow)
        dcx_nemoc = New DevExpress.Xpo.XPQuery(Of tPamNemocVypocet)(uow)
        dcx_rodina = New DevExpress.Xpo.XPQuery(Of tPamRodina)(uow)

#End Region

    End Sub

    ''' <summary>
    ''' Header fields Pole1 to Pole16 are set by plain assignment, so calling this again overwrites
    ''' them rather than appending.
    ''' </summary>
    Public Sub NaplnHlavickuMzdovehoListu(ByRef lNewRec As tTlacak, ByVal lPracPomer As tPamPracovnyPomer, ByVal lRok As Integer)

        lNewRec.Pole1 = lRok.ToString 'Rok
        lNewRec.Pole2 = lPracPomer.Cislo.ToString 'Prac. pomer cislo
        ' The main machine and the place of birth are optional references, and their fields stay
        ' unset when these are missing.
        If Not IsNothing(lPracPomer.Parametre.HS) Then
            lNewRec.Pole3 = lPracPomer.Parametre.HS.Nazov  'Hlavny stroj
        End If

        lNewRec.Pole4 = lPracPomer.Zamestnanec.CeleMeno 'Meno
        lNewRec.Pole5 = lPracPomer.Zamestnanec.RodnePriezvisko 'Priezvisko
        ' Dates are formatted explicitly as dd.MM.yyyy, except the end of employment in Pole16,
        ' which uses the default date-to-string of the current culture.
        lNewRec.Pole6 = lPracPomer.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy") 'Datum narodenia
        lNewRec.Pole7 = lPracPomer.Zamestnanec.RodneCislo 'Rodne cislo
        If Not IsNothing(lPracPomer.Zamestnanec.MiestoNarodenia) Then
            lNewRec.Pole8 = lPracPomer.Zamestnanec.MiestoNarodenia.NazovObce 'Miesto narodenia
        End If

        lNewRec.Pole9 = lPracPomer.Zamestnanec.ZaciatokSporeniaSOLLATRA.ToString("dd.MM.yyyy") 'Zac. sporenia SOLLATRA
        lNewRec.Pole9 = lNewRec.Pole9.Replace("0:00:00", String.Empty)
        ' The address text and the full country name are joined with no separator between them.
        lNewRec.Pole10 = lPracPomer.Zamestnanec?.PostovaAdresa?.CelaAdresa + lPracPomer.Zamestnanec?.PostovaAdresa?.Stat?.PlnyNazov 'Adresa kontaktu

        ' The health-status enum name is printed with underscores turned into spaces, so an enum
        ' member written with underscores is shown as words.
        lNewRec.Pole11 = lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav.ToString.Replace("_", " ") '   Zdravotny stav
        If Not IsNothing(lPracPomer.Zamestnanec.KmenParametre.RodinnyStav) Then lNewRec.Pole12 = lPracPomer.Zamestnanec.KmenParametre.RodinnyStav.RodinnyStav 'Rod. stav
        lNewRec.Pole13 = lPracPomer.DruhZamestnania.Popis 'Druh zamestnania
        lNewRec.Pole14 = lPracPomer?.Parametre?.DruhRLFO?.Popis  'Druh zamestnania
        lNewRec.Pole15 = lPracPomer.Zaciatok.ToString("dd.MM.yyyy") 'Zac. zamestnania
        ' The end of employment is optional, and Pole16 stays empty for an employment with no end
        ' date.
        If Not IsNothing(lPracPomer.Koniec) Then lNewRec.Pole16 = lPracPomer.Koniec.Value.Date.ToString 'Konec zamestnania

    End Sub

    ''' <summary>
    ''' The closing part appends to Pole20 and later fields. The absence and family calls each add
    ''' one "|"-terminated cell per found record to their own parallel fields.
    ''' </summary>
    Public Sub NaplnZaverMzdovehoListu(ByRef lNewRec As tTlacak, ByVal lPracPomer As tPamPracovnyPomer, ByVal lRok As Integer)

        ' This uses the overload taking the employment and the year, so the absence window is
        ' clamped to that calendar year.
        DajNepritomnost(lNewRec, lPracPomer, lRok)
        DajNahraduPrijmuNemocenske(lNewRec, lPracPomer, lRok)
        DajRodinnychPrislusnikov(lNewRec, lPracPomer)

    End Sub

    ''' <summary>
    ''' Each call handles one row number for one month. lNewRec collects that row across months. The
    ''' ByRef lSpolu* totals belong to the caller and must start at zero for a new row, and they
    ''' keep the year total that is re-rounded into Pole19 after every month.
    ''' </summary>
    Public Sub NaplnRiadokMzdovehoListu(ByRef lNewRec As tTlacak, ByVal lMzdyVypocet As tPamMzdyVypocet, ByVal lRiadok As Integer,
                                                          ByVal lMesiac As Integer, ByVal lRok As Integer, ByRef lSpoluNZD As Decimal,
                                                          ByRef lSpoluPVN As Decimal, ByRef lSpoluSCR As Decimal, ByRef lSpoluPoistne As Decimal,
                                                          ByRef lSpoluZakladDane As Decimal, ByRef lSpoluVKD As Decimal)

#Region "Lokalne premenne"
        ' Local and reset on every call, unlike the ByRef totals.
        Dim lSpoluNahrPrijmu As Decimal = 0
        ' This rate is only used by row 20. It is multiplied by the hours spent accompanying a
        ' family member.
        Dim lHodinovaSadzba As Decimal = lMzdyVypocet.PriemerNaNahradu
        Dim lDruhZamestnanca As String = String.Empty
        Dim lSumKalDni As Integer = 0
        Dim lDNPrijmuPom() As String
#End Region

        ' Each row number picks what is printed. A number that has no case, and row 3, append
        ' nothing, so that month gets no cell for that row.
        Select Case lRiadok

            Case 1

                lNewRec.Pole18 = "Forma mzdy"

                ' Employment parameters are fetched for the first day of the printed month,
                ' filtered by Rodic equal to the employment's Oid. This gives the form of pay that
                ' applies in that month.
                Dim lPPParam2 As tPamPracovnyPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)

                'Nastavujem aj Fomu Mzdy
                If Not IsNothing(lPPParam2) Then
                    ' Each handled kind of employment is turned into a three-letter code. Any
                    ' other kind leaves the code empty, so an empty cell is appended.
                    Select Case lPPParam2.DruhPracovnehoPomeru
                        Case enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            lDruhZamestnanca = "MES"
                        Case enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                            lDruhZamestnanca = "HOD"
                        Case enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
                            lDruhZamestnanca = "JED"
                        Case enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                            lDruhZamestnanca = "DVP"
                        Case enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                            lDruhZamestnanca = "DPC"
                        Case enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                            lDruhZamestnanca = "DBC"
                        Case enumDruhPracovnehoPomeru.Odborný_výcvik
                            lDruhZamestnanca = "ODV"
                        Case enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca
                            lDruhZamestnanca = "VSP"
                    End Select
                    ' This is appended only when a parameter record was found, so a month without
                    ' one gets no cell in this row.
                    lNewRec.Pole17 = lNewRec.Pole17 & lDruhZamestnanca & "|"
                End If

            Case 2

                lNewRec.Pole18 = "Typ prac. pomeru / dohody"

                'Druh zamestnanca
                Dim lPPParam As tPamPracovnyPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)

                ' If DruhRLFO is missing, the null-conditional yields Nothing, and the cell is
                ' written as empty.
                If Not IsNothing(lPPParam) Then lNewRec.Pole17 = lNewRec.Pole17 & lPPParam?.DruhRLFO?.TypZamestnancaSP & "|"

            ' Row 3 is deliberately empty: it sets no label and appends no cell.
            Case 3

            Case 4

                lNewRec.Pole18 = "Stupeň náročnosti"

                'Stupeň náročnosti - stupenNarocnosti
                Dim lPPParam As tPamPracovnyPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)

                ' The difficulty degree is appended as it stands, with no rounding.
                If Not IsNothing(lPPParam) Then lNewRec.Pole17 = lNewRec.Pole17 & lPPParam.StupenNarocnosti & "|"

            Case 5

                lNewRec.Pole18 = "Týždenný úväzok plný"

                Dim lPPParam As tPamPracovnyPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)

                If Not IsNothing(lPPParam) Then
                    ' Both weekly-hours rows round to two decimals. Rows 5 and 6 only append a
                    ' month cell and never set a yearly total.
                    ZaokruhliAUlozHodnotuRiadku(lNewRec, lPPParam.UvazokHodinZP, 2)
                End If

            Case 6

                lNewRec.Pole18 = "Týždenný úväzok skutočný"

                Dim lPPParam As tPamPracovnyPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)

                If Not IsNothing(lPPParam) Then
                    ZaokruhliAUlozHodnotuRiadku(lNewRec, lPPParam.UvazokHodin, 2)
                End If

            Case 7

                ' Passing -1 skips rounding and prints the value as it is. An exactly zero value
                ' becomes an empty cell.
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Plánovaný počet dní", "FondDni", -1)

            Case 8

                'Plánovaný počet hodín
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Plánovaný počet hodín", "Fond")

            ' Rows 9 to 14 go through NaplnHodnotuRiadku. It fills the yearly sum only on the
            ' first month whose year total is non-zero, and it writes the month value only once
            ' that total exists.
            Case 9

                'Počet odpracovaných dní
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet odpracovaných dní", "OdpracovaneDni", -1)

            Case 10

                'Počet odpracovaných hodín
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet odpracovaných hodín", "OdpracovaneHodiny", 2)

            Case 11

                ' The rounding argument is left out, so the default of two decimals applies.
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet hodín nadčas 25%", "PocetHodNadcas25Percent")

            Case 12

                'Počet hodín dovolenky
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet hodín dovolenky", "PocetHodinDovolenka")

            Case 13

                'Pracovné voľno s náhradou (hod.)
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Pracovné voľno s náhradou (hod.)", "PracovneVolnoSnahradouHodiny")

            Case 14

                'Sprev. člena rodiny (hod.)
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Sprev. člena rodiny (hod.)", "SprevadzanieClenaRodinyHodiny")

            Case 15

                'Základná mesačná mzda
                lNewRec.Pole18 = "Základná mesačná mzda"

                ' The month value is the sum of Ciastka over payroll-item lines with code M129 for
                ' this employment number, year and month. With no lines the sum is Nothing and is
                ' printed as 0,00.
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"),
                                                                   CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And Mesiac=? And MzdovaPolozka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "M129")))

                ' The yearly sum over all months is queried only while Pole19 is still empty. A
                ' year total of zero leaves it empty, so the query is repeated on later months.
                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"),
                                                                   CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And MzdovaPolozka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "M129")))
                End If

            Case 16

                'Rocne odmeny
                lNewRec.Pole18 = "Ročné odmeny"

                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"),
                                                                   CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And Mesiac=? And MzdovaPolozka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "M173")))

                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"),
                                                               CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And MzdovaPolozka.Kod=?",
                                                                                      lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "M173")))
                End If

            Case 17

                'Nahrada prijmu
                lNewRec.Pole18 = "Náhrada príjmu"

                ' Row 17 uses a local total that starts at zero on every call, so Pole19 gets this
                ' month's compensation rounded to two decimals.
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.NahradaPrijmu, 2)
                lSpoluNahrPrijmu = lSpoluNahrPrijmu + lMzdyVypocet.NahradaPrijmu
                ZaokruhliAUlozSumar(lNewRec, lSpoluNahrPrijmu, 2)

            Case 18

                'Nahrada zo dovolenku
                lNewRec.Pole18 = "Náhrada za dovolenku"

                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.NahradaZaDovolenku, 2)
                lSpoluNZD = lSpoluNZD + lMzdyVypocet.NahradaZaDovolenku
                ZaokruhliAUlozSumar(lNewRec, lSpoluNZD, 2)

            Case 19

                'Nahrada za pracovne volno
                lNewRec.Pole18 = "Pracovné voľno s náhradou (€)"

                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.NahradaPracovneVolno, 2)
                lSpoluPVN = lSpoluPVN + lMzdyVypocet.NahradaPracovneVolno
                ZaokruhliAUlozSumar(lNewRec, lSpoluPVN, 2)

            Case 20

                'Sprev. člena rodiny (€)
                lNewRec.Pole18 = "Sprev. člena rodiny (€)"

                ' Example: with an average of 8.50 per hour and 4 hours of accompanying, the cell
                ' is 34.00. The same amount is added to the caller's lSpoluSCR.
                Dim lObjSPR As Decimal = lHodinovaSadzba * lMzdyVypocet.SprevadzanieClenaRodinyHodiny
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lObjSPR, 2)
                lSpoluSCR = lSpoluSCR + lObjSPR
                ZaokruhliAUlozSumar(lNewRec, lSpoluSCR, 2)

            Case 21

                'Hruba mzda
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Hrubá mzda", "HrubaMzda", 2)

            Case 22

                'Dni nahrada prijmu
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Dni náhrada príjmu", "DniNahradaPrijmu", -1)

            Case 23

                'Zdravotne poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Zdravotné poistenie", "ZdravotnePoistenieZamestnanec")

            Case 24

                'Nemocenske poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Nemocenské poistenie", "NpOdvodZamestnanec")

            Case 25

                'Starobne poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Starobné poistenie", "SpOdvodZamestnanec")

            Case 26

                'Invalidne poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Invalidné poistenie", "IpOdvodZamestnanec")

            Case 27

                'Poistenie v nezamestnanosti
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Poistenie v nezamestnanosti", "PvnOdvodZamestnanec")

            Case 28

                'Poistne zamestnanec
                lNewRec.Pole18 = "Poistné zamestnanec"

                Dim lPoistneZamestnanec As Decimal = 0

                ' Employee insurance is the sum of the five contribution fields printed in rows 23
                ' to 27. Example: 40 + 14 + 40 + 30 + 10 gives 134.00.
                lPoistneZamestnanec = lMzdyVypocet.ZdravotnePoistenieZamestnanec + lMzdyVypocet.NpOdvodZamestnanec + lMzdyVypocet.SpOdvodZamestnanec + lMzdyVypocet.IpOdvodZamestnanec + lMzdyVypocet.PvnOdvodZamestnanec
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lPoistneZamestnanec, 2)
                lSpoluPoistne = lSpoluPoistne + lPoistneZamestnanec
                ZaokruhliAUlozSumar(lNewRec, lSpoluPoistne, 2)

            Case 29

                'Rocne zuctovanie ZP
                lNewRec.Pole18 = "Ročné zúčtovanie ZP zamestnanec"

                ' The yearly health-insurance settlement is read from deviation records with code
                ' 2903, summing Hodnota1 for the month and, while Pole19 is empty, for the year.
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"),
                                                                   CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Mesiac=? And Odchylka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "2903")))

                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"),
                                                                   CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Odchylka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "2903")))
                End If

            Case 30

                'DDS zamestnanec
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "DDS zamestnanec", "DDSZamestnanec")

            Case 31

                'DDS zamestnavatel
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "DDS zamestnávateľ", "DDSZamestnavatel")

            Case 32

                'Odvod dane
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Odvod dane z príjmu", "DanOdvod")

            Case 33

                'Danovy bonus
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Daňový bonus", "DanovyBonus")

            Case 34

                'Preddavky na dan
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Preddavky na daň", "Dan")

            Case 35

                'Rocne zuctovanie dane
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Ročné zúčtovanie dane", "RocneZuctovanieDane")

            Case 36

                'Cisty prijem
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Čistý príjem", "CistyPrijem")

            Case 37

                'Zrazky zo mzdy
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Zrážky zo mzdy", "ZrazkySpolu")

            Case 38

                'Stravne
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Stravné", "Stravne")

            Case 39

                'Mzda na ucet
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Mzda na účet", "NaUcet")

            Case 40

                'Mzda hotovost
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Mzda hotovosť", "NaVyplatu")

            Case 41

                'zaklad dane
                lNewRec.Pole18 = "Základ dane"

                ' The tax base is gross wage minus employee insurance plus employer pension
                ' savings. Example: 1000 − 134 + 20 gives 886.00, and the same expression is added
                ' to lSpoluZakladDane.
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.HrubaMzda - lMzdyVypocet.PoistneZamestnanecSpolu + lMzdyVypocet.DDSZamestnavatel, 2)
                lSpoluZakladDane = lSpoluZakladDane + (lMzdyVypocet.HrubaMzda - lMzdyVypocet.PoistneZamestnanecSpolu + lMzdyVypocet.DDSZamestnavatel)
                ZaokruhliAUlozSumar(lNewRec, lSpoluZakladDane, 2)

            Case 42

                'NSND
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Nezdaniteľná suma na daňovníka", "NezdanitelnaSumaNaDanovnika")

            Case 43

                'Cestovne
                lNewRec.Pole18 = "Čiastka oslobodená od dane"

                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"),
                                                                   CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And Mesiac=? And MzdovaPolozka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "M2_288")))

                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"),
                                                               CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And MzdovaPolozka.Kod=?",
                                                                                      lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "M2_288")))
                End If

            Case 44

                ' The number of children is derived as the tax bonus paid divided by the tax bonus
                ' per child, as the global settings give it for the printed month.
                lNewRec.Pole18 = "Počet detí pre daň"
                'Vratim aktualny mesiac do vypocitaneho zamestnanca
                Dim lAktMesiac As Integer = DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac
                Dim lAktRok As Integer = DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok

                ' The global current month and year are switched to the printed month so that
                ' GlobalPam returns the values valid then. They are restored right after the read,
                ' because other code reads these shared settings.
                DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lMesiac
                DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lRok

                Dim lDP As Decimal = DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.DanovyBonus

                DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lAktMesiac
                DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lAktRok

                ' Example: a bonus of 100 with 50 per child prints 2, rounded to whole numbers. A
                ' per-child amount of zero or less prints 0 and avoids dividing by zero.
                If lDP > 0 Then
                    ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.DanovyBonus / lDP, 0)
                Else
                    lNewRec.Pole17 = lNewRec.Pole17 & "0" & "|"
                End If

            Case 45

                'Zdanitelna mzda
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Zdaniteľná mzda", "ZakladMesacnejDane")

            Case 46

                'zaklad mesacnej dane
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Základ mesačnej dane", "ZakladMesacnejDane")

            Case 47

                'Pocet kalend. dni NP
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Kalendárne dni nemocenského poistenia", "PocetDniNemocenskehoPoistenia", -1)

            Case 48

                lNewRec.Pole18 = "Kalendárne dni celkom"

                If Not String.IsNullOrEmpty(lNewRec.Pole17) Then
                    lDNPrijmuPom = lNewRec.Pole17.Split("|"c)
                    ' Pole17 ends with "|", so Split gives an empty last element and Count − 2
                    ' points at the previous month's cell. Example: "31|59|" gives ["31","59",""],
                    ' and the value read is 59. Each earlier cell in this row must therefore be a
                    ' whole number.
                    lSumKalDni = CInt(lDNPrijmuPom(lDNPrijmuPom.Count - 2))
                End If

                ' Adding this month's calendar days makes each cell in row 48 a running total.
                ' Example: 59 + 31 gives 90, which is also written as the yearly value.
                lSumKalDni = lSumKalDni + lMzdyVypocet.KalenarneDni
                lNewRec.Pole17 = lNewRec.Pole17 & lSumKalDni & "|"
                ZaokruhliAUlozSumar(lNewRec, lSumKalDni, -1)

            Case 49

                lNewRec.Pole18 = "Vylúčené kalendárne dni"

                ' Days in the month are the span from its first day to the first day of the next
                ' month. Example: February 2024 gives 29, and with 29 insurance days the excluded
                ' count is 0.
                Dim lPocDniVMes As Integer = (New Date(lRok, lMesiac, 1).AddMonths(1) - New Date(lRok, lMesiac, 1)).Days
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lPocDniVMes - lMzdyVypocet.PocetDniNemocenskehoPoistenia, -1)
                lSpoluVKD = lSpoluVKD + (lPocDniVMes - lMzdyVypocet.PocetDniNemocenskehoPoistenia)
                ZaokruhliAUlozSumar(lNewRec, lSpoluVKD, -1)

            Case 50

                'Narok dovolenky
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Nárok dovolenky celkom v dňoch", "NarokDovCelkom", -1)
                ' Row 50 takes the total entitlement from the current month as its yearly value,
                ' so each later month overwrites Pole19 unless the value is zero.
                ZaokruhliAUlozSumar(lNewRec, lMzdyVypocet.NarokDovCelkom, -1)

            Case 51

                'Nahrada za dovolenku - cerpanie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Čerpanie dovolenky", "DovolenkaCerpanie", -1)

            Case 52

                'Zostatok dovolenky v dnoch
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Zostatok dovolenky", "DovolenkaZostatok", -1)
                ZaokruhliAUlozSumar(lNewRec, lMzdyVypocet.DovolenkaZostatok, -1)

            Case 53

                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Denný vymeriavací základ", "DennyVymeriavaciZaklad", 4)

            Case 54

                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Priemer na náhradu", "PriemerNaNahradu", 4)

            Case 55

                'Vymeriavaci zaklad pre zdravotne poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre zdravotné poistenie", "VymeriavaciZakladZP")

            Case 56

                'Rocne zuctovanie ZP zamestnavatel
                lNewRec.Pole18 = "Ročné zúčtovanie ZP zamestnávateľ"

                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"),
                                                                   CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Mesiac=? And Odchylka.Kod=?",
                                                                                          lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "2907")))

                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"),
                                                               CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Odchylka.Kod=?",
                                                                                      lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "2907")))
                End If

            Case 57

                'Vymeriavaci zaklad pre nemocenske poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre nemocenské poistenie", "VymeriavaciZakladNPZamestnanec")

            Case 58

                'Vymeriavaci zaklad pre starobne poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre starobne poistenie", "VymeriavaciZakladSPZamestnanec")

            Case 59

                'Vymeriavaci zaklad pre invalidne poistenie
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre invalidné poistenie", "VymeriavaciZakladIPZamestnanec")

            Case 60

                'Vymeriavaci zaklad pre PVN
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre poistenie v nezamest.", "VymeriavaciZakladPvNZamestnanec")

            Case 61

                'Vymeriavaci zaklad pre GP
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre garančný fond", "VymerZakladGPZamestnavatel")

            Case 62

                'Vymeriavaci zaklad pre RFS
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre rezervný fond", "VymerZakladRFSZamestnavatel")

            Case 63

                'Vymeriavaci zaklad pre UP
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre úrazové poistenie", "VymerZakladUPZamestnavatel")

        End Select

    End Sub

    ''' <summary>
    ''' The yearly sum of the named field over all payroll calculations of this employment number
    ''' and year goes into Pole19 first. The month's own value is appended only if that sum is
    ''' non-zero.
    ''' </summary>
    Private Sub NaplnHodnotuRiadku(ByRef lNewRec As tTlacak, ByVal lMzdyVypocet As tPamMzdyVypocet, ByVal lNazovPolozky As String,
                                   ByVal lNazovPola As String, Optional ByVal lZaokrPocMiest As Integer = 2)

        ' The field name is built into an aggregate expression, so lNazovPola must be a property
        ' that is persisted on tPamMzdyVypocet.
        Dim lSQLSumary As String = "Sum(" & lNazovPola & ")"

        ' Once Pole19 holds a value, later months skip the year query.
        If String.IsNullOrEmpty(lNewRec.Pole19) Then
            ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(lSQLSumary), CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok)), lZaokrPocMiest)
        End If

        ' If the yearly total is zero, Pole19 stays empty, and neither the label nor a cell is
        ' written for that month.
        If Not String.IsNullOrEmpty(lNewRec.Pole19) AndAlso Not String.IsNullOrEmpty(lMzdyVypocet.GetMemberValue(lNazovPola).ToString) Then
            lNewRec.Pole18 = lNazovPolozky
            ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.GetMemberValue(lNazovPola), lZaokrPocMiest)
        End If

    End Sub

    ''' <summary>
    ''' Appends the month value and label with no yearly sum. Callers that want a total set Pole19
    ''' themselves.
    ''' </summary>
    Private Sub NaplnHodnotuRiadkuBezSumaru(ByRef lNewRec As tTlacak, ByVal lMzdyVypocet As tPamMzdyVypocet, ByVal lNazovPolozky As String,
                                   ByVal lNazovPola As String, Optional ByVal lZaokrPocMiest As Integer = 2)

        If Not String.IsNullOrEmpty(lMzdyVypocet.GetMemberValue(lNazovPola).ToString) Then
            lNewRec.Pole18 = lNazovPolozky
            ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.GetMemberValue(lNazovPola), lZaokrPocMiest)
        End If

    End Sub

    ''' <summary>
    ''' The value is converted to Decimal, and Nothing counts as zero. Non-negative places round
    ''' half away from zero, so 12.345 to 2 places gives 12.35. Negative places skip rounding and
    ''' use the default formatting.
    ''' </summary>
    Public Sub ZaokruhliAUlozHodnotuRiadku(ByRef lNewRec As tTlacak, ByVal lHodnotaObj As Object, Optional ByVal lZaokrPocMiest As Integer = 2)

        Dim lDecimal As Decimal = 0

        ' CDec accepts the Object returned by Evaluate or GetMemberValue. It needs a value that
        ' converts to a number.
        If Not lHodnotaObj Is Nothing Then lDecimal = CDec(lHodnotaObj)
        If lDecimal <> 0 Then
            ' Non-zero values are formatted with the current culture's decimal separator.
            If lZaokrPocMiest >= 0 Then lDecimal = Math.Round(lDecimal, lZaokrPocMiest, MidpointRounding.AwayFromZero)
            Select Case lZaokrPocMiest
                Case 0
                    lNewRec.Pole17 = lNewRec.Pole17 & lDecimal.ToString("0") & "|"
                Case 1
                    lNewRec.Pole17 = lNewRec.Pole17 & lDecimal.ToString("0.0") & "|"
                Case 2
                    lNewRec.Pole17 = lNewRec.Pole17 & lDecimal.ToString("0.00") & "|"
                Case 3
                    lNewRec.Pole17 = lNewRec.Pole17 & lDecimal.ToString("0.000") & "|"
                Case 4
                    lNewRec.Pole17 = lNewRec.Pole17 & lDecimal.ToString("0.0000") & "|"
                Case Else
                    lNewRec.Pole17 = lNewRec.Pole17 & lDecimal.ToString & "|"
            End Select
        Else
            ' Zero is written with a literal comma as the separator, for example "0,00". With
            ' negative places the cell is left empty, and only "|" is appended.
            Select Case lZaokrPocMiest
                Case 0
                    lNewRec.Pole17 = lNewRec.Pole17 & "0" & "|"
                Case 1
                    lNewRec.Pole17 = lNewRec.Pole17 & "0,0" & "|"
                Case 2
                    lNewRec.Pole17 = lNewRec.Pole17 & "0,00" & "|"
                Case 3
                    lNewRec.Pole17 = lNewRec.Pole17 & "0,000" & "|"
                Case 4
                    lNewRec.Pole17 = lNewRec.Pole17 & "0,0000" & "|"
                Case Else
                    lNewRec.Pole17 = lNewRec.Pole17 & "|"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Sets, not appends, the yearly total in Pole19, with the same rounding rules as the row
    ''' cells.
    ''' </summary>
    Public Sub ZaokruhliAUlozSumar(ByRef lNewRec As tTlacak, ByVal lHodnotaObj As Object, Optional ByVal lZaokrPocMiest As Integer = 2)

        Dim lDecimal As Decimal = 0

        If Not lHodnotaObj Is Nothing Then lDecimal = CDec(lHodnotaObj)
        ' A total of zero or Nothing leaves Pole19 unchanged. The callers check whether Pole19 is
        ' empty to decide when to query again, so this matters.
        If lDecimal <> 0 Then
            If lZaokrPocMiest >= 0 Then lDecimal = Math.Round(lDecimal, lZaokrPocMiest, MidpointRounding.AwayFromZero)
            Select Case lZaokrPocMiest
                Case 0
                    lNewRec.Pole19 = lDecimal.ToString("0")
                Case 1
                    lNewRec.Pole19 = lDecimal.ToString("0.0")
                Case 2
                    lNewRec.Pole19 = lDecimal.ToString("0.00")
                Case 3
                    lNewRec.Pole19 = lDecimal.ToString("0.000")
                Case 4
                    lNewRec.Pole19 = lDecimal.ToString("0.0000")
                Case Else
                    lNewRec.Pole19 = lDecimal.ToString
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Overload driven by one payroll calculation. Its year comes from that record's Rok, and the
    ''' end of employment is cut to the date only.
    ''' </summary>
    Public Sub DajNepritomnost(ByRef lNewRec As tTlacak, ByVal in_PamMzdyVyp As tPamMzdyVypocet)


#Region "Nacitanie Nepritomnosti"

        Dim lObdobieOd As Date = Date.MinValue
        Dim lObdobieDo As Date = Date.MinValue

        ' With no end of employment, or an end after this year, the window closes on 31 December
        ' of the year.
        If in_PamMzdyVyp.PracPomer.Koniec.HasValue Then lObdobieDo = in_PamMzdyVyp.PracPomer.Koniec.Value.Date
        ' Date.MinValue stands for no end date here, so it must be replaced before it is used as
        ' the window's upper bound.
        If lObdobieDo = Date.MinValue OrElse lObdobieDo.Year > in_PamMzdyVyp.Rok Then lObdobieDo = New Date(in_PamMzdyVyp.Rok, 12, 31)
        lObdobieOd = in_PamMzdyVyp.PracPomer.Zaciatok
        ' An employment that started in an earlier year is clamped to 1 January, so the window
        ' never reaches outside the year.
        If lObdobieOd.Year < in_PamMzdyVyp.Rok Then lObdobieOd = New Date(in_PamMzdyVyp.Rok, 1, 1)

        ' Absences are selected if they overlap the window at any point, not only if they lie
        ' fully inside it, and they are sorted by start and then end.
        Dim lNeprit = (From a In dcx_neprit
                       Where a.ObdobieOd <= lObdobieDo AndAlso a.ObdobieDo >= lObdobieOd AndAlso a.PracPomer.Oid = in_PamMzdyVyp.PracPomer.Oid
                       Order By a.ObdobieOd, a.ObdobieDo)

        ' Each absence is clipped to the window. Example: a window starting on 15 March and an
        ' absence from 1 to 20 March gives 15 March to 20 March. IIf returns Object, which is why
        ' CDate is used below.
        Dim lNeprits = (From a In lNeprit
                        Select New With {
                            a.DruhNepritomnosti,
                            .DatumOd = IIf(a.ObdobieOd < lObdobieOd, lObdobieOd, a.ObdobieOd),
                            .DatumDo = IIf(a.ObdobieDo > lObdobieDo, lObdobieDo, a.ObdobieDo)}).ToList

#End Region

        ' Pole20, Pole21 and Pole22 grow in step, so the nth cell of each describes the same
        ' absence. The dates have no leading zeros.
        For Each lNepritomnost In lNeprits
            lNewRec.Pole20 = lNewRec.Pole20 & lNepritomnost.DruhNepritomnosti.ToString.Replace("_", " ") & "|"
            lNewRec.Pole21 = lNewRec.Pole21 & CDate(lNepritomnost.DatumOd).ToString("d.M.yyyy") & "|"
            lNewRec.Pole22 = lNewRec.Pole22 & CDate(lNepritomnost.DatumDo).ToString("d.M.yyyy") & "|"
        Next

    End Sub


    ''' <summary>
    ''' This is the same as the other overload except for where the year comes from and that the end
    ''' of employment keeps its time part.
    ''' </summary>
    Public Sub DajNepritomnost(ByRef lNewRec As tTlacak, ByVal lPracPomer As tPamPracovnyPomer, ByVal lRok As Integer)

#Region "Nacitanie Nepritomnosti"

        Dim lObdobieOd As Date = Date.MinValue
        Dim lObdobieDo As Date = Date.MinValue

        ' Keeping the time of day on Koniec can move the clipped end date by its time component
        ' when it is compared against absence ends.
        If lPracPomer.Koniec.HasValue Then lObdobieDo = lPracPomer.Koniec.Value
        If lObdobieDo = Date.MinValue OrElse lObdobieDo.Year > lRok Then lObdobieDo = New Date(lRok, 12, 31)
        lObdobieOd = lPracPomer.Zaciatok
        If lObdobieOd.Year < lRok Then lObdobieOd = New Date(lRok, 1, 1)

        Dim lNeprit = (From a In dcx_neprit
                       Where a.ObdobieOd <= lObdobieDo AndAlso a.ObdobieDo >= lObdobieOd AndAlso a.PracPomer.Oid = lPracPomer.Oid
                       Order By a.ObdobieOd, a.ObdobieDo)

        Dim lNeprits = (From a In lNeprit
                        Select New With {
                             a.DruhNepritomnosti,
                             .DatumOd = IIf(a.ObdobieOd < lObdobieOd, lObdobieOd, a.ObdobieOd),
                             .DatumDo = IIf(a.ObdobieDo > lObdobieDo, lObdobieDo, a.ObdobieDo)}).ToList

#End Region

        For Each lNepritomnost In lNeprits
            lNewRec.Pole20 = lNewRec.Pole20 & lNepritomnost.DruhNepritomnosti.ToString.Replace("_", " ") & "|"
            lNewRec.Pole21 = lNewRec.Pole21 & CDate(lNepritomnost.DatumOd).ToString("d.M.yyyy") & "|"
            lNewRec.Pole22 = lNewRec.Pole22 & CDate(lNepritomnost.DatumDo).ToString("d.M.yyyy") & "|"
        Next

    End Sub


    ''' <summary>
    ''' Family members of the employee behind the payroll calculation's employment, oldest first by
    ''' birth date. Pole23 to Pole26 grow as parallel lists, one cell per person.
    ''' </summary>
    Public Sub DajRodinnychPrislusnikov(ByRef lNewRec As tTlacak, ByVal lPracPomer As tPamMzdyVypocet)

#Region "Nacitanie Rodiny"
        ' This filters on the employee's Oid, so every employment of the same person lists the
        ' same family.
        Dim lRodina = (From a In dcx_rodina
                       Where a.PamKmen.Oid = lPracPomer.PracPomer.Zamestnanec.Oid Order By a.DatumNarodenia)

        Dim lRodiny = (From a In lRodina
                       Select New With {a.TitulPred,
                                        a.Meno,
                                        a.Priezvisko,
                                        a.TitulZa,
                                        a.DatumNarodenia,
                                        a.RodneCislo,
                                        a.TypOsoby}).ToList

#End Region

        For Each lRod In lRodiny
            lNewRec.Pole26 = lNewRec.Pole26 & lRod.TypOsoby.ToString.Replace("_", " ") & "|"
            ' The title before the name is joined directly to the first name with no space, and a
            ' missing title adds nothing.
            lNewRec.Pole23 = String.Concat(lNewRec.Pole23, IIf(lRod.TitulPred Is Nothing, String.Empty, lRod.TitulPred), lRod.Meno, " ", lRod.Priezvisko, "|")
            lNewRec.Pole24 = lNewRec.Pole24 & lRod.DatumNarodenia.ToString("d.M.yyyy") & "|"
            lNewRec.Pole25 = lNewRec.Pole25 & lRod.RodneCislo & "|"
        Next

    End Sub

    ''' <summary>
    ''' This is the same listing as the overload above, reached directly from an employment.
    ''' NaplnZaverMzdovehoListu uses this one.
    ''' </summary>
    Public Sub DajRodinnychPrislusnikov(ByRef lNewRec As tTlacak, ByVal lPracPomer As tPamPracovnyPomer)

#Region "Nacitanie Rodiny"
        Dim lRodina = (From a In dcx_rodina
                       Where a.PamKmen.Oid = lPracPomer.Zamestnanec.Oid Order By a.DatumNarodenia)

        Dim lRodiny = (From a In lRodina
                       Select New With {a.TitulPred,
                                        a.Meno,
                                        a.Priezvisko,
                                        a.TitulZa,
                                        a.DatumNarodenia,
                                        a.RodneCislo,
                                        a.TypOsoby}).ToList

#End Region

        For Each lRod In lRodiny
            lNewRec.Pole26 = lNewRec.Pole26 & lRod.TypOsoby.ToString.Replace("_", " ") & "|"
            lNewRec.Pole23 = String.Concat(lNewRec.Pole23, IIf(lRod.TitulPred Is Nothing, String.Empty, lRod.TitulPred), lRod.Meno, " ", lRod.Priezvisko, "|")
            lNewRec.Pole24 = lNewRec.Pole24 & lRod.DatumNarodenia.ToString("d.M.yyyy") & "|"
            lNewRec.Pole25 = lNewRec.Pole25 & lRod.RodneCislo & "|"
        Next

    End Sub


End Class
