' Builds a batch social-insurance registration-list document (RLFO) from the class's selected
' employee registration records. HromadnyRLFOv2026 first checks the employer and the agency's
' payer number, then fills the employer identity. It then sends each record in ListRLFO, by its
' type, to a fill method and adds the entries that succeed to oRLFO. Last, it fills the issuance
' section. Problems are written to lInfoList as user messages, and integer codes signal failure,
' with 0 meaning success.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam.rlfo2026
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region "RLFO 2026"
    'Vytvorenie RLFO na posielanie do Socialnej poistovne
    Public Function HromadnyRLFOv2026(in_UOW As UnitOfWorkEcoSun, ByRef oRLFO As rlfo2026.spRegListZecType, ByRef lInfoList As InfoList) As Integer
        ' lRet is reused through the whole run: the employer-identity step, ZamestnanecRL, each
        ' fill call and the issuance step all set it, so one bad record does not stop the loop.
        Dim lRet As Integer = 0

        ' The employer comes from the global application settings; without it the method returns 1
        ' before oRLFO is touched.
        Dim lZamestnavatel = in_UOW.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

        If lZamestnavatel Is Nothing Then

            lInfoList.PridajRiadok("Nie je vyplnený zamestnávateľ.", "Zadajte zamestnávateľa v nastaveniach aplikácie.", EnumObrazok.Chyba)
            Return 1
        End If

        ' The agency record is found only by an exact match on the name "Sociálna poisťovňa"; if
        ' no record has that name, the method returns 2.
        Dim lSP As tSocPoistovna = in_UOW.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))

        If lSP IsNot Nothing Then
            ' The payer number (IČZ) must be present, otherwise the method returns 3; all three
            ' early exits happen before any part of oRLFO is filled.
            If String.IsNullOrEmpty(lSP.SpCisloPlatitela) Then
                lInfoList.PridajRiadok("Nie je vyplnené IČZ.", "V číselníku Sociálnej poisťovni vyplňte IČZ.", EnumObrazok.Chyba)
                Return 3
            End If
        Else
            lInfoList.PridajRiadok("Nie je zadaná Sociálna poisťovňa.", "Doplňte v číselníku Sociálnu poisťovňu.", EnumObrazok.Chyba)
            Return 2
        End If

        'Identifikácia zamestnávateľa
        lRet = IdentifikaciaZamestnavatela(oRLFO, lInfoList, lZamestnavatel, lSP)

        ' With a null or empty list the loop is skipped, so the document gets only the employer
        ' identity and the issuance section, and no zoznamRLZec.
        If ListRLFO Is Nothing OrElse ListRLFO.Count <= 0 Then GoTo Vystavenie

        'Načítanie výberu a detailu výberu
        oRLFO.zoznamRLZec = New ZoznamRLZecType

        ' Each record is handled on its own; a record that fails is logged and skipped with
        ' Continue For, so it is neither added to the list nor stamped as sent.
        For Each lRL As tPamRegistracnyListFO In ListRLFO

            ' A record is refused as already sent only when it has both a send date and the sent
            ' flag; a record with just one of these is processed again.
            If lRL.DatumOdoslania <> Nothing AndAlso lRL.OdoslaneDoSP = True Then
                lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - RLFO už bol vytvorený na odoslanie.", "Pre opakované odoslanie zrušte príznaky odoslania.", EnumObrazok.Chyba)
                Continue For
            End If

            Dim lRLFOvyvaraj As New rlfo2026.RegListZecType
            lRLFOvyvaraj.identFO = New IdentifikaciaFO
            ' The identity object comes from ZamestnanecRL and replaces the one created on the
            ' line above; lRet is passed along with it.
            lRLFOvyvaraj.identFO = ZamestnanecRL(lRL, lRet)

            Dim prihlaska As RegListZecTypeTypRegListuFOPrihlaska = Nothing
            Dim odhlaska As RegListZecTypeTypRegListuFOOdhlaska = Nothing
            Dim zmena As RegListZecTypeTypRegListuFOZmena = Nothing
            Dim prerusenie As RegListZecTypeTypRegListuFOPrerusenie = Nothing
            Dim zrusenie As RegListZecTypeTypRegListuFOZruseniePrihlasky = Nothing

            ' The wrapper's Item holds exactly one of the five typed variants, matching the typRL
            ' code set in the same case.
            Dim RLFO As rlfo2026.RegListZecTypeTypRegListuFO

            ' A record whose TypRLFO matches no case still reaches the Add below, with only
            ' identFO set and no typRL or typRegListuFO.
            Select Case lRL.TypRLFO
                Case enumTypRLFO.Prihlaska
                    lRLFOvyvaraj.typRL = TypRLType.PA
                    prihlaska = New RegListZecTypeTypRegListuFOPrihlaska
                    lRet = NaplnPrihlasku2026(prihlaska, lRL, lInfoList)

                    If lRet = 0 Then
                        RLFO = New rlfo2026.RegListZecTypeTypRegListuFO
                        RLFO.Item = prihlaska
                        lRLFOvyvaraj.typRegListuFO = RLFO
                        ' The send stamp is set on the record while the document is being built,
                        ' not when delivery is confirmed.
                        lRL.DatumOdoslania = Now
                        lRL.OdoslaneDoSP = True
                    Else
                        lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (prihláška) nie je vytvorený RLFO.", "Skontrolujte a opravte údaje RLFO.", EnumObrazok.Chyba)
                        Continue For
                    End If

                Case enumTypRLFO.Odhlaska
                    lRLFOvyvaraj.typRL = TypRLType.OD
                    odhlaska = New RegListZecTypeTypRegListuFOOdhlaska
                    lRet = NaplnOdhlasku2026(odhlaska, lRL, lInfoList)
                    If lRet = 0 Then
                        RLFO = New rlfo2026.RegListZecTypeTypRegListuFO
                        RLFO.Item = odhlaska
                        lRLFOvyvaraj.typRegListuFO = RLFO
                        lRL.DatumOdoslania = Now
                        lRL.OdoslaneDoSP = True
                    Else
                        lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (odhláška) nie je vytvorený RLFO.", "Skontrolujte a opravte údaje RLFO.", EnumObrazok.Chyba)
                        Continue For
                    End If

                Case enumTypRLFO.Prerusenie
                    lRLFOvyvaraj.typRL = TypRLType.PE
                    ' The reason code is checked as a substring of a comma-separated string; for
                    ' example, code "7" is not found, so the record gets a warning and is skipped.
                    If Not "1,2,3,4,5,6,8,9,´12,13".Contains(lRL.DovodPrerusenia.Kod) Then
                        lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - neplatný kód prerušenia ({lRL.DovodPrerusenia.Kod}).", "Opravte dôvod prerušenia.", EnumObrazok.Varovanie)
                        Continue For
                    End If
                    prerusenie = New RegListZecTypeTypRegListuFOPrerusenie
                    lRet = NaplnPrerusenie2026(prerusenie, lRL, lInfoList)
                    If lRet = 0 Then
                        RLFO = New rlfo2026.RegListZecTypeTypRegListuFO
                        RLFO.Item = prerusenie
                        lRLFOvyvaraj.typRegListuFO = RLFO
                        lRL.DatumOdoslania = Now
                        lRL.OdoslaneDoSP = True
                    Else
                        ' NaplnPrerusenie2026 codes pick the hint: 6 points at the parental-leave
                        ' (RD) dates, 1 at the other interruption dates, and any other code gives
                        ' the general hint.
                        If lRet = 6 Then
                            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (prerušenie) nie je vytvorený RLFO.", "Skontrolujte a opravte dátumy pre prerušenia RD.", EnumObrazok.Chyba)
                        ElseIf lRet = 1 Then
                            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (prerušenie) nie je vytvorený RLFO.", "Skontrolujte a opravte dátumy pre prerušenia.", EnumObrazok.Chyba)
                        Else
                            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (prerušenie) nie je vytvorený RLFO.", "Skontrolujte a opravte údaje RLFO.", EnumObrazok.Chyba)
                        End If
                        Continue For
                    End If

                Case enumTypRLFO.Zmena
                    lRLFOvyvaraj.typRL = TypRLType.ZM

                    ' A change needs its start date; a default (Nothing) date skips the record
                    ' before NaplnZmenuRLFO2026 formats it.
                    If lRL.DatumVznikuZmeny = Nothing Then
                        lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (zmena) nie je vytvorený RLFO.", "Skontrolujte a opravte dátum vzniku zmeny.", EnumObrazok.Chyba)
                        Continue For
                    End If

                    zmena = New RegListZecTypeTypRegListuFOZmena
                    lRet = NaplnZmenuRLFO2026(zmena, lRL, lInfoList)

                    If lRet = 0 Then
                        RLFO = New rlfo2026.RegListZecTypeTypRegListuFO
                        RLFO.Item = zmena
                        lRLFOvyvaraj.typRegListuFO = RLFO
                        lRL.DatumOdoslania = Now
                        lRL.OdoslaneDoSP = True
                    Else
                        lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (zmena) nie je vytvorený RLFO.", "Skontrolujte a opravte údaje RLFO.", EnumObrazok.Chyba)
                        Continue For
                    End If

                Case enumTypRLFO.ZrusenePrihlasky
                    lRLFOvyvaraj.typRL = TypRLType.ZP

                    zrusenie = New RegListZecTypeTypRegListuFOZruseniePrihlasky
                    lRet = NaplnZrusenieRLFO2026(zrusenie, lRL, lInfoList)

                    If lRet = 0 Then
                        RLFO = New rlfo2026.RegListZecTypeTypRegListuFO
                        RLFO.Item = zrusenie
                        lRLFOvyvaraj.typRegListuFO = RLFO
                        lRL.DatumOdoslania = Now
                        lRL.OdoslaneDoSP = True
                    Else
                        lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - (zrušenie) nie je vytvorený RLFO.", "Skontrolujte a opravte údaje RLFO.", EnumObrazok.Chyba)
                        Continue For
                    End If

            End Select

            ' Only entries whose fill step succeeded, or whose type matched no case, get here.
            With oRLFO.zoznamRLZec
                .regListyZec.Add(lRLFOvyvaraj)
            End With


        Next

' This label is the GoTo target for an empty list and is also reached normally after the loop.
Vystavenie:
        'Vystavenie RLFO 
        oRLFO.vystavenie = New VystavenieType
        ' The issuance section is built last and replaces the object created on the line above.
        oRLFO.vystavenie = VystavenieRLFO2026(in_UOW, lInfoList, lRet)

        Return lRet

    End Function

    ''' <summary>
    ''' Fills a cancellation of a registration. It returns 3 when no employee type can be found;
    ''' otherwise it returns 0.
    ''' </summary>
    Private Function NaplnZrusenieRLFO2026(lZrusenie As RegListZecTypeTypRegListuFOZruseniePrihlasky, lRL As tPamRegistracnyListFO, lInfoList As InfoList) As Integer

        Dim lError As Integer = 0

        lZrusenie.typPoistZrus = New RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrus
        lZrusenie.typPoistZrus.zecZrus = New RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrus

        ' The employee type is taken from the record's own DruhRLFO first, then from the
        ' employment's parameters.
        If lRL.DruhRLFO IsNot Nothing Then
            lZrusenie.typPoistZrus.zecZrus.typZec = lRL.DruhRLFO.TypZamestnancaSP
        ElseIf lRL.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            lZrusenie.typPoistZrus.zecZrus.typZec = lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
        Else
            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - nevyplnený typ zamestnanca RLFO.", "Skontrolujte údaje na pracovnom pomere.", EnumObrazok.Varovanie)
            Return 3
        End If

        lZrusenie.typPoistZrus.zecZrus.poistenie = New RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrusPoistenie
        lZrusenie.typPoistZrus.zecZrus.poistenie.datVznikPoist = lRL.DatumVznikuPoistenia.ToString("dd.MM.yyyy")
        ' The cancellation date is filled from DatumVznikuPoistenia, the same source as the
        ' insurance start date, in dd.MM.yyyy format.
        lZrusenie.typPoistZrus.zecZrus.poistenie.datZruseniaPoist = lRL.DatumVznikuPoistenia.ToString("dd.MM.yyyy")

        ' The legal-relationship start date is added only when the employment type code is "009".
        If lRL.PracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
            lZrusenie.typPoistZrus.zecZrus.poistenie.datVznikPV = lRL.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy")
        End If

        Return lError

    End Function

    ''' <summary>
    ''' Fills a change record. It returns 9 only when no correspondence address exists; lError is
    ''' also passed to NaplnAdresuZmeny2026. Most other missing data is only logged.
    ''' </summary>
    Private Function NaplnZmenuRLFO2026(lZmena As RegListZecTypeTypRegListuFOZmena, lRL As tPamRegistracnyListFO, lInfoList As InfoList) As Integer

        Dim lError As Integer = 0

        ' The caller has already rejected a default DatumVznikuZmeny, so the date formatted here
        ' is a real one.
        lZmena.datUplatnenia = lRL.DatumVznikuZmeny.ToString("dd.MM.yyyy")

        lZmena.identFODoplZmena = DoplnIdentifikaciuFOzmena2026(lRL)

        'Adresa
        If lRL.Zamestnanec.CudzinecBezPobytuSR Then
            ' The permanent address is filled only for foreigners without Slovak residence, and
            ' only when DomacaAdresa is empty and AdresaZamestnanca exists; otherwise a warning is
            ' logged and the method goes on.
            If lRL.Zamestnanec.DomacaAdresa Is Nothing AndAlso lRL.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
                lZmena.adresa = NaplnAdresuZmeny2026(lRL.Zamestnanec.AdresaZamestnanca, lInfoList, lError, lRL.Zamestnanec.PriezviskoMenoTitul)
            Else
                lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - nevyplnená adreda trvalého pobytu zamestnanca.", "Skontrolujte personálne údaje zamestnanca.", EnumObrazok.Varovanie)
            End If
        End If

        'Príznak korešpondenčnej adresy
        If lRL.Zamestnanec.PostovaAdresa IsNot Nothing Then
            ' The correspondence address prefers PostovaAdresa and falls back to
            ' AdresaZamestnanca.
            lZmena.korAdresa = New rlfo2026.AdresaSKontaktomType
            lZmena.korAdresa.adresa = NaplnAdresuZmeny2026(lRL.Zamestnanec.PostovaAdresa, lInfoList, lError, lRL.Zamestnanec.PriezviskoMenoTitul)
        Else
            If lRL.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
                lZmena.korAdresa = New rlfo2026.AdresaSKontaktomType
                lZmena.korAdresa.adresa = NaplnAdresuZmeny2026(lRL.Zamestnanec.AdresaZamestnanca, lInfoList, lError, lRL.Zamestnanec.PriezviskoMenoTitul)
            Else
                ' With neither address, the method returns 9 at once, so the caller logs the
                ' record and skips it.
                lError = 9
                lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - nevyplnená adreda zamestnanca.", "Skontrolujte personálne údaje zamestnanca.", EnumObrazok.Varovanie)
                Return lError
            End If
        End If

        'Zmena, predpokladá sa, že upravujem účet
        lZmena.typPoistZmena = New RegListZecTypeTypRegListuFOZmenaTypPoistZmena
        lZmena.typPoistZmena.zecZmena = New RegListZecTypeTypRegListuFOZmenaTypPoistZmenaZecZmena

        'typ zamstnanca aj zmeny
        If lRL.DruhRLFO IsNot Nothing Then
            ' The type uses the same order as the cancellation; here a missing type is only a
            ' warning, and typZec is left unset.
            lZmena.typPoistZmena.zecZmena.typZec = lRL.DruhRLFO.TypZamestnancaSP
        ElseIf lRL.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            lZmena.typPoistZmena.zecZmena.typZec = lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
        Else
            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - nevyplnený typ zamestnanca RLFO.", "Skontrolujte údaje na pracovnom pomere.", EnumObrazok.Varovanie)
        End If

        lZmena.typPoistZmena.zecZmena.ucet = New UcetType

        'Ak je zada tak len z účt zozm zadanými udajmi
        If lRL.PracovnyPomer.Parametre.BankovyUcet IsNot Nothing AndAlso lRL.PracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then

            ' The outer condition already needs the account and its IBAN, and this inner block
            ' also needs BankUstav. Without BankUstav, sposobVyplaty stays unset.
            If Not IsNothing(lRL.PracovnyPomer.Parametre.BankovyUcet) Then
                If Not IsNothing(lRL.PracovnyPomer.Parametre.BankovyUcet.BankUstav) AndAlso Not IsNothing(lRL.PracovnyPomer.Parametre.BankovyUcet.IBAN) Then
                    If lRL.PracovnyPomer.Parametre.NaUcet Then
                        ' Item0 carries IBAN, BIC and recipient name; the recipient falls back to
                        ' the employee's full name when the account name is empty.
                        lZmena.typPoistZmena.zecZmena.ucet.iban = lRL.PracovnyPomer.Parametre.BankovyUcet.IBAN
                        lZmena.typPoistZmena.zecZmena.ucet.bic = lRL.PracovnyPomer.Parametre.BankovyUcet.Swift
                        lZmena.typPoistZmena.zecZmena.ucet.sposobVyplaty = rlfo2026.SposobVyplatyType.Item0
                        lZmena.typPoistZmena.zecZmena.ucet.nazovPrijemcu = IIf(String.IsNullOrEmpty(lRL.PracovnyPomer.Parametre.BankovyUcet.NazovBankovehoUctu), lRL.PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, lRL.PracovnyPomer.Parametre.BankovyUcet.NazovBankovehoUctu).ToString()
                    Else
                        lZmena.typPoistZmena.zecZmena.ucet.sposobVyplaty = rlfo2026.SposobVyplatyType.Item1
                    End If
                End If
            End If
        Else
            ' With no account or no IBAN, Item1 is used and no account details are filled.
            lZmena.typPoistZmena.zecZmena.ucet.sposobVyplaty = rlfo2026.SposobVyplatyType.Item1
        End If

        'Analytické
        If lRL.TypRLFO = enumTypRLFO.Zmena AndAlso lRL.AnalytickeZmeny Then
            ' Tax-allowance (OOP) notice dates are sent only when recent. The start date must be
            ' after three days ago: with today the 20th, a start on the 18th is sent but one on
            ' the 17th is not.
            Dim platnostPOOOP As New Date
            platnostPOOOP = Today.AddDays(-3)

            ' The match is a substring test against the type code text, falling back to the
            ' numeric code list. Both use the employment's DruhRLFO, not the record's own.
            If "ZECD1,ZECD1N,ZECD2,ZECD2N,ZECD3,ZECD3N,ZECDVSP".Contains(lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP) Then
                If lRL.PracovnyPomer.OznUplatnenieOOP <> Nothing AndAlso lRL.PracovnyPomer.OznUplatnenieOOP > platnostPOOOP Then
                    lZmena.typPoistZmena.zecZmena.datOznUplatnOop = lRL.PracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy")
                End If
                ' DateDiff counts days from the end date to today, so an end date on the 12th is
                ' sent when today is the 20th (8 days) but one on the 11th is not (9 days); a
                ' future end date gives a negative count and is always sent.
                If lRL.PracovnyPomer.OznUkoncUplatnenieOOP <> Nothing AndAlso DateDiff(DateInterval.Day, lRL.PracovnyPomer.OznUkoncUplatnenieOOP, Today) < 9 Then
                    lZmena.typPoistZmena.zecZmena.datOznUkoncUplatnOop = lRL.PracovnyPomer.OznUkoncUplatnenieOOP.ToString("dd.MM.yyyy")
                End If
            ElseIf "11,12,19,20,21,22".Contains(lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo.ToString) Then
                If lRL.PracovnyPomer.OznUplatnenieOOP <> Nothing AndAlso lRL.PracovnyPomer.OznUplatnenieOOP > platnostPOOOP Then
                    lZmena.typPoistZmena.zecZmena.datOznUplatnOop = lRL.PracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy")
                End If
                If lRL.PracovnyPomer.OznUkoncUplatnenieOOP <> Nothing AndAlso DateDiff(DateInterval.Day, lRL.PracovnyPomer.OznUkoncUplatnenieOOP, Today) < 9 Then
                    lZmena.typPoistZmena.zecZmena.datOznUkoncUplatnOop = lRL.PracovnyPomer.OznUkoncUplatnenieOOP.ToString("dd.MM.yyyy")
                End If
            End If
        End If


        ' A missing place of work is logged as an error but does not change lError, so the change
        ' is still built.
        If Not String.IsNullOrEmpty(lRL.PracovnyPomer.Parametre?.MiestoVykonuPrace) Then
            lZmena.typPoistZmena.zecZmena.miestoVykonuPrace = lRL.PracovnyPomer.Parametre.MiestoVykonuPrace
        Else
            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - nevyplnené miesto výkonu práce", "Doplňte miesto výkonu práce.", EnumObrazok.Chyba)
        End If

        'Druh vykonávanej práce podle nova štatistika
        If lRL.PracovnyPomer.StatisISCO08 IsNot Nothing Then
            ' The work type uses the ISCO-08 classification code; a missing code is only logged.
            lZmena.typPoistZmena.zecZmena.druhVykonavanejPrace = lRL.PracovnyPomer.StatisISCO08.Kod
        Else
            lInfoList.PridajRiadok($"{lRL.Zamestnanec.PriezviskoMenoTitul} - nevyplnený druh vykonávanej práce", "Doplňte druh výkonávanej práce (štatistika).", EnumObrazok.Chyba)
        End If

        ' Only employment type "000" sends its contracted hours; every other type sends 99.99.
        If lRL.PracovnyPomer.DruhZamestnania.DruhZamestnania = "000" Then
            lZmena.typPoistZmena.zecZmena.rozsahPracovnehoCasu = lRL.PracovnyPomer.Parametre.UvazokHodin
        Else
            lZmena.typPoistZmena.zecZmena.rozsahPracovnehoCasu = 99.99D
        End If

        ' The Specified flag tells the XML serializer to write rozsahPracovnehoCasu; without it
        ' the value would be left out.
        lZmena.typPoistZmena.zecZmena.rozsahPracovnehoCasuSpecified = True

        Return lError

    End Function

#End Region


End Class
End Namespace
