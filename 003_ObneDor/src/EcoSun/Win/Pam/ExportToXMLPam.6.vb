' Writes sections of the XML export for the social insurer through the shared writer lXml. The
' sections cover one employee's identification, registration, change, interruption, deregistration
' and cancellation, plus the header and footer of the batch document. The per-employee methods
' read the current record from class fields: lAktualnyZamestnanec, lAktualnyPracovnyPomer and
' lAktualnyRLFO. Missing data does not stop the export; the element is left out and a warning or
' error row is added to lInfoList. Every StartElementText must be balanced by an EndElement in
' reverse order, so each branch closes exactly what it opened.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam


#Region "RLFO po 1.1. 2021"

        ''' <summary>
        ''' Writes the identification block, the optional address and then either the typPoistPrihl
        ''' or the typPoistZmena part, all under whatever element the caller has open. The method
        ''' returns before writing anything when the employee has no SocPoistovna, because the
        ''' obecPolicajt check below reads a property of that insurer.
        ''' </summary>
        Private Sub NaplnOsobneUdajeRLFOText2021(ByRef lPrihlaskaZmena As String)
            If lAktualnyZamestnanec.SocPoistovna Is Nothing Then
                Exit Sub
            End If

            Dim lIdentifikaciaFO As String

            ' Only the exact value "zmena" selects identFODoplZmena, and the later branch tests
            ' only for "prihlaska". For example, "prihlaska" gives identFODopl with typPoistPrihl,
            ' and "zmena" gives identFODoplZmena with typPoistZmena.
            If lPrihlaskaZmena = "zmena" Then
                lIdentifikaciaFO = "identFODoplZmena"
            Else
                lIdentifikaciaFO = "identFODopl"
            End If

            lXml.StartElementText(lIdentifikaciaFO)

            ' The rodPriezvisko, miestoNarodenia, statP, statNarodenia and pohlavie elements are
            ' written only for employees flagged CudzinecBezPobytuSR. For every other employee the
            ' block holds only the flag elements below it.
            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                lXml.ElementHodnotaText("rodPriezvisko", lAktualnyZamestnanec.RodnePriezvisko)
            End If

            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                If lAktualnyZamestnanec.MiestoNarodenia IsNot Nothing Then
                    lXml.ElementHodnotaText("miestoNarodenia", lAktualnyZamestnanec.MiestoNarodenia.NazovObce)
                Else
                    ' A missing birthplace does not abort the export. The element is skipped and a
                    ' warning naming the employee is added, so the user can fill in the value and
                    ' export again.
                    lInfoList.PridajRiadok("Nevyplnený údaj: MiestoNarodenia!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte miesto narodenia zamestnanca.", enumObrazok.Warning)
                End If
            End If

            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                If lAktualnyZamestnanec.StatObcianstvo IsNot Nothing Then
                    lXml.ElementHodnotaText("statP", lAktualnyZamestnanec.StatObcianstvo.Skratka2)
                Else
                    lInfoList.PridajRiadok("Nevyplnený údaj: Štátne občianstvo!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte štátne občianstvo zamestnanca.", enumObrazok.Warning)
                End If
            End If

            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                If lAktualnyZamestnanec.StatNarodenia IsNot Nothing Then
                    lXml.ElementHodnotaText("statNarodenia", lAktualnyZamestnanec.StatNarodenia.Skratka2)
                Else
                    ' When no StatNarodenia is set, the two-letter code of the citizenship state
                    ' is written as the state of birth.
                    lXml.ElementHodnotaText("statNarodenia", lAktualnyZamestnanec.StatObcianstvo.Skratka2)
                End If
            End If

            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                ' The sex is written as the underlying integer value of the Pohlavie enum, not as
                ' its name.
                lXml.ElementHodnotaText("pohlavie", CInt(lAktualnyZamestnanec.Pohlavie).ToString)
            End If

            ' zamSUcastou and par7ods2 are written as "1" or "0" for every employee. Unlike the
            ' foreigner-only elements, these never disappear.
            If lAktualnyZamestnanec.PamKmenParametre.ZamestnanecStatutar50perc Then
                lXml.ElementHodnotaText("zamSUcastou", "1")
            Else
                lXml.ElementHodnotaText("zamSUcastou", "0")
            End If

            If lAktualnyZamestnanec.PamKmenParametre.DochodcaZrazky Then
                lXml.ElementHodnotaText("par7ods2", "1")
            Else
                lXml.ElementHodnotaText("par7ods2", "0")
            End If

            ' obecPolicajt appears only when the employee's insurer has MaObecnuPoliciu set. Its
            ' value then comes from the ObecPolicajt parameter of the employment relation.
            If lAktualnyZamestnanec.SocPoistovna.MaObecnuPoliciu Then
                If lAktualnyPracovnyPomer.Parametre.ObecPolicajt Then
                    lXml.ElementHodnotaText("obecPolicajt", "1")
                Else
                    lXml.ElementHodnotaText("obecPolicajt", "0")
                End If
            End If

            ' zecPomer is skipped when the DruhZamestnania code is "009". If DruhZamestnania is
            ' missing, ?. yields Nothing, which VB string comparison treats as an empty string, so
            ' the test is true and zecPomer is written.
            If lAktualnyPracovnyPomer.DruhZamestnania?.DruhZamestnania <> "009" Then
                ' Maps the relation type to the zecPomer code: DPP to 1, DPC to 2, DOPPVV to 3 and
                ' POSPP to 4. Any other type falls back to 2.
                Select Case lAktualnyPracovnyPomer.TypPracovnehoPomeru
                    Case EnumPracovnyPomerTyp.POSPP
                        lXml.ElementHodnotaText("zecPomer", "4")
                    Case EnumPracovnyPomerTyp.DPC
                        lXml.ElementHodnotaText("zecPomer", "2")
                    Case EnumPracovnyPomerTyp.DOPPVV
                        lXml.ElementHodnotaText("zecPomer", "3")
                    Case EnumPracovnyPomerTyp.DPP
                        lXml.ElementHodnotaText("zecPomer", "1")
                    Case Else
                        lXml.ElementHodnotaText("zecPomer", "2") 'pred rokom vytiahol text automaticky z prvej polozky ciselnika, co bolo 10. Teraz to davame na hodnotu 2
                End Select
            End If

            ' Closes the identification element before the address, so adresa is written as its
            ' sibling and not its child.
            lXml.EndElement()

            ' The address is written only for foreigners without residence. If PostovaAdresa is
            ' missing, an empty adresa element is still written, followed by a warning.
            If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                'adresa
                lXml.StartElementText("adresa")

                If lAktualnyZamestnanec.PostovaAdresa IsNot Nothing Then

                    ' The street is optional and is skipped silently. An absent oCislo raises a
                    ' warning only when a street is filled, so an address with neither a street
                    ' nor an orientation number gives no warning for either.
                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Ulica) Then
                        lXml.ElementHodnotaText("ulica", lAktualnyZamestnanec.PostovaAdresa.Ulica)
                    End If

                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Supisne) Then
                        lXml.ElementHodnotaText("supCislo", lAktualnyZamestnanec.PostovaAdresa.Supisne)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Súpisné číslo!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte súpisné číslo bydliska zamestnanca.", enumObrazok.Warning)
                    End If


                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Orientacne) Then
                        lXml.ElementHodnotaText("oCislo", lAktualnyZamestnanec.PostovaAdresa.Orientacne)
                    Else
                        If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Ulica) Then
                            lInfoList.PridajRiadok("Nevyplnený údaj: Orientačné číslo!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte orientačné číslo bydliska zamestnanca.", enumObrazok.Warning)
                        End If
                    End If


                    If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Mesto) Then
                        lXml.ElementHodnotaText("obec", lAktualnyZamestnanec.PostovaAdresa.Mesto)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Obec!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte obec bydliska zamestnanca.", enumObrazok.Warning)
                    End If

                    If Not IsNothing(lAktualnyZamestnanec.PostovaAdresa.PSC) Then
                        ' All spaces are removed from the postal code, so "123 45" is written as
                        ' "12345". An empty but non-null PSC is still written, as an empty
                        ' element.
                        lXml.ElementHodnotaText("psc", lAktualnyZamestnanec.PostovaAdresa.PSC.Replace(" ", String.Empty))
                    End If

                    If lAktualnyZamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                        lXml.ElementHodnotaText("stat", lAktualnyZamestnanec.PostovaAdresa.Stat.Skratka2)
                    Else
                        lInfoList.PridajRiadok("Nevyplnený údaj: Štát bydliska!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte štát bydliska zamestnanca.", enumObrazok.Warning)
                    End If
                Else
                    lInfoList.PridajRiadok("Nevyplnený údaj: Adresa zamestnanca!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte adresu zamestnanca.", enumObrazok.Warning)
                End If


                lXml.EndElement()
            End If

            ' The registration branch writes the typZec attribute, the optional account and the
            ' start dates inside zecPrihl.
            If lPrihlaskaZmena = "prihlaska" Then

                lXml.StartElementText("typPoistPrihl")
                lXml.StartElementText("zecPrihl")

                If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    ' typZec comes from the TypZamestnancaSP of the relation's DruhRLFO. When no
                    ' DruhRLFO is set, the fixed value "ZEC" is used.
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC") 'takto sme to povazovali rychlo pre spravny XML
                End If

                ' The ucet element is opened only when an account with an IBAN exists. Inside it,
                ' iban also requires BankUstav, so an account without BankUstav produces an empty
                ' ucet element. lXmlIndexUcet is advanced once for each ucet written in this
                ' branch.
                If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                    If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                        lXml.StartElementText("ucet")
                        If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                            If lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav IsNot Nothing Then

                                If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                                    lXml.ElementHodnotaText("iban", lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN)
                                End If
                            End If
                            lXmlIndexUcet += 1
                        End If
                        lXml.EndElement()
                    End If
                End If

                lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))


                ' Comparing a Date with Nothing compares it against the default Date value, so
                ' this test means "the date has been set". The datVznikPV element is then written
                ' only when the DruhZamestnania code is "009".
                If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing Then
                    If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
                        lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy")) 'pri vzniku iba
                    End If
                End If

                lXml.EndElement() 'zecPrihl

                lXml.EndElement() 'typPoistPrihl

            Else

                '----------------------------- zmena
                lXml.StartElementText("typPoistZmena")
                ' The change branch repeats the typZec and ucet logic of the registration branch.
                ' It writes no dates and leaves lXmlIndexUcet unchanged.
                lXml.StartElementText("zecZmena")

                If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC") 'takto sme to povazovali rychlo pre spravny XML
                End If


                If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                    If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                        lXml.StartElementText("ucet")
                        If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                            If lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav IsNot Nothing Then
                                If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                                    lXml.ElementHodnotaText("iban", lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN)
                                End If
                            End If
                        End If
                        lXml.EndElement()
                    End If
                End If

                lXml.EndElement() 'zecZmena
                lXml.EndElement() 'typPoistZmena
            End If

        End Sub

        ''' <summary>
        ''' Builds pocetZmien as a bit sum of the two interruption dates: 1 if the start is set,
        ''' plus 2 if the end is set. The result is 0 when neither is set, 1 for start only, 2 for
        ''' end only and 3 for both. pocetZmien is a class field, so its value remains after the
        ''' call.
        ''' </summary>
        Private Sub RLFO_PrerusenieText2021(rlfoType As String)
            pocetZmien = 0

            If lAktualnyRLFO.DatumVznikuPrerusenia <> Nothing Then
                pocetZmien = 1
            End If

            If lAktualnyRLFO.DatumZanikuPrerusenia <> Nothing Then
                pocetZmien += 2
            End If

            ' When neither date is set, nothing is written and the caller's open element is left
            ' untouched.
            If pocetZmien > 0 Then

                lXml.StartElementText("prerusenie")

                lXml.StartElementText("typPoistPrerus")
                lXml.StartElementText("zecPrerus")
                If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC") 'takto sme to povazovali rychlo pre spravny XML
                End If

                ' Only a start date is set (value 1), so only vznikPrerus is written. It carries
                ' the start date and, when available, the dovod code as attributes.
                If pocetZmien = 1 Then
                    lXml.StartElementText("vznikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPrerusenia.ToString("dd.MM.yyyy"))
                    ' dovod is written only when DovodPrerusenia exists and has a non-empty Kod.
                    ' Otherwise a warning is added that names the employee through
                    ' lAktualnyRLFO.Zamestnanec.
                    If lAktualnyRLFO.DovodPrerusenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lAktualnyRLFO.DovodPrerusenia.Kod) Then
                        lXml.ZapisAtributElementText(String.Empty, "dovod", String.Empty, lAktualnyRLFO.DovodPrerusenia.Kod)
                    Else
                        lInfoList.PridajRiadok("Chýba vyplnený dôvod prerušenia!", $"{lAktualnyRLFO.Zamestnanec.CeleMenoBezFunkcie} doplňte dôvod prerušenia v RLFO.", enumObrazok.Warning)
                    End If
                    lXml.EndElement()
                End If


                ' Value 3 means both dates are set. Their elements are then wrapped in
                ' vznik_zanikPrerus, with vznikPrerus first and zanikPrerus second.
                If pocetZmien > 2 Then
                    lXml.StartElementText("vznik_zanikPrerus")

                    lXml.StartElementText("vznikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPrerusenia.ToString("dd.MM.yyyy"))
                    If lAktualnyRLFO.DovodPrerusenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lAktualnyRLFO.DovodPrerusenia.Kod) Then
                        lXml.ZapisAtributElementText(String.Empty, "dovod", String.Empty, lAktualnyRLFO.DovodPrerusenia.Kod)
                    Else
                        lInfoList.PridajRiadok("Chýba vyplnený dôvod prerušenia!", $"{lAktualnyRLFO.Zamestnanec.CeleMenoBezFunkcie} doplňte dôvod prerušenia v RLFO.", enumObrazok.Warning)
                    End If
                    lXml.EndElement()

                    lXml.StartElementText("zanikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPrerusenia.ToString("dd.MM.yyyy"))
                    lXml.EndElement()

                    lXml.EndElement()

                ElseIf pocetZmien > 1 Then

                    lXml.StartElementText("zanikPrerus")
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPrerusenia.ToString("dd.MM.yyyy"))
                    lXml.EndElement()

                End If

                'uzavieram elementy "prerusenie", "typPoistPrerus", "zecPrerus"
                lXml.EndElement() 'zecPrerus
                lXml.EndElement() 'typPoistPrerus
                lXml.EndElement() 'prerusenie

            End If
        End Sub

        ''' <summary>
        ''' Always opens odhlaska and typPoistOdhl and closes both at the end. The exact rlfoType
        ''' chooses the inner element: "OD_ZEC" gives zecPPOdhl, "OD_ZECDX" and "OD_ZECxB" give
        ''' zecDOdhl, and "ODN_ZEC" or "OD_ZECDN" give zecNPOdhl. Any other value leaves
        ''' typPoistOdhl empty.
        ''' </summary>
        Private Sub RLFO_OdhlaskaText2021(rlfoType As String)

            lXml.StartElementText("odhlaska")
            lXml.StartElementText("typPoistOdhl")
            If rlfoType = "OD_ZEC" Then
                lXml.StartElementText("zecPPOdhl")

                If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC") 'takto sme to povazovali rychlo pre spravny XML
                End If


                ' The zanik element carries the insurance start and end dates as attributes. Each
                ' attribute is added only when its date is set.
                lXml.StartElementText("zanik")

                If lAktualnyRLFO.DatumVznikuPoistenia <> Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
                End If

                If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
                End If

                lXml.EndElement()
                lXml.EndElement()
            End If

            'ODHLAŠKA ZÁVISLÁ ALEBO NEZÁVISLÁ CINN: Na tlačive RLFO sme zadali všetky skupiny pre dátum ukončenia 23.6.2021. Táto osoba nebola zárobkovo činná ako nezávislá ale každú skupinu sme zadali pre dátum 23.6.2021, tým nám to naskočí ako závislá aj ako nezávislá zárobkovo činná osoba. My chceme dať odhlášku, aby sa nám vystavil RLFO zo závislej zárobkovo činnej osoby. Aký dátum zániku sa má pri tejto odhláške zadať?.....Závislá v dňoch 17.6.2021 - 23.6.2021 (zadaný dátum zániku v RLFO), nezávislá od 24.6.2021, 23.6.2021 sa nepočíta do obdobia ako ZSVČ. V odhláške sa bude uvádzať obdobie 17.6.2021 - 23.6.2021, v priložke nebude sa tam uvádzať dátum 23.6.2021 pod zárobok.

            If rlfoType = "OD_ZECDX" Then
                ' The zecDOdhl variant puts only the end date on zanik. It then adds datVznikPV as
                ' a child element when the legal-relationship date is set and the relation is code
                ' "009" or DPP.
                lXml.StartElementText("zecDOdhl")

                If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    ' This branch falls back to "ZECD2" instead of "ZEC" when no DruhRLFO is set.
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2") 'takto sme to povazovali rychlo pre spravny XML
                End If


                lXml.StartElementText("zanik")
                If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))

                End If
                lXml.EndElement()

                If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing Then

                    ' Or evaluates both operands, so DruhZamestnania is read whenever the
                    ' legal-relationship date is set, even for a DPP relation.
                    If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.DPP Then
                        lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy")) 'pri vzniku iba

                    End If
                End If

                lXml.EndElement() 'zecDOdhl

            End If

            ' The OD_ZECxB branch writes the same structure as OD_ZECDX. The only difference is
            ' its fallback typZec value, which is three spaces.
            If rlfoType = "OD_ZECxB" Then
                lXml.StartElementText("zecDOdhl")

                If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "   ") 'takto sme to povazovali rychlo pre spravny XML
                End If


                lXml.StartElementText("zanik")
                If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))

                End If
                lXml.EndElement()

                If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing Then

                    If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.DPP Then
                        lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy")) 'pri vzniku iba

                    End If
                End If

                lXml.EndElement() 'zecDOdhl
            End If


            ' neskoro vytvorenie PP (nie ale po 25.9.2023 ) (ZECh)
            If rlfoType = "ODN_ZEC" Or rlfoType = "OD_ZECDN" Then

                ' zecNPOdhl carries no typZec attribute, only the zanik element with whichever of
                ' the two insurance dates are set.
                lXml.StartElementText("zecNPOdhl")

                lXml.StartElementText("zanik")

                If lAktualnyRLFO.DatumVznikuPoistenia <> Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
                End If

                If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then
                    lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
                End If

                lXml.EndElement()

                lXml.EndElement() 'zecNPOdhl

            End If

            ' Closes typPoistOdhl and then odhlaska, matching the two elements opened at the start
            ' whatever branch ran.
            lXml.EndElement()
            lXml.EndElement()
        End Sub

        ''' <summary>
        ''' Writes the cancellation as four nested elements (zruseniePrihlasky, typPoistZrus,
        ''' zecZrus, poistenie) and closes all four at the end.
        ''' </summary>
        Private Sub RLFO_ZruseniePrihlaseniaText2021(rlfoType As String)

            lXml.StartElementText("zruseniePrihlasky")

            lXml.StartElementText("typPoistZrus")
            lXml.StartElementText("zecZrus")

            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            Else
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC") 'takto sme to povazovali rychlo pre spravny XML
            End If
            lXml.StartElementText("poistenie")
            ' datVznikPoist is left out only when the legal-relationship date is set and the
            ' relation is code "009" or DPP. In every other case, including an unset
            ' legal-relationship date, it is written.
            If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing Then
                If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.DPP Then

                Else
                    lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))

                End If

            Else
                lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))

            End If

            lXml.ElementHodnotaText("datZruseniaPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
            ' Uses the inverse of the condition above. For a "009" or DPP relation with a
            ' legal-relationship date, poistenie carries datVznikPV instead of datVznikPoist.
            If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing Then
                If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.DPP Then
                    lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"))
                End If
            End If
            ' Closes poistenie, zecZrus, typPoistZrus and zruseniePrihlasky, in that order.
            lXml.EndElement()
            lXml.EndElement()
            lXml.EndElement()
            lXml.EndElement()
        End Sub

        ''' <summary>
        ''' Writes the batch document for the insurer: the employer header, then one block per
        ''' registration list in MainCollection, then the start of the issuance footer. The
        ''' per-record XML comes from HromadnyRLFO_XML_Text.
        ''' </summary>
        Private Sub HromadnyRLFOpreSPText()
            Dim lSocpoist As tSocPoistovna
            ' Looks up the insurer by the exact Nazov "Sociálna poisťovňa" through a parameterised
            ' criteria string. If no record matches, FindObject returns Nothing, which the check
            ' below handles.
            lSocpoist = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
            Dim lOrganizacia As tOrganizacia
            ' Reads the organisation's own record from the global settings. CType throws if
            ' AplikaciaData is not an AplikaciaDataEcosun.
            lOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

            lXml.StartElementText("zamestnavatel")

            lXml.StartElementText("identifikacia")

            ' variabilnySymbol is taken from the insurer's SpCisloPlatitela. If no insurer was
            ' found, the element is skipped and the user is asked to fill in the value in the
            ' insurer list.
            If lSocpoist IsNot Nothing Then
                lXml.ElementHodnotaText("variabilnySymbol", lSocpoist.SpCisloPlatitela)
            Else
                lInfoList.PridajRiadok("Nie je vyplnené IČZ!", "V číselníku Sociálnej poisťovni vyplňte IČZ.", enumObrazok.Warning)
            End If

            lXml.StartElementText("identifikator")
            ' The tax ID is trimmed of surrounding whitespace and is the only child of
            ' identifikator.
            lXml.ElementHodnotaText("dic", lOrganizacia.DIC.Trim())

            lXml.EndElement()

            If lOrganizacia IsNot Nothing Then
                lXml.ElementHodnotaText("nazov", lOrganizacia.Nazov)
            End If

            lXml.EndElement()


            ' The fOsoba block is written only for an employer that is a natural person and has a
            ' linked FyzickaOsoba record.
            If lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický AndAlso lOrganizacia.FyzickaOsoba IsNot Nothing Then
                lXml.StartElementText("fOsoba")

                If Not String.IsNullOrEmpty(lOrganizacia.FyzickaOsoba.RodneCislo) Then
                    lXml.ElementHodnotaText("rc", lOrganizacia.FyzickaOsoba.RodneCislo.Trim())
                Else
                    lInfoList.PridajRiadok("Zamestnávateľ FO nemá vyplnené RČ", "Vyplňte RČ zamestnávateľa.", enumObrazok.Warning)
                End If

                ' meno is written only together with priezvisko, so a first name without a surname
                ' is skipped.
                If Not String.IsNullOrEmpty(lOrganizacia.FyzickaOsoba.Priezvisko) Then

                    lXml.ElementHodnotaText("priezvisko", lOrganizacia.FyzickaOsoba.Priezvisko)
                    lXml.ElementHodnotaText("meno", lOrganizacia.FyzickaOsoba.Meno)
                End If


                If lOrganizacia.FyzickaOsoba.Titul IsNot Nothing Then
                    ' All dots are removed from the leading title, so "Ing." becomes "Ing".
                    lXml.ElementHodnotaText("titulPred", lOrganizacia.FyzickaOsoba.Titul?.Titul?.Replace(".", String.Empty))
                End If

                If lOrganizacia.FyzickaOsoba.TitulZa IsNot Nothing Then
                    lXml.ElementHodnotaText("titulZa", lOrganizacia.FyzickaOsoba.TitulZa.TitulZa)
                End If

                lXml.EndElement()


            End If

            lXml.EndElement()

            lXml.StartElementText("zoznamRLZec")
            lXml.StartElementText("regListyZec")
            ' A record whose relation lacks parameters or a DruhRLFO is skipped with an error row.
            ' A record with NeplateneVoľno absence is passed twice, first with True and then with
            ' False, so it contributes two blocks to regListyZec in that order.
            For Each lRegistracnyListFO As tPamRegistracnyListFO In MainCollection
                If lRegistracnyListFO.PracovnyPomer.Parametre Is Nothing OrElse lRegistracnyListFO.PracovnyPomer.Parametre.DruhRLFO Is Nothing Then
                    lInfoList.PridajRiadok($"Zamestananec {lRegistracnyListFO.PracovnyPomer.CelyNazovPP} nemá zadané parametre PP, alebo Druh RLFO!", "Skontrolujte pracovný pomer!", enumObrazok.Error)
                    Continue For
                End If
                If lRegistracnyListFO.DruhNepritomnosti = enumDruhNepritomnosti.NeplateneVoľno Then
                    HromadnyRLFO_XML_Text(lRegistracnyListFO, True)
                End If
                HromadnyRLFO_XML_Text(lRegistracnyListFO, False)
            Next
            ' Closes regListyZec and then zoznamRLZec once every record has been processed.
            lXml.EndElement()
            lXml.EndElement()
            ' vystavenie is opened but not closed here. Anything the caller writes next lands
            ' inside it until the caller calls EndElement.
            lXml.StartElementText("vystavenie")



            ' Contact details are written only when PouzivatelPam is set. The zostavil value is
            ' the first name and the surname joined by one space.
            If PouzivatelPam IsNot Nothing Then
                lXml.ElementHodnotaText("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko)

                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                    lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon)
                Else
                    lInfoList.PridajRiadok("Používateľ nemá vyplnené telefónne číslo!", "Doplňte používateľovi telefónne číslo.", enumObrazok.Warning)
                End If

                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                    lXml.ElementHodnotaText("mail", PouzivatelPam.Mail)
                Else
                    lInfoList.PridajRiadok("Používateľ nemá vyplnený e-mail!", "Doplňte používateľovi e-mail.", enumObrazok.Warning)
                End If
            End If

            ' The issue date is always today's date in dd.MM.yyyy form, even when no user is set.
            lXml.ElementHodnotaText("datumVyst", Today.ToString("dd.MM.yyyy"))

        End Sub

#End Region

    End Class
End Namespace
