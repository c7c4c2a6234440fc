' Writes parts of an employee's XML registration document through the shared writer lXml.
' NaplnOsobneUdajeRLFOText2023 fills identity, address and employment data for either a
' "prihlaska" or a "zmena". RLFO_PrerusenieText2023 writes interruption dates and
' RLFO_OdhlaskaText2023 writes the deregistration block. All three read the current records from
' lAktualnyZamestnanec, lAktualnyPracovnyPomer and lAktualnyRLFO, which must be set before each
' call. Missing data never stops the export: a warning row goes to lInfoList and the element is
' left out. Dates are written as "dd.MM.yyyy", and a default Date means the value is not set.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

    Partial Public Class ExportToXMLPam

#Region "NaplnOsobneUdajeRLFO 2023 text"

        ''' <summary>
        ''' 1.časť naplnenie osobných údajov zamestnanca na prihlášku alebo zmenu
        ''' </summary>
        ''' <param name="lPrihlaskaZmena"></param>
        Private Sub NaplnOsobneUdajeRLFOText2023(ByRef lPrihlaskaZmena As String)

            ' Without an insurer on the employee the method returns before writing anything, so
            ' none of the elements below appear and no warning is recorded.
            If lAktualnyZamestnanec.SocPoistovna Is Nothing Then Exit Sub

            ' Name of the wrapper element: "identFODoplZmena" when the argument is exactly
            ' "zmena", and "identFODopl" for any other value.
            Dim lIdent As String

            ' The comparison is case-sensitive, so "Zmena" would get the application element name.
            ' Further down, only the exact value "prihlaska" takes the application branch; every
            ' other value takes the change branch.
            If lPrihlaskaZmena = "zmena" Then
                lIdent = "identFODoplZmena"
            Else
                lIdent = "identFODopl"
            End If

            ' For a Hromadna report with AnalytickeZmeny set, the whole identification block is
            ' skipped. The address block below is still written for foreigners, because it sits
            ' outside this If.
            If lAktualnyRLFO.TypRLFO = enumTypRLFO.Hromadna AndAlso lAktualnyRLFO.AnalytickeZmeny = True Then
                'zamestnanec nepodlieha lebo sa OSVČ nechodil poistiť
            Else
                'prihláška plná aj skrátená

                lXml.StartElementText(lIdent)
                ' The next four foreigner-only checks write their element when the value exists.
                ' The two required ones, birthplace and citizenship, add a warning to lInfoList
                ' instead when the value is missing.
                If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                    lXml.ElementHodnotaText("rodPriezvisko", lAktualnyZamestnanec.RodnePriezvisko)
                End If
                If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                    If lAktualnyZamestnanec.MiestoNarodenia IsNot Nothing Then
                        lXml.ElementHodnotaText("miestoNarodenia", lAktualnyZamestnanec.MiestoNarodenia.NazovObce)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: MiestoNarodenia!", String.Format("{0} doplňte miesto narodenia zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If
                End If
                If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                    If lAktualnyZamestnanec.StatObcianstvo IsNot Nothing Then
                        lXml.ElementHodnotaText("statP", lAktualnyZamestnanec.StatObcianstvo.Skratka2)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Štátne občianstvo!", String.Format("{0} doplňte štátne občianstvo zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If
                End If
                If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                    If lAktualnyZamestnanec.StatNarodenia IsNot Nothing Then
                        lXml.ElementHodnotaText("statNarodenia", lAktualnyZamestnanec.StatNarodenia.Skratka2)
                    ElseIf lAktualnyZamestnanec.StatObcianstvo IsNot Nothing Then
                        ' Country of birth falls back to the citizenship country. If both are
                        ' missing, no statNarodenia element is written and no extra warning is
                        ' added here; the citizenship warning above already covers it.
                        lXml.ElementHodnotaText("statNarodenia", lAktualnyZamestnanec.StatObcianstvo.Skratka2)        'Odfintene k 2101 00cv existuje index pre element statObcianstvo
                    End If
                End If
                If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                    ' The Pohlavie enum value is written as its integer, for example a member with
                    ' value 2 becomes "2".
                    lXml.ElementHodnotaText("pohlavie", CInt(lAktualnyZamestnanec.Pohlavie).ToString)
                End If
                ' zamSUcastou and par7ods2 are always written, as "1" or "0". This holds whether
                ' or not the employee is a foreigner.
                If lAktualnyZamestnanec.PamKmenParametre.ZamestnanecStatutar50perc = True Then
                    lXml.ElementHodnotaText("zamSUcastou", "1")
                Else
                    lXml.ElementHodnotaText("zamSUcastou", "0")
                End If
                If lAktualnyZamestnanec.PamKmenParametre.DochodcaZrazky = True Then
                    lXml.ElementHodnotaText("par7ods2", "1")             '1
                Else
                    lXml.ElementHodnotaText("par7ods2", "0")             '1
                End If
                ' obecPolicajt is written only as "1", and only when both the insurer flag and the
                ' employment flag are True. Otherwise the element is left out rather than written
                ' as "0".
                If lAktualnyZamestnanec.SocPoistovna.MaObecnuPoliciu = True Then
                    If lAktualnyPracovnyPomer.Parametre.ObecPolicajt = True Then
                        lXml.ElementHodnotaText("obecPolicajt", "1")
                    End If
                End If
                ' The null-conditional makes a missing DruhZamestnania compare as not equal to
                ' "000", so zecPomer is then left out instead of raising an error.
                If lAktualnyPracovnyPomer.DruhZamestnania?.DruhZamestnania = "000" Then
                    Select Case lAktualnyPracovnyPomer.TypPracovnehoPomeru

                        Case EnumPracovnyPomerTyp.DohodaOdovzdaniPrace
                            lXml.ElementHodnotaText("zecPomer", "4")                    '4 Dohoda o odovzdaní práce   zec1!, (staré cis ZEC-a)
                        Case EnumPracovnyPomerTyp.DohodaVykonuPrace
                            lXml.ElementHodnotaText("zecPomer", "2")           'dohoda o vykone práce    zec!3
                        Case EnumPracovnyPomerTyp.DohodaNajme
                            lXml.ElementHodnotaText("zecPomer", "3")           'dohoda o najme bytu zec3
                        Case EnumPracovnyPomerTyp.PracovnyPomer
                            lXml.ElementHodnotaText("zecPomer", "1")           'pracovný pomer zec4
                        ' Any employment type not listed above gets the same code "2" as
                        ' DohodaVykonuPrace.
                        Case Else
                            lXml.ElementHodnotaText("zecPomer", "2")
                    End Select

                End If

                ' Closes the element opened with lIdent. That is "identFODopl" or
                ' "identFODoplZmena" depending on the argument.
                lXml.EndElement()           '/identFODopl

            End If

            ' The address block is written only for foreigners without Slovak residence. Unlike
            ' the block above, it is not affected by the Hromadna/AnalytickeZmeny skip.
            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then

                lXml.StartElementText("adresa")

                ' With no postal address, an empty "adresa" element is still written, plus one
                ' warning. Without an address, no per-field warnings are added.
                If lAktualnyZamestnanec.PostovaAdresa IsNot Nothing Then

                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Ulica) Then
                        lXml.ElementHodnotaText("ulica", lAktualnyZamestnanec.PostovaAdresa.Ulica)
                    End If
                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Supisne) Then
                        lXml.ElementHodnotaText("supCislo", lAktualnyZamestnanec.PostovaAdresa.Supisne)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Súpisné číslo!", String.Format("{0} doplňte súpisné číslo bydliska zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If
                    ' A missing orientation number raises a warning only when a street is filled
                    ' in. Addresses without a street, which have only a registry number, pass
                    ' silently.
                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Orientacne) Then
                        lXml.ElementHodnotaText("oCislo", lAktualnyZamestnanec.PostovaAdresa.Orientacne)
                    Else
                        If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Ulica) Then   'ak je vyplnena ulica aj oznacujeme ako chybany udaj
                            lInfoList.PridajRiadok("Nevyplnený údaj: Orientačné číslo!", String.Format("{0} doplňte orientačné číslo bydliska zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                        End If
                    End If
                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Mesto) Then
                        lXml.ElementHodnotaText("obec", lAktualnyZamestnanec.PostovaAdresa.Mesto)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Obec!", String.Format("{0} doplňte obec bydliska zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If
                    ' Only spaces are stripped, for example "123 45" becomes "12345". An empty
                    ' string still produces an empty psc element, because only Nothing is tested.
                    If Not IsNothing(lAktualnyZamestnanec.PostovaAdresa.PSC) Then
                        lXml.ElementHodnotaText("psc", lAktualnyZamestnanec.PostovaAdresa.PSC.Replace(" ", String.Empty))
                    End If
                    ' The country uses the Skratka2 code of the linked state record, the same
                    ' field used above for citizenship and country of birth.
                    If lAktualnyZamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                        lXml.ElementHodnotaText("stat", lAktualnyZamestnanec.PostovaAdresa.Stat.Skratka2)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Štát bydliska!", String.Format("{0} doplňte štát bydliska zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If


                Else
                    lInfoList.PridajRiadok("Nevyplnený údaj: Adresa zamestnanca!", String.Format("{0} doplňte adresu zamestnanca.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                End If

                lXml.EndElement()           '/adresa

            End If

            ' Holds the category record that was chosen. Both branches use it later to decide
            ' whether the OOP notification dates apply.
            Dim druhZamest As tcisDruhRLFO

            ' Only the exact text "prihlaska" takes the application branch. The two elements
            ' opened here stay open for the three work elements written after the If, and are
            ' closed at the end of the method.
            If lPrihlaskaZmena = "prihlaska" Then

                lXml.StartElementText("typPoistPrihl")
                lXml.StartElementText("zecPrihl")

                ' Category lookup order: the report's own DruhRLFO first, then the one on the
                ' employment parameters, then a plain "ZEC" default. The typZec attribute is
                ' written right after the start tag, before any child element.
                If lAktualnyRLFO.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)
                    druhZamest = lAktualnyRLFO.DruhRLFO
                ElseIf lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    druhZamest = lAktualnyPracovnyPomer.Parametre.DruhRLFO
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
                    ' The default record is looked up in uow by its TypZamestnancaSP value "ZEC".
                    ' The criteria text is built with NameOf, so renaming the property keeps the
                    ' criteria in step.
                    druhZamest = uow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(druhZamest.TypZamestnancaSP)), "ZEC"))
                End If

                ' The ucet element is written only when an account with a non-Nothing IBAN exists.
                ' The iban child also needs BankUstav, so an account without a bank gives an empty
                ' ucet element.
                If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                    If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                        lXml.StartElementText("ucet")
                        If IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet) = False Then
                            If IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav) = False Then
                                If IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN) = False Then
                                    lXml.ElementHodnotaText("iban", lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN)
                                End If
                            End If
                            'Prerobene z toho dôvodu, že wwwka vráti schému ešte pred zapísaní elementu
                            lXmlIndexUcet += 1
                        End If
                        lXml.EndElement()
                    End If
                End If
                ' The insurance start date is always written in this branch, even if it is still
                ' the default Date. It is not checked for being unset like the other dates are.
                lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))                                  'dátum vzniku poistenia

                ' datVznikPV needs both a set legal-relation date and DruhZamestnania "009". Any
                ' other employment kind omits it even when the date exists.
                If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> #12:00:00 AM# Then
                    If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then 'až od 2022** od 2023 prác.pomer(tiež dohoda)
                        lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"))                              'dátum vzniku pracovnej činnosti PP -zec dohoda (nie po prerušení...)?
                    End If
                End If

                ' Two lists select the same OOP output: first the textual category code, then its
                ' numeric code. Both tests are substring searches on the comma-joined text, so a
                ' code matches if it appears anywhere in that text. In an application, each
                ' notification date is written whenever it is set, with no recency filter.
                If "ZECD1,ZECD1N,ZECD2,ZECD2N,ZECD3,ZECD3N,ZECDVSP".Contains(druhZamest.TypZamestnancaSP) Then

                    If lAktualnyPracovnyPomer.OznUplatnenieOOP <> #12:00:00 AM# Then
                        lXml.ElementHodnotaText("datOznUplatnOop", lAktualnyPracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                    End If

                    If lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP <> #12:00:00 AM# Then
                        lXml.ElementHodnotaText("datOznUkoncUplatnOop", lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                    End If

                ElseIf "11,12,19,20,21,22".Contains(druhZamest.TypZamestnancaSPcislo.ToString) Then
                    If lAktualnyPracovnyPomer.OznUplatnenieOOP <> #12:00:00 AM# Then
                        lXml.ElementHodnotaText("datOznUplatnOop", lAktualnyPracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                    End If

                    If lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP <> #12:00:00 AM# Then
                        lXml.ElementHodnotaText("datOznUkoncUplatnOop", lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                    End If
                End If

            Else

                '------------------------------------ZMENY
                lXml.StartElementText("typPoistZmena")
                ' The change branch repeats the category fallback and account output of the
                ' application branch. Only the OOP dates are filtered by age here.
                lXml.StartElementText("zecZmena")


                ' Same three-step fallback as in the application branch. The last step uses the
                ' same "ZEC" lookup in uow.
                If lAktualnyRLFO.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)
                    druhZamest = lAktualnyRLFO.DruhRLFO
                ElseIf lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    druhZamest = lAktualnyPracovnyPomer.Parametre.DruhRLFO
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
                    druhZamest = uow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(druhZamest.TypZamestnancaSP)), "ZEC"))
                End If

                ' Same account rule as in the application branch: an IBAN is needed for ucet, and
                ' a bank is needed for the iban child.
                If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                    If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                        lXml.StartElementText("ucet")
                        If IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet) = False Then
                            If IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav) = False Then
                                If IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN) = False Then
                                    lXml.ElementHodnotaText("iban", lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN)
                                End If
                            End If
                        End If
                        lXml.EndElement()
                    End If
                End If
                ' The same Hromadna/AnalytickeZmeny condition as at the top of the method
                ' suppresses the OOP dates in a change. The category element and account above are
                ' still written.
                If lAktualnyRLFO.TypRLFO = enumTypRLFO.Hromadna AndAlso lAktualnyRLFO.AnalytickeZmeny = True Then
                    'zamestnanec nepodlieha lebo sa OSVČ nechodil poistiť
                Else
                    ' Cutoff for a start notification to count as recent. For example, with today
                    ' the 10th, the cutoff is the 7th, so a date on the 8th is written and one on
                    ' the 7th is not.
                    Dim lAktualny As Date = Today.AddDays(-3)

                    If "ZECD1,ZECD1N,ZECD2,ZECD2N,ZECD3,ZECD3N,ZECDVSP".Contains(druhZamest.TypZamestnancaSP) Then

                        ' Only notifications dated after the three-day cutoff are repeated in a
                        ' change. Older ones are assumed to be already reported and are left out.
                        If lAktualnyPracovnyPomer.OznUplatnenieOOP <> #12:00:00 AM# AndAlso lAktualnyPracovnyPomer.OznUplatnenieOOP > lAktualny Then
                            lXml.ElementHodnotaText("datOznUplatnOop", lAktualnyPracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                        End If

                        ' DateDiff counts days from the end-notification date to today. A date 5
                        ' days ago gives 5 and is written, while one 10 days ago gives 10 and is
                        ' skipped. A future date gives a negative number and is always written.
                        If lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP <> #12:00:00 AM# AndAlso DateDiff(DateInterval.Day, lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP, Today) < 9 Then
                            lXml.ElementHodnotaText("datOznUkoncUplatnOop", lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                        End If

                    ElseIf "11,12,19,20,21,22".Contains(druhZamest.TypZamestnancaSPcislo.ToString) Then

                        ' Same three-day rule, applied to the categories chosen by numeric code.
                        If lAktualnyPracovnyPomer.OznUplatnenieOOP <> #12:00:00 AM# AndAlso lAktualnyPracovnyPomer.OznUplatnenieOOP > lAktualny Then
                            lXml.ElementHodnotaText("datOznUplatnOop", lAktualnyPracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                        End If

                        ' Same under-9-days rule for the end notification in the numeric-code
                        ' categories.
                        If lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP <> #12:00:00 AM# AndAlso DateDiff(DateInterval.Day, lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP, Today) < 9 Then
                            lXml.ElementHodnotaText("datOznUkoncUplatnOop", lAktualnyPracovnyPomer.OznUkoncUplatnenieOOP.ToString("dd.MM.yyyy"), True)
                        End If
                    End If

                End If
                '---------------------------------
            End If

            ' The null-conditional on Parametre sends a missing parameter record to the warning
            ' branch instead of throwing.
            If Not String.IsNullOrEmpty(lAktualnyPracovnyPomer.Parametre?.MiestoVykonuPrace) Then
                lXml.ElementHodnotaText("miestoVykonuPrace", lAktualnyPracovnyPomer.Parametre.MiestoVykonuPrace, True)            ' miesto výkonu práce z PP parameter EO
            Else
                lInfoList.PridajRiadok("Nevyplnený údaj: Miesto výkonu práce!", String.Format("{0} doplňte miesto výkonu práce.", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
            End If    'miesto výkonu práce

            ' The Kod of the linked ISCO-08 record is written as the kind of work. Without that
            ' record only a warning is added.
            If lAktualnyPracovnyPomer.StatisISCO08 IsNot Nothing Then
                lXml.ElementHodnotaText("druhVykonavanejPrace", lAktualnyPracovnyPomer.StatisISCO08.Kod, True)                   'druh vykonávanej práce  z PP EO
            Else
                lInfoList.PridajRiadok("Nevyplnený údaj: Druh vykonávanie práce!", String.Format("{0} doplňte druh výkonávanej práce (štatistika).", lAktualnyZamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
            End If        'druh vykonávanej práce

            ' For DruhZamestnania "000" the contracted hours are written with up to two decimals
            ' and a dot separator. For example, 37.5 formats as "37,5" under a comma-decimal
            ' culture and is written as "37.5".
            If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "000" Then
                lXml.ElementHodnotaText("rozsahPracovnehoCasu", lAktualnyPracovnyPomer.Parametre.UvazokHodin.ToString("#.##").Replace(",", "."), True)       'dohaEO až od 2022 opäť od 2023 prác.pomer(tiež dohoda)
            Else
                ' Every other employment kind gets the fixed value 99.99, formatted the same way.
                lXml.ElementHodnotaText("rozsahPracovnehoCasu", 99.99D.ToString("#.##").Replace(",", "."), True)      '00 vo všetkých ostatných pracovných pomeroch
            End If

            ' These two closes balance the two elements opened at the start of the application or
            ' change branch. Together with the early return, they keep the nesting even on every
            ' path that writes anything.
            lXml.EndElement()                       '/pracovnaCinnost

            lXml.EndElement()                       '/zecdoplnUdajZmena,   polozkaRLFO

        End Sub


#End Region


#Region "RLFO_Prerusenie text 2023"

        ''' <summary>
        ''' Writes the "prerusenie" block for lAktualnyRLFO from its interruption start and end
        ''' dates. Nothing is written when neither date is set.
        ''' </summary>
        Private Sub RLFO_PrerusenieText2023(rlfoType As String)

            ' pocetZmien is a shared field used as a bit mask: 1 means the start date is set, 2
            ' means the end date is set. It is reset here so a previous employee's value does not
            ' carry over.
            pocetZmien = 0

            ' Worked values: start only gives 1, end only gives 2, both give 1 + 2 = 3.
            If lAktualnyRLFO.DatumVznikuPrerusenia <> #12:00:00 AM# Then
                pocetZmien = 1
            End If
            If lAktualnyRLFO.DatumZanikuPrerusenia <> #12:00:00 AM# Then
                pocetZmien = pocetZmien + 2
            End If

            ' When the value is 0, no interruption element is written at all, not even an empty
            ' wrapper.
            If pocetZmien > 0 Then

                lXml.StartElementText("prerusenie")

                lXml.StartElementText("typPoistPrerus")
                lXml.StartElementText("zecPrerus")
                ' Same three-step category fallback as in the other sections. Here there is no
                ' lookup of a record, so only the "ZEC" text is written.
                If lAktualnyRLFO.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)
                ElseIf lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
                End If

                ' Value 1 means a start only: one vznikPrerus element with the start date and,
                ' when present, the reason code. A missing reason gives a warning, but the element
                ' is still written.
                If pocetZmien = 1 Then
                    lXml.StartElementText("vznikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPrerusenia.ToString("dd.MM.yyyy"))
                    If lAktualnyRLFO.DovodPrerusenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lAktualnyRLFO.DovodPrerusenia.Kod) Then
                        lXml.ZapisAtributElementText(String.Empty, "dovod", String.Empty, lAktualnyRLFO.DovodPrerusenia.Kod)
                    Else  'Len konstatovanie, že chýba Dôvod prerušenia
                        lInfoList.PridajRiadok("Chýba vyplnený dôvod prerušenia!", String.Format("{0} doplňte dôvod prerušenia v RLFO.", lAktualnyRLFO.Zamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If

                    lXml.EndElement()

                End If

                ' Value 3 puts the start and end elements inside vznik_zanikPrerus. Value 2 falls
                ' to the ElseIf and writes only zanikPrerus. The order of these tests keeps 3 from
                ' also matching the "> 1" case.
                If pocetZmien > 2 Then
                    lXml.StartElementText("vznik_zanikPrerus")
                    lXml.StartElementText("vznikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPrerusenia.ToString("dd.MM.yyyy"))
                    If lAktualnyRLFO.DovodPrerusenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lAktualnyRLFO.DovodPrerusenia.Kod) Then
                        lXml.ZapisAtributElementText(String.Empty, "dovod", String.Empty, lAktualnyRLFO.DovodPrerusenia.Kod)
                    Else  'Len konstatovanie, že chýba Dôvod prerušenia
                        lInfoList.PridajRiadok("Chýba vyplnený dôvod prerušenia!", String.Format("{0} doplňte dôvod prerušenia v RLFO.", lAktualnyRLFO.Zamestnanec.CeleMenoBezFunkcie), EnumObrazok.udalosti)
                    End If
                    lXml.EndElement()
                    lXml.StartElementText("zanikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPrerusenia.ToString("dd.MM.yyyy"))
                    lXml.EndElement()
                    lXml.EndElement()
                ElseIf pocetZmien > 1 Then  'zanik
                    lXml.StartElementText("zanikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPrerusenia.ToString("dd.MM.yyyy"))
                    lXml.EndElement()
                End If
                ' The three closes match the zecPrerus, typPoistPrerus and prerusenie elements
                ' opened above, in reverse order.
                lXml.EndElement()   '/zecPrerus
                lXml.EndElement()           '/typPoistPrerus

                lXml.EndElement()   '<prerusenie>
            End If

        End Sub

#End Region

#Region "RLFO_Odhlaska text 2023"

        ''' <summary>
        ''' Writes the "odhlaska" block. rlfoType decides which child element appears inside
        ''' typPoistOdhl. The tests compare against distinct codes, so at most one child is written,
        ''' and an unknown code leaves typPoistOdhl empty.
        ''' </summary>
        Private Sub RLFO_OdhlaskaText2023(rlfoType As String)

            lXml.StartElementText("odhlaska")
            lXml.StartElementText("typPoistOdhl")

            ' "OD_ZEC" writes zecPPOdhl with a zanik element that holds both the insurance start
            ' and end dates. Each date is written only when it is set.
            If rlfoType = "OD_ZEC" Then

                lXml.StartElementText("zecPPOdhl")      'INT 1 zamestnanec v PP

                If lAktualnyRLFO.DruhRLFO IsNot Nothing Then        '<-----+
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)       'INT 1
                ElseIf lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)      'INT 1
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")      'INT 1
                End If
                lXml.StartElementText("zanik")
                If lAktualnyRLFO.DatumVznikuPoistenia <> #12:00:00 AM# Then
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
                End If
                If lAktualnyRLFO.DatumZanikuPoistenia <> #12:00:00 AM# Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
                End If
                lXml.EndElement()           '</zanik

                lXml.EndElement()           '</zecPPOdhl>
            End If      'OD_ZEC

            ' "OD_ZECDX" writes zecDOdhl, whose zanik element holds only the end date. The
            ' category default here is "ZECD2" instead of "ZEC".
            If rlfoType = "OD_ZECDX" Then

                lXml.StartElementText("zecDOdhl")      'INT 4 ZECD dohoda DxN != x a nie xB zamestnanec v dohode

                If lAktualnyRLFO.DruhRLFO IsNot Nothing Then        '<-----+
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)       'INT 4
                ElseIf lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)      'INT 4
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2")
                End If
                lXml.StartElementText("zanik")
                If lAktualnyRLFO.DatumZanikuPoistenia <> #12:00:00 AM# Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
                End If
                lXml.EndElement()   '</zanik>

                ' datVznikPV needs a set legal-relation date and either DruhZamestnania "009" or
                ' the PracovnyPomer type. It is written after zanik, inside zecDOdhl.
                If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> #12:00:00 AM# Then 'až od 2022 iba pre ZECD/ZECDN
                    If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.PracovnyPomer Then
                        lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"))
                    End If
                End If

                lXml.EndElement()    '</zecDOdhl>
            End If     'OD_ZECDX

            ' "OD_ZECxB" produces the same zecDOdhl structure as "OD_ZECDX". The only difference
            ' is the fallback typZec value below.
            If rlfoType = "OD_ZECxB" Then

                lXml.StartElementText("zecDOdhl")      'INT 4 ZECasDOdhl - zamestnancov v dohodách - DxB

                If lAktualnyRLFO.DruhRLFO IsNot Nothing Then        '<-----+
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)       'INT 4
                ElseIf lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)      'INT 4
                Else
                    ' With no category on either record, typZec is written as three spaces rather
                    ' than as a code.
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "   ")      'INT 4  'ak nevyhovuje, že xD nie je príjemca, tak môžeme dať prázdny  'B - mandant
                End If

                lXml.StartElementText("zanik")
                If lAktualnyRLFO.DatumZanikuPoistenia <> #12:00:00 AM# Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
                End If
                lXml.EndElement()    '</zanik>

                If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> #12:00:00 AM# Then
                    If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.PracovnyPomer Then
                        lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"))
                    End If
                End If

                lXml.EndElement()   '</zecDOdhl>
            End If       'OD_ZECxB

            ' "ODN_ZEC" and "OD_ZECDN" share zecNPOdhl. This element has no typZec attribute and
            ' carries only the start and end dates in zanik.
            If rlfoType = "ODN_ZEC" Or rlfoType = "OD_ZECDN" Then

                lXml.StartElementText("zecNPOdhl")      '2 zamestnanca v prac.pomere

                lXml.StartElementText("zanik")
                If lAktualnyRLFO.DatumVznikuPoistenia <> #12:00:00 AM# Then
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
                End If
                If lAktualnyRLFO.DatumZanikuPoistenia <> #12:00:00 AM# Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
                End If
                lXml.EndElement()

                lXml.EndElement()   '</zecNPOdhl>
            End If   '<- END POR

            ' Closes typPoistOdhl and odhlaska. These two are always written, even when rlfoType
            ' matched none of the codes above.
            lXml.EndElement()   '/typPoistOdhl

            lXml.EndElement()   '/odhlaska

        End Sub

#End Region

    End Class

End Namespace
