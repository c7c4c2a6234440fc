' Builds the text fields of a print record (tTlacak) for an employee's yearly payroll sheet,
' reading everything through one unit of work. NaplnHlavickuMzdovehoListu copies contract and
' employee details into Pole1–Pole16, and NaplnZaverMzdovehoListu lists absences, income
' compensation and family members into Pole20–Pole26. NaplnRiadokMzdovehoListu is called once per
' row number and month on the same record: it appends that month's value as a "|"-terminated cell
' to Pole17, puts the row label in Pole18 and a yearly figure in Pole19. Year figures come either
' from a database aggregate run while Pole19 is still empty, or from ByRef accumulators that the
' caller keeps across the monthly calls. The two rounding helpers format every number written to
' Pole17 and Pole19.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base.Globals
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdovyList
    ''' <summary>
    ''' Shared by every query and aggregate here, so all rows, totals and lookups read the same
    ''' session state.
    ''' </summary>
    Private uow As UnitOfWorkSun
    Private lAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Created once in the constructor and reused by each DajNepritomnost and
    ''' DajRodinnychPrislusnikov call; the nemoc query is set up here but not read in this class.
    ''' </summary>
    Dim dcx_neprit As XPQuery(Of tPamNepritomnost) = Nothing
    Dim dcx_nemoc As XPQuery(Of tPamNemocVypocet) = Nothing
    Dim dcx_rodina As XPQuery(Of tPamRodina) = Nothing

    ''' <summary>
    ''' The unit of work must already carry its AplikaciaData, because row 44 casts it to
    ''' AplikaciaDataEcosun to read and temporarily change the current month and year.
    ''' </summary>
    Sub New(uowVypocet As UnitOfWorkSun)
        uow = uowVypocet
        lAplikaciaData = uow.AplikaciaData
        dcx_neprit = New XPQuery(Of tPamNepritomnost)(uow)
        dcx_nemoc = New XPQuery(Of tPamNemocVypocet)(uow)
        dcx_rodina = New XPQuery(Of tPamRodina)(uow)
    End Sub

    ''' <summary>
    ''' Fills the header fields Pole1–Pole16 for the contract and year. Optional links (HS,
    ''' birthplace, marital status) are checked first, so a missing one leaves its field unset
    ''' instead of failing.
    ''' </summary>
    Sub NaplnHlavickuMzdovehoListu(ByRef lNewRec As tTlacak, lPracPomer As tPamPracovnyPomer, lRok As Integer)
        lNewRec.Pole1 = lRok.ToString
        lNewRec.Pole2 = lPracPomer.Cislo.ToString
        If Not IsNothing(lPracPomer.Parametre.HS) Then lNewRec.Pole3 = lPracPomer.Parametre.HS.Nazov
        lNewRec.Pole4 = CType(lPracPomer.Zamestnanec, tOsoba).CeleMeno
        lNewRec.Pole5 = CType(lPracPomer.Zamestnanec, tOsoba).RodnePriezvisko
        lNewRec.Pole6 = CType(lPracPomer.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy")
        lNewRec.Pole7 = CType(lPracPomer.Zamestnanec, tOsoba).RodneCislo
        If Not IsNothing(lPracPomer.Zamestnanec.MiestoNarodenia) Then lNewRec.Pole8 = lPracPomer.Zamestnanec.MiestoNarodenia.NazovObce
        lNewRec.Pole9 = lPracPomer.Zamestnanec.ZaciatokSporeniaSOLLATRA.ToString("dd.MM.yyyy")
        lNewRec.Pole9 = lNewRec.Pole9.Replace("0:00:00", String.Empty)
        ' The null-conditional chain plus & turns a missing address or state into an empty string,
        ' so Pole10 can be empty but is never Nothing. The address and the full state name are
        ' joined with no separator.
        lNewRec.Pole10 = CType(lPracPomer.Zamestnanec, tOsoba)?.PostovaAdresa?.CelaAdresa & CType(lPracPomer.Zamestnanec, tOsoba)?.PostovaAdresa?.Stat?.PlnyNazov
        lNewRec.Pole11 = lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav.ToString.Replace("_", " ")
        If Not IsNothing(lPracPomer.Zamestnanec.KmenParametre.RodinnyStav) Then lNewRec.Pole12 = lPracPomer.Zamestnanec.KmenParametre.RodinnyStav.RodinnyStav
        lNewRec.Pole13 = lPracPomer.DruhZamestnania.Popis
        lNewRec.Pole14 = lPracPomer?.Parametre?.DruhRLFO?.Popis
        lNewRec.Pole15 = lPracPomer.Zaciatok.ToString("dd.MM.yyyy")
        ' A Date compared with Nothing is the default date, so a contract without an end date
        ' leaves Pole16 empty. The default ToString includes a time part, and a midnight time of
        ' "0:00:00" is stripped, which leaves only the date.
        If lPracPomer.Koniec <> Nothing Then lNewRec.Pole16 = lPracPomer.Koniec.ToString.Replace("0:00:00", String.Empty)
    End Sub

    ''' <summary>
    ''' Closing section for the year: absences go to Pole20–Pole22 and family members to
    ''' Pole23–Pole26. It uses the overloads that take the employment contract rather than a payroll
    ''' calculation.
    ''' </summary>
    Sub NaplnZaverMzdovehoListu(ByRef lNewRec As tTlacak, lPracPomer As tPamPracovnyPomer, lRok As Integer)
        DajNepritomnost(lNewRec, lPracPomer, lRok)
        DajNahraduPrijmuNemocenske(lNewRec, lPracPomer, lRok)
        DajRodinnychPrislusnikov(lNewRec, lPracPomer)
    End Sub

    ''' <summary>
    ''' Writes one cell of one row for one month. lRiadok picks the quantity, and lMzdyVypocet is
    ''' that month's calculation. The ByRef totals belong to the caller and must start at zero for
    ''' the year and be passed again for each month, so a row's Pole19 shows the running sum up to
    ''' the current month.
    ''' </summary>
    Sub NaplnRiadokMzdovehoListu(ByRef lNewRec As tTlacak, lMzdyVypocet As tPamMzdyVypocet, lRiadok As Integer, lMesiac As Integer, lRok As Integer, ByRef lSpoluNZD As Decimal, ByRef lSpoluPVN As Decimal, ByRef lSpoluSCR As Decimal, ByRef lSpoluPoistne As Decimal, ByRef lSpoluZakladDane As Decimal, ByRef lSpoluVKD As Decimal)
        Dim lSpolu As Decimal = 0
        Dim lCelkemDni As Integer = 0
        Dim lNahradaZaSCR As Decimal = 0
        Dim lPrumerNaNahradu As Decimal = lMzdyVypocet.PriemerNaNahradu
        Dim lTypZamestnancaSP As String = String.Empty
        Dim lPole17Rozdelene() As String
        Select Case lRiadok
            Case 1
                lNewRec.Pole18 = "Forma mzdy"
                Dim lPracPomerParametre As tPamPracovnyPomerParametre
                ' Looks up the contract parameters valid on the first day of the row's month. If
                ' none exist, nothing is appended, so that month gets no cell in Pole17 for this
                ' row.
                lPracPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)
                If Not IsNothing(lPracPomerParametre) Then
                    Select Case lPracPomerParametre.DruhPracovnehoPomeru
                        Case enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                            lTypZamestnancaSP = "MES"
                        Case enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný
                            lTypZamestnancaSP = "HOD"
                        Case enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
                            lTypZamestnancaSP = "JED"
                        Case enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce
                            lTypZamestnancaSP = "DVP"
                        Case enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti
                            lTypZamestnancaSP = "DPC"
                        Case enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
                            lTypZamestnancaSP = "DBC"
                        Case enumDruhPracovnehoPomeru.Odborný_výcvik
                            lTypZamestnancaSP = "ODV"
                        Case enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca
                            lTypZamestnancaSP = "VSP"
                    End Select
                    ' An enum value not listed above still appends an empty cell ("|"), which
                    ' keeps the months aligned.
                    lNewRec.Pole17 = lNewRec.Pole17 + lTypZamestnancaSP + "|"
                End If

            Case 2
                lNewRec.Pole18 = "Typ prac. pomeru / dohody"
                Dim lPracPomerParametre As tPamPracovnyPomerParametre
                lPracPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)
                ' A missing DruhRLFO yields Nothing in the concatenation, so the cell is empty but
                ' still terminated.
                If Not IsNothing(lPracPomerParametre) Then lNewRec.Pole17 = lNewRec.Pole17 + lPracPomerParametre?.DruhRLFO?.TypZamestnancaSP + "|"

            Case 3

            Case 4
                lNewRec.Pole18 = "Stupeň náročnosti"
                Dim lPracPomerParametre As tPamPracovnyPomerParametre
                lPracPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)
                If Not IsNothing(lPracPomerParametre) Then lNewRec.Pole17 = lNewRec.Pole17 & lPracPomerParametre.StupenNarocnosti & "|"

            Case 5
                lNewRec.Pole18 = "Týždenný úväzok plný"
                Dim lPracPomerParametre As tPamPracovnyPomerParametre
                lPracPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)
                If Not IsNothing(lPracPomerParametre) Then
                    ' Weekly hours are rounded to 2 places. A zero or missing value writes
                    ' "0,00|".
                    ZaokruhliAUlozHodnotuRiadku(lNewRec, lPracPomerParametre.UvazokHodinZP)
                End If

            Case 6
                lNewRec.Pole18 = "Týždenný úväzok skutočný"
                Dim lPracPomerParametre As tPamPracovnyPomerParametre
                lPracPomerParametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), uow, New Date(lMzdyVypocet.Rok, lMesiac, 1), CriteriaOperator.Parse("Rodic=?", lMzdyVypocet.PracPomer.Oid), Nothing)
                If Not IsNothing(lPracPomerParametre) Then
                    ZaokruhliAUlozHodnotuRiadku(lNewRec, lPracPomerParametre.UvazokHodin)
                End If

            Case 7
                ' Planned days use -1 places, meaning no rounding. A zero value gives an empty
                ' cell and Pole19 is left untouched.
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Plánovaný počet dní", "FondDni", -1)
            Case 8
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Plánovaný počet hodín", "Fond")

            Case 9
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet odpracovaných dní", "OdpracovaneDni", -1)
            Case 10
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet odpracovaných hodín", "OdpracovaneHodiny")

            Case 11
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet hodín nadčas 25%", "PocetHodNadcas25Percent")
            Case 12
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Počet hodín dovolenky", "PocetHodinDovolenka")

            Case 13
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Pracovné voľno s náhradou (hod.)", "PracovneVolnoSnahradouHodiny")
            Case 14
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Sprev. člena rodiny (hod.)", "SprevadzanieClenaRodinyHodiny")

            Case 15
                lNewRec.Pole18 = "Základná mesačná mzda"
                ' Sums Ciastka of payroll items with code M129 for this contract, year and month.
                ' No matching items gives a null result, which the helper writes as "0,00|".
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And Mesiac=? And MzdovaPolozka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "M129")))
                ' The year total is queried only while Pole19 is empty. Because a zero total never
                ' fills Pole19, the query runs again on each month until a non-zero total appears.
                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And MzdovaPolozka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "M129")))
                End If

            Case 16
                lNewRec.Pole18 = "Ročné odmeny"
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And Mesiac=? And MzdovaPolozka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "M173")))
                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And MzdovaPolozka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "M173")))
                End If

            Case 17
                lNewRec.Pole18 = "Náhrada príjmu"
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.NahradaPrijmu)
                lSpolu = lSpolu + lMzdyVypocet.NahradaPrijmu
                ZaokruhliAUlozSumar(lNewRec, lSpolu)

            Case 18
                lNewRec.Pole18 = "Náhrada za dovolenku"
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.NahradaZaDovolenku)
                lSpoluNZD = lSpoluNZD + lMzdyVypocet.NahradaZaDovolenku
                ZaokruhliAUlozSumar(lNewRec, lSpoluNZD)

            Case 19
                lNewRec.Pole18 = "Pracovné voľno s náhradou (€)"
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.NahradaPracovneVolno)
                lSpoluPVN = lSpoluPVN + lMzdyVypocet.NahradaPracovneVolno
                ZaokruhliAUlozSumar(lNewRec, lSpoluPVN)

            Case 20
                lNewRec.Pole18 = "Sprev. člena rodiny (€)"
                ' Accompanying a family member is valued as the compensation average times the
                ' hours, for example 12.3456 × 8 = 98.7648, written as 98.76. The same unrounded
                ' product goes into lSpoluSCR.
                lNahradaZaSCR = lPrumerNaNahradu * lMzdyVypocet.SprevadzanieClenaRodinyHodiny
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lNahradaZaSCR)
                lSpoluSCR = lSpoluSCR + lNahradaZaSCR
                ZaokruhliAUlozSumar(lNewRec, lSpoluSCR)

            Case 21
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Hrubá mzda", "HrubaMzda")
            Case 22
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Dni náhrada príjmu", "DniNahradaPrijmu", -1)

            Case 23
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Zdravotné poistenie", "ZdravotnePoistenieZamestnanec")
            Case 24
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Nemocenské poistenie", "NpOdvodZamestnanec")
            Case 25
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Starobné poistenie", "SpOdvodZamestnanec")
            Case 26
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Invalidné poistenie", "IpOdvodZamestnanec")
            Case 27
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Poistenie v nezamestnanosti", "PvnOdvodZamestnanec")
            Case 28
                lNewRec.Pole18 = "Poistné zamestnanec"
                Dim lPoistneZamestnanec As Decimal
                ' Employee contributions are summed before rounding, so the row can differ by a
                ' cent from the rounded rows 23–27 added together. Example: 10.004 + 20.004 =
                ' 30.008, written as 30.01, while the rounded rows add up to 10.00 + 20.00 =
                ' 30.00.
                lPoistneZamestnanec = lMzdyVypocet.ZdravotnePoistenieZamestnanec + lMzdyVypocet.NpOdvodZamestnanec + lMzdyVypocet.SpOdvodZamestnanec + lMzdyVypocet.IpOdvodZamestnanec + lMzdyVypocet.PvnOdvodZamestnanec
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lPoistneZamestnanec)
                lSpoluPoistne = lSpoluPoistne + lPoistneZamestnanec
                ZaokruhliAUlozSumar(lNewRec, lSpoluPoistne)

            Case 29
                lNewRec.Pole18 = "Ročné zúčtovanie ZP zamestnanec"
                ' Employee health-insurance annual settlement is taken from deviation records with
                ' code 2903, summing Hodnota1 for the month. The yearly figure below uses the same
                ' filter without the month.
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Mesiac=? And Odchylka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "2903")))
                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Odchylka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "2903")))
                End If

            Case 30
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "DDS zamestnanec", "DDSZamestnanec")

            Case 31
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "DDS zamestnávateľ", "DDSZamestnavatel")

            Case 32
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Odvod dane z príjmu", "DanOdvod")

            Case 33
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Daňový bonus", "DanovyBonus")

            Case 34
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Preddavky na daň", "Dan")

            Case 35
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Ročné zúčtovanie dane", "RocneZuctovanieDane")

            Case 36
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Čistý príjem", "CistyPrijem")

            Case 37
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Zrážky zo mzdy", "ZrazkySpolu")

            Case 38
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Stravné", "Stravne")

            Case 39
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Mzda na účet", "NaUcet")

            Case 40
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Mzda hotovosť", "NaVyplatu")

            Case 41
                lNewRec.Pole18 = "Základ dane"
                Dim lZakladDane As Decimal
                ' Tax base = gross pay − total employee contributions + employer DDS. For example
                ' 1500 − 201 + 30 = 1329.00. The accumulator adds the unrounded value.
                lZakladDane = lMzdyVypocet.HrubaMzda - lMzdyVypocet.PoistneZamestnanecSpolu + lMzdyVypocet.DDSZamestnavatel
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lZakladDane)
                lSpoluZakladDane = lSpoluZakladDane + (lMzdyVypocet.HrubaMzda - lMzdyVypocet.PoistneZamestnanecSpolu + lMzdyVypocet.DDSZamestnavatel)
                ZaokruhliAUlozSumar(lNewRec, lSpoluZakladDane)

            Case 42
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Nezdaniteľná suma na daňovníka", "NezdanitelnaSumaNaDanovnika")

            Case 43
                lNewRec.Pole18 = "Čiastka oslobodená od dane"
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And Mesiac=? And MzdovaPolozka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "M2_288")))
                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Cislo=? And Rok=? And MzdovaPolozka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "M2_288")))
                End If

            Case 44
                lNewRec.Pole18 = "Počet detí pre daň"
                ' Saves the global current month and year so they can be restored after the read
                ' below.
                Dim lAktualnyMesiac As Integer = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac
                Dim lAktualnyRok As Integer = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok
                ' The bonus setting is read while the settings point at the row's month and year.
                ' The previous values are then put back, so code after this call sees the settings
                ' unchanged.
                CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lMesiac
                CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lRok
                Dim lDanovyBonus As Decimal = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.DanovyBonus
                CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lAktualnyMesiac
                CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lAktualnyRok
                ' The child count is the month's bonus divided by the setting value, rounded to a
                ' whole number with midpoints away from zero; for example 94.10 / 47.05 = 2. A
                ' zero or negative setting writes "0|" and so avoids dividing by zero.
                If lDanovyBonus > 0 Then
                    ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.DanovyBonus / lDanovyBonus, 0)
                Else
                    lNewRec.Pole17 = lNewRec.Pole17 + "0|"
                End If
            Case 45
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Zdaniteľná mzda", "ZakladMesacnejDane")
            Case 46
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Základ mesačnej dane", "ZakladMesacnejDane")

            Case 47
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Kalendárne dni nemocenského poistenia", "PocetDniNemocenskehoPoistenia", -1)

            Case 48
                lNewRec.Pole18 = "Kalendárne dni celkom"
                If Not String.IsNullOrEmpty(lNewRec.Pole17) Then
                    lPole17Rozdelene = lNewRec.Pole17.Split("|"c)
                    ' Pole17 ends with "|", so Split leaves an empty last element and the previous
                    ' month's cell is at Count − 2. For example "31|59|" splits into
                    ' {"31","59",""} and gives 59.
                    lCelkemDni = CInt(lPole17Rozdelene(lPole17Rozdelene.Count - 2))
                End If
                ' Running total of calendar days. Continuing the example, 59 + 31 = 90 makes
                ' Pole17 "31|59|90|" and sets Pole19 to 90.
                lCelkemDni = lCelkemDni + lMzdyVypocet.KalenarneDni
                lNewRec.Pole17 = lNewRec.Pole17 + CStr(lCelkemDni) + "|"

                ' With -1 places a zero total leaves Pole19 as it was.
                ZaokruhliAUlozSumar(lNewRec, lCelkemDni, -1)

            Case 49
                lNewRec.Pole18 = "Vylúčené kalendárne dni"
                Dim lPocetDniVMesiaciTep As Integer
                ' Days in the month come from the difference between the first of the month and
                ' the first of the next month, for example 29 for February 2024.
                lPocetDniVMesiaciTep = (New DateTime(lRok, lMesiac, 1).AddMonths(1) - New DateTime(lRok, lMesiac, 1)).Days
                ' Excluded days = days in the month − sickness-insurance days, for example 31 − 20
                ' = 11. A result of 0 writes an empty cell, because the -1 places option formats
                ' zero as "|".
                ZaokruhliAUlozHodnotuRiadku(lNewRec, lPocetDniVMesiaciTep - lMzdyVypocet.PocetDniNemocenskehoPoistenia, -1)
                lSpoluVKD = lSpoluVKD + (lPocetDniVMesiaciTep - lMzdyVypocet.PocetDniNemocenskehoPoistenia)
                ZaokruhliAUlozSumar(lNewRec, lSpoluVKD, -1)

            Case 50
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Nárok dovolenky celkom v dňoch", "NarokDovCelkom", -1)
                ' Pole19 is overwritten with this month's entitlement rather than summed. After
                ' the last month it holds the latest non-zero value, because zero does not
                ' overwrite.
                ZaokruhliAUlozSumar(lNewRec, lMzdyVypocet.NarokDovCelkom, -1)
            Case 51
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Čerpanie dovolenky", "DovolenkaCerpanie", -1)
            Case 52
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Zostatok dovolenky", "DovolenkaZostatok", -1)
                ' Same as row 50: Pole19 ends up with the last non-zero remaining balance, not a
                ' sum.
                ZaokruhliAUlozSumar(lNewRec, lMzdyVypocet.DovolenkaZostatok, -1)

            Case 53
                ' Daily assessment base and compensation average are shown with 4 decimals, for
                ' example 45.67891 becomes 45.6789.
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Denný vymeriavací základ", "DennyVymeriavaciZaklad", 4)
            Case 54
                NaplnHodnotuRiadkuBezSumaru(lNewRec, lMzdyVypocet, "Priemer na náhradu", "PriemerNaNahradu", 4)

            Case 55
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre zdravotné poistenie", "VymeriavaciZakladZP")
            Case 56
                lNewRec.Pole18 = "Ročné zúčtovanie ZP zamestnávateľ"
                ZaokruhliAUlozHodnotuRiadku(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Mesiac=? And Odchylka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, lMzdyVypocet.Mesiac, "2907")))
                If String.IsNullOrEmpty(lNewRec.Pole19) Then
                    ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Odchylka.Kod=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok, "2907")))
                End If

            Case 57
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre nemocenské poistenie", "VymeriavaciZakladNPZamestnanec")
            Case 58
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre starobne poistenie", "VymeriavaciZakladSPZamestnanec")
            Case 59
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre invalidné poistenie", "VymeriavaciZakladIPZamestnanec")
            Case 60
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre poistenie v nezamest.", "VymeriavaciZakladPvNZamestnanec")
            Case 61
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre garančný fond", "VymerZakladGPZamestnavatel")
            Case 62
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre rezervný fond", "VymerZakladRFSZamestnavatel")
            Case 63
                NaplnHodnotuRiadku(lNewRec, lMzdyVypocet, "Vymeriavací základ pre úrazové poistenie", "VymerZakladUPZamestnavatel")
        End Select
    End Sub

    ''' <summary>
    ''' Generic row for a numeric member of the payroll calculation. lNazovPola must be a property
    ''' name usable both in an XPO Sum criteria and with GetMemberValue.
    ''' </summary>
    Private Sub NaplnHodnotuRiadku(ByRef lNewRec As tTlacak, lMzdyVypocet As tPamMzdyVypocet, lNazovPolozky As String, lNazovPola As String, Optional lZaokrPocMiest As Integer = 2)
        ' Builds the aggregate text, for example "Sum(HrubaMzda)".
        Dim lZaokruhliHodnotuSum As String = String.Concat("Sum(", lNazovPola, ")")
        'Suma
        If String.IsNullOrEmpty(lNewRec.Pole19) Then

            ' Year total of the field over all calculations with the same contract number and
            ' year. It runs only on the call where Pole19 is still empty, normally the first
            ' month.
            ZaokruhliAUlozSumar(lNewRec, uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(lZaokruhliHodnotuSum), CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=?", lMzdyVypocet.PracPomer.Cislo, lMzdyVypocet.Rok)), lZaokrPocMiest)
        End If
        'Hodnota riadku
        If Not String.IsNullOrEmpty(lNewRec.Pole19) AndAlso Not String.IsNullOrEmpty(lMzdyVypocet.GetMemberValue(lNazovPola).ToString) Then
            ' The label and the month cell are written only once Pole19 holds a non-zero total. If
            ' the year total is zero, this row gets no cells at all, and the cell counts of rows
            ' can then differ.
            lNewRec.Pole18 = lNazovPolozky
            ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.GetMemberValue(lNazovPola), lZaokrPocMiest)
        End If
    End Sub

    ''' <summary>
    ''' Like NaplnHodnotuRiadku but without a year aggregate. Rows that need a yearly figure set
    ''' Pole19 themselves after calling it.
    ''' </summary>
    Private Sub NaplnHodnotuRiadkuBezSumaru(ByRef lNewRec As tTlacak, lMzdyVypocet As tPamMzdyVypocet, lNazovPolozky As String, lNazovPola As String, Optional lZaokrPocMiest As Integer = 2)
        'Hodnota riadku
        If Not String.IsNullOrEmpty(lMzdyVypocet.GetMemberValue(lNazovPola).ToString) Then
            lNewRec.Pole18 = lNazovPolozky
            ZaokruhliAUlozHodnotuRiadku(lNewRec, lMzdyVypocet.GetMemberValue(lNazovPola), lZaokrPocMiest)
        End If
    End Sub

    ''' <summary>
    ''' Appends one "|"-terminated cell to Pole17. Null becomes 0. Non-zero values are rounded with
    ''' midpoints away from zero when lZaokrPocMiest ≥ 0, for example 2.345 to 2 places gives 2.35.
    ''' A negative count keeps the value unrounded and uses the default ToString.
    ''' </summary>
    Sub ZaokruhliAUlozHodnotuRiadku(ByRef lNewRec As tTlacak, lHodnotaObj As Object, Optional lZaokrPocMiest As Integer = 2)
        Dim lHodnota As Decimal = 0

        'Zaokruhlenie & kontrola null
        If Not lHodnotaObj Is Nothing Then lHodnota = CDec(lHodnotaObj)
        ' Zero is handled apart. For 0 to 4 places it writes a fixed literal with a comma, such as
        ' "0,00". For other counts it writes an empty cell.
        If lHodnota <> 0 Then
            ' Non-zero values are formatted with the current culture, so their decimal separator
            ' follows that culture while the zero literals below always use a comma.
            If lZaokrPocMiest >= 0 Then lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
            'Uloz hodnotu riadku
            Select Case lZaokrPocMiest
                Case 0
                    lNewRec.Pole17 = lNewRec.Pole17 + lHodnota.ToString("0") + "|"
                Case 1
                    lNewRec.Pole17 = lNewRec.Pole17 + lHodnota.ToString("0.0") + "|"
                Case 2
                    lNewRec.Pole17 = lNewRec.Pole17 + lHodnota.ToString("0.00") + "|"
                Case 3
                    lNewRec.Pole17 = lNewRec.Pole17 + lHodnota.ToString("0.000") + "|"
                Case 4
                    lNewRec.Pole17 = lNewRec.Pole17 + lHodnota.ToString("0.0000") + "|"
                Case Else
                    lNewRec.Pole17 = lNewRec.Pole17 + lHodnota.ToString + "|"
            End Select
        Else
            Select Case lZaokrPocMiest
                Case 0
                    lNewRec.Pole17 = lNewRec.Pole17 + "0|"
                Case 1
                    lNewRec.Pole17 = lNewRec.Pole17 + "0,0|"
                Case 2
                    lNewRec.Pole17 = lNewRec.Pole17 + "0,00|"
                Case 3
                    lNewRec.Pole17 = lNewRec.Pole17 + "0,000|"
                Case 4
                    lNewRec.Pole17 = lNewRec.Pole17 + "0,0000|"
                Case Else
                    lNewRec.Pole17 = lNewRec.Pole17 + "|"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sets the row's yearly figure in Pole19 with the same rounding and formatting as the cell
    ''' helper. It overwrites rather than appends. A null or zero value leaves Pole19 unchanged,
    ''' which is what keeps the "Pole19 empty" checks querying again.
    ''' </summary>
    Sub ZaokruhliAUlozSumar(ByRef lNewRec As tTlacak, lHodnotaObj As Object, Optional lZaokrPocMiest As Integer = 2)
        Dim lHodnota As Decimal = 0

        'Zaokruhlenie & kontrola null
        If Not lHodnotaObj Is Nothing Then lHodnota = CDec(lHodnotaObj)
        If lHodnota <> 0 Then
            If lZaokrPocMiest >= 0 Then lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
            'Uloz sumar
            Select Case lZaokrPocMiest
                Case 0
                    lNewRec.Pole19 = lHodnota.ToString("0")
                Case 1
                    lNewRec.Pole19 = lHodnota.ToString("0.0")
                Case 2
                    lNewRec.Pole19 = lHodnota.ToString("0.00")
                Case 3
                    lNewRec.Pole19 = lHodnota.ToString("0.000")
                Case 4
                    lNewRec.Pole19 = lHodnota.ToString("0.0000")
                Case Else
                    lNewRec.Pole19 = lHodnota.ToString
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Absences overlapping the contract's part of the calculation's year, taken from the
    ''' calculation record. The logic matches the overload that takes a contract and a year.
    ''' </summary>
    Sub DajNepritomnost(ByRef lNewRec As tTlacak, lPracPomer As tPamMzdyVypocet)
        Dim lOd As Date = lPracPomer.PracPomer.Koniec
        ' lOd holds the upper bound of the window: the contract end, or 31 December when there is
        ' no end date or it ends in a later year. lDo holds the lower bound: the contract start,
        ' or 1 January for earlier starts.
        If lOd = Nothing OrElse lOd.Year > lPracPomer.Rok Then lOd = New DateTime(lPracPomer.Rok, 12, 31)
        Dim lDo As Date = lPracPomer.PracPomer.Zaciatok
        If lDo.Year < lPracPomer.Rok Then lDo = New DateTime(lPracPomer.Rok, 1, 1)

        ' Selects absences of this contract that overlap the window, ordered by start and end.
        ' Their dates are clipped to the window. For example, a year of 2023 and an absence from
        ' 20.12.2022 to 5.1.2023 is listed as 1.1.2023–5.1.2023.
        Dim testicek = (From a In dcx_neprit Where
                            a.ObdobieOd <= lOd AndAlso
                            a.ObdobieDo >= lDo AndAlso
                            a.PracPomer.Oid = lPracPomer.PracPomer.Oid Order By a.ObdobieOd, a.ObdobieDo Select
                                    a.DruhNepritomnosti,
                                    DatumOd = IIf(a.ObdobieOd < lDo, lDo, a.ObdobieOd),
                                    DatumDo = IIf(a.ObdobieDo > lOd, lOd, a.ObdobieDo)).ToList
        For Each lPoloz In testicek
            ' The three fields are filled in step, so the n-th cell of Pole20, Pole21 and Pole22
            ' describes the same absence.
            lNewRec.Pole20 = lNewRec.Pole20 & lPoloz.DruhNepritomnosti.ToString.Replace("_", " ") & "|"
            lNewRec.Pole21 = lNewRec.Pole21 & CDate(lPoloz.DatumOd).ToString("d.M.yyyy") & "|"
            lNewRec.Pole22 = lNewRec.Pole22 & CDate(lPoloz.DatumDo).ToString("d.M.yyyy") & "|"
        Next
    End Sub

    ''' <summary>
    ''' Absences for a contract in a given year, used by NaplnZaverMzdovehoListu. The window and
    ''' clipping follow the same rules as the other overload, with lRok replacing the calculation's
    ''' year.
    ''' </summary>
    Sub DajNepritomnost(ByRef lNewRec As tTlacak, lPracPomer As tPamPracovnyPomer, lRok As Integer)
        Dim lOd As Date = lPracPomer.Koniec
        If lOd = Nothing OrElse lOd.Year > lRok Then lOd = New DateTime(lRok, 12, 31)
        Dim lDo As Date = lPracPomer.Zaciatok
        If lDo.Year < lRok Then lDo = New DateTime(lRok, 1, 1)

        Dim testicek = (From a In dcx_neprit Where
                            a.ObdobieOd <= lOd AndAlso
                            a.ObdobieDo >= lDo AndAlso
                            a.PracPomer.Oid = lPracPomer.Oid Order By a.ObdobieOd, a.ObdobieDo Select
                                    a.DruhNepritomnosti,
                                    DatumOd = IIf(a.ObdobieOd < lDo, lDo, a.ObdobieOd),
                                    DatumDo = IIf(a.ObdobieDo > lOd, lOd, a.ObdobieDo)).ToList
        For Each lPoloz In testicek
            lNewRec.Pole20 = lNewRec.Pole20 & lPoloz.DruhNepritomnosti.ToString.Replace("_", " ") & "|"
            lNewRec.Pole21 = lNewRec.Pole21 & CDate(lPoloz.DatumOd).ToString("d.M.yyyy") & "|"
            lNewRec.Pole22 = lNewRec.Pole22 & CDate(lPoloz.DatumDo).ToString("d.M.yyyy") & "|"
        Next
    End Sub

    ''' <summary>
    ''' Family members of the calculation's employee, ordered by birth date and written as parallel
    ''' cells: type in Pole26, name in Pole23, birth date in Pole24 and birth number in Pole25.
    ''' </summary>
    Sub DajRodinnychPrislusnikov(ByRef lNewRec As tTlacak, lPracPomer As tPamMzdyVypocet)
        Dim testicek = (From a In dcx_rodina Where
                            a.PamKmen.Oid = lPracPomer.PracPomer.Zamestnanec.Oid Order By a.DatumNarodenia Select
                                    a.TitulPred,
                                    a.Meno,
                                    a.Priezvisko,
                                    a.TitulZa,
                                    a.DatumNarodenia,
                                    a.RodneCislo,
                                    a.TypOsoby).ToList
        For Each lPoloz In testicek
            lNewRec.Pole26 = lNewRec.Pole26 & lPoloz.TypOsoby.ToString.Replace("_", " ") & "|"
            ' A missing title before the name becomes an empty string. A present title is joined
            ' directly to the first name with no space.
            lNewRec.Pole23 = lNewRec.Pole23 & IIf(lPoloz.TitulPred Is Nothing, String.Empty, lPoloz.TitulPred) & lPoloz.Meno & " " & lPoloz.Priezvisko & "|"
            lNewRec.Pole24 = lNewRec.Pole24 & CDate(lPoloz.DatumNarodenia).ToString("d.M.yyyy") & "|"
            lNewRec.Pole25 = lNewRec.Pole25 & lPoloz.RodneCislo & "|"
        Next
    End Sub

    ''' <summary>
    ''' Same listing as the overload above, but the employee is taken straight from the contract.
    ''' NaplnZaverMzdovehoListu uses this version.
    ''' </summary>
    Sub DajRodinnychPrislusnikov(ByRef lNewRec As tTlacak, lPracPomer As tPamPracovnyPomer)
        Dim testicek = (From a In dcx_rodina Where
                            a.PamKmen.Oid = lPracPomer.Zamestnanec.Oid Order By a.DatumNarodenia Select
                                    a.TitulPred,
                                    a.Meno,
                                    a.Priezvisko,
                                    a.TitulZa,
                                    a.DatumNarodenia,
                                    a.RodneCislo,
                                    a.TypOsoby).ToList
        For Each lPoloz In testicek
            lNewRec.Pole26 = lNewRec.Pole26 & lPoloz.TypOsoby.ToString.Replace("_", " ") & "|"
            lNewRec.Pole23 = lNewRec.Pole23 & IIf(lPoloz.TitulPred Is Nothing, String.Empty, lPoloz.TitulPred) & lPoloz.Meno & " " & lPoloz.Priezvisko & "|"
            lNewRec.Pole24 = lNewRec.Pole24 & CDate(lPoloz.DatumNarodenia).ToString("d.M.yyyy") & "|"
            lNewRec.Pole25 = lNewRec.Pole25 & lPoloz.RodneCislo & "|"
        Next
    End Sub
End Class
End Namespace
