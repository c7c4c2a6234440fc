' Builds the sections of a 2026-format employee registration list (RLFO) as XML-serializable
' objects from the rlfo2026 namespace. The inputs are an employee's registration record, the
' employment, the residence address, the current application user and the employer. Each function
' fills one section and reports every missing value as an error row in an InfoList, then keeps
' going, so one pass gathers all the problems to fix. Severity comes back through ByRef Integer
' codes: 4 for missing issuer contacts or employer identifiers, and 8 for missing mandatory
' address parts. Many other gaps only add a row and leave the code as it was.
Imports Microsoft.VisualBasic.FileIO.FileSystem

Imports System.Xml

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Linq
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.pUtilita
Imports ObneDor.EcoSun.Win.Pam.rlfo2026
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region "RL 2026"

    ''' <summary>
    ''' Formát XML 2026
    ''' </summary>
    ''' <param name="in_RL"></param>
    ''' <param name="lVratit">0 - bez chyby, 4 - nevyplnené údaje(Zovňucnosť RLFO, Riadenie RLFO, DátumOO), 8 - nevyplnené údaje(povinné) ZamAdresa</param>
    ''' <param name="in_InfoList"></param>
    ''' <returns></returns>
    Private Function TypPoistPrihlasky2026(ByRef in_RL As tPamRegistracnyListFO,
                                       ByRef lVratit As Integer,
                                       ByRef in_InfoList As InfoList) As rlfo2026.RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihl
        ' Builds the insurance-registration block. It returns Nothing only when the RLFO kind is
        ' missing, because typZec at the end is read from that kind. Missing work place or ISCO
        ' code only adds a row and does not change lVratit.
        Dim retvalZamestnanec As New rlfo2026.RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihl

        If in_RL.PracovnyPomer.Parametre.DruhRLFO Is Nothing Then
            in_InfoList.PridajRiadok($"{in_RL.Zamestnanec.PriezviskoMenoTitul} - typ RLFO.",
                                     $"Vyplňte typ RLFO.",
                                     EnumObrazok.SocP_VF_Chyba)
            Return Nothing
        End If

        retvalZamestnanec.zecPrihl = New rlfo2026.RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihlZecPrihl
        ' DoplnUcetZamestnanca takes lVratit but never assigns it. The account section always
        ' comes back, either as a bank transfer or as a cash payout.
        retvalZamestnanec.zecPrihl.ucet = DoplnUcetZamestnanca(in_RL, lVratit)
        ' Dates are written as text in the dd.MM.yyyy form.
        retvalZamestnanec.zecPrihl.datVznikPoist = in_RL.PracovnyPomer.Zaciatok.ToString("dd.MM.yyyy")

        ' Applies only when a legal-relationship date is set and the employment kind is "009". The
        ' value written is the employment start Zaciatok, the same value as datVznikPoist.
        If in_RL.DatumVznikuPravnehoVztahu <> Nothing AndAlso in_RL.PracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
            retvalZamestnanec.zecPrihl.datVznikPV = in_RL.PracovnyPomer.Zaciatok.ToString("dd.MM.yyyy")
        End If

        ' Only employees with the student exemption get the OOP date. For everyone else the
        ' element stays Nothing and is not serialized.
        If in_RL.PracovnyPomer.Parametre.VynimkaStudent Then
            retvalZamestnanec.zecPrihl.datOznUplatnOop = in_RL.PracovnyPomer.OznUplatnenieOOP.ToString("dd.MM.yyyy")
        End If

        ' Both a Nothing and an empty string count as a missing work place.
        If in_RL.PracovnyPomer?.Parametre IsNot Nothing AndAlso
           Not String.IsNullOrEmpty(in_RL.PracovnyPomer.Parametre.MiestoVykonuPrace) Then
            retvalZamestnanec.zecPrihl.miestoVykonuPrace = in_RL.PracovnyPomer.Parametre.MiestoVykonuPrace
        Else
            ''Vyplniť povinné používateľom
            in_InfoList.PridajRiadok($"{in_RL.Zamestnanec.PriezviskoMenoTitul} - nevyplnená hodnota miesto výkonu práce.",
                                     $"Vyplňte miesto výkonu práce.",
                                     EnumObrazok.SocP_VF_Chyba)
        End If

        ' The ISCO-08 code is copied as stored, with no format check.
        If in_RL.PracovnyPomer?.StatisISCO08 IsNot Nothing Then
            retvalZamestnanec.zecPrihl.druhVykonavanejPrace = in_RL.PracovnyPomer.StatisISCO08.Kod
        Else
            ''Vyplniť povinné používateľom
            in_InfoList.PridajRiadok($"{in_RL.Zamestnanec.PriezviskoMenoTitul} - nevyplnená hodnota druh vykonávanej práce.",
                                     $"Vyplňte druh práce (SK ISCO-08).",
                                     EnumObrazok.SocP_VF_Chyba)
        End If

        'EVIC-1784
        If in_RL.PracovnyPomer.DruhZamestnania.DruhZamestnania = "000" Then
            ' Employment kind "000" sends the contracted hours from UvazokHodin. Every other kind
            ' gets the fixed value 99.99.
            retvalZamestnanec.zecPrihl.rozsahPracovnehoCasu = in_RL.PracovnyPomer.Parametre.UvazokHodin
        Else
            retvalZamestnanec.zecPrihl.rozsahPracovnehoCasu = 99.99D
        End If

        ' The Specified flag is always set, so the element is serialized even when the hours are
        ' 0.
        retvalZamestnanec.zecPrihl.rozsahPracovnehoCasuSpecified = True

        ' DruhRLFO cannot be Nothing here because of the early return at the top.
        retvalZamestnanec.zecPrihl.typZec = in_RL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP

        Return retvalZamestnanec
    End Function

    Private Function DoplnUcetZamestnanca(in_RL As tPamRegistracnyListFO, ByRef lVratit As Integer) As rlfo2026.UcetType
        ' A bank transfer needs three things: an account, NaUcet set to true, and the account not
        ' marked Neplatny. Because of the null-conditional chain, a Nothing anywhere in the path
        ' makes the whole condition false, which leads to cash payout.
        Dim retval As New rlfo2026.UcetType

        If in_RL.PracovnyPomer?.Parametre?.BankovyUcet IsNot Nothing AndAlso
           in_RL.PracovnyPomer?.Parametre?.NaUcet AndAlso
           (Not in_RL.PracovnyPomer?.Parametre?.BankovyUcet?.Neplatny) Then
            retval.iban = in_RL.PracovnyPomer.Parametre.BankovyUcet.IBAN
            ' Item0 marks payout to an account and Item1 marks cash.
            retval.sposobVyplaty = rlfo2026.SposobVyplatyType.Item0
            retval.bic = in_RL.PracovnyPomer.Parametre.BankovyUcet.Swift
            ' IIf evaluates both branches, so the employee's CeleMenoBezFunkcie is read even when
            ' the account has its own name. The recipient falls back to the employee's name only
            ' when NazovBankovehoUctu is empty.
            retval.nazovPrijemcu = IIf(String.IsNullOrEmpty(in_RL.PracovnyPomer.Parametre.BankovyUcet.NazovBankovehoUctu), in_RL.PracovnyPomer.Zamestnanec.CeleMenoBezFunkcie, in_RL.PracovnyPomer.Parametre.BankovyUcet.NazovBankovehoUctu).ToString
        Else
            '' vyplatou v hotovosti
            retval.sposobVyplaty = rlfo2026.SposobVyplatyType.Item1
        End If

        Return retval
    End Function

    ''' <summary>
    ''' Formát XML 2026
    ''' </summary>
    ''' <param name="in_Adresa"></param>
    ''' <param name="in_InfoList"></param>
    ''' <returns></returns>
    Private Function AdresyBydliska2026(ByRef in_Adresa As tAdresa,
                                        ByRef in_InfoList As InfoList,
                                        ByRef in_Vratit As Integer,
                                        in_Zamestnanec As String) As rlfo2026.RegListZecTypeTypRegListuFOPrihlaskaAdresa
        ' Builds the residence address as a choice sequence. When in_Adresa is Nothing, an empty
        ' address is returned with no rows added and in_Vratit unchanged.
        Dim retval As New rlfo2026.RegListZecTypeTypRegListuFOPrihlaskaAdresa

        If in_Adresa IsNot Nothing Then

            ' Missing parts are added up: 2 for súpisné číslo, 4 for orientačné číslo, and 7 when
            ' there is no street and no number. For example, a street with both numbers missing
            ' gives 2+4=6.
            Dim lChyba As Integer = 0 ' 1 - ulica, 2 - sup cislo, 3 - ulica a sup cislo, 4 - or cislo
            ' XmlSerializer writes choice items in array order. The order used here (street,
            ' numbers, city, PSC, state) is therefore the element order in the XML.
            If Not String.IsNullOrEmpty(in_Adresa.Ulica) Then
                ' Items and ItemsElementName are parallel: the value and the element name at the
                ' same index form one element. Both arrays must always be extended together.
                retval.Items = {in_Adresa.Ulica}
                retval.ItemsElementName = {rlfo2026.ItemsChoiceType.ulica}

                If Not String.IsNullOrEmpty(in_Adresa.Supisne) Then
                    retval.Items.Add(in_Adresa.Supisne)
                    retval.ItemsElementName.Add(rlfo2026.ItemsChoiceType.supCislo)
                Else
                    lChyba += 2
                End If

                If Not String.IsNullOrEmpty(in_Adresa.Orientacne) Then
                    retval.Items.Add(in_Adresa.Orientacne)
                    retval.ItemsElementName.Add(rlfo2026.ItemsChoiceType.oCislo)
                Else
                    lChyba += 4
                End If
            Else
                ' Without a street, a single number is enough and lChyba stays 0. Only when both
                ' numbers are also missing does it become 7.
                If Not String.IsNullOrEmpty(in_Adresa.Supisne) Then
                    retval.Items = {in_Adresa.Supisne}
                    retval.ItemsElementName = {rlfo2026.ItemsChoiceType.supCislo}
                ElseIf Not String.IsNullOrEmpty(in_Adresa.Orientacne) Then
                    retval.Items = {in_Adresa.Orientacne}
                    retval.ItemsElementName = {rlfo2026.ItemsChoiceType.supCislo}
                Else
                    lChyba += 7
                End If
            End If
            ' With a street, lChyba can only be 0, 2, 4 or 6. Without one, it is 0 or 7. Of those
            ' values, 4, 6 and 7 set in_Vratit to 8, while 2 only logs a row. For example, a
            ' missing súpisné number alone leaves the code unchanged, but a missing orientačné
            ' number alone raises it to 8.
            If lChyba > 0 Then
                Select Case lChyba
                    Case 1
                        in_InfoList.PridajRiadok($"{in_Zamestnanec} - nevyplnená ulica.",
                                                                   $"Skontrolujte a doplňte údaje.",
                                                                   EnumObrazok.SocP_VF_Chyba)
                    Case 2
                        in_InfoList.PridajRiadok($"{in_Zamestnanec} - nevyplnené súpisné číslo.",
                                                 $"Skontrolujte a doplňte údaje.",
                                                 EnumObrazok.SocP_VF_Chyba)
                    Case 3
                        in_InfoList.PridajRiadok(
                                                 $"{in_Zamestnanec} - nevyplnená ulica a súpisné číslo.",
                                                 $"Skontrolujte a doplňte údaje.",
                                                 EnumObrazok.SocP_VF_Chyba)
                        in_Vratit = 8
                    Case 4
                        in_InfoList.PridajRiadok(
                                                 $"{in_Zamestnanec} - nevyplnené orientačné číslo.",
                                                 $"Skontrolujte a doplňte údaje.",
                                                 EnumObrazok.SocP_VF_Chyba)
                        in_Vratit = 8
                    Case 5
                        in_InfoList.PridajRiadok(
                                                 $"{in_Zamestnanec} - nevyplnená ulica a orientačné číslo.",
                                                 $"Skontrolujte a doplňte údaje.",
                                                 EnumObrazok.SocP_VF_Chyba)
                    Case 6
                        in_InfoList.PridajRiadok(
                                                 $"{in_Zamestnanec} - nevyplnené súpisné a orientačné číslo.",
                                                 $"Skontrolujte a doplňte údaje.",
                                                 EnumObrazok.SocP_VF_Chyba)
                        in_Vratit = 8
                    Case 7
                        in_InfoList.PridajRiadok(
                                                 $"{in_Zamestnanec} - nevyplnená ulica, súpisné a orientačné číslo.",
                                                 $"Skontrolujte a doplňte údaje.",
                                                 EnumObrazok.SocP_VF_Chyba)
                        in_Vratit = 8
                End Select
            End If

            ' City, PSC and state each start the arrays when nothing was stored before them;
            ' otherwise they are appended. Each missing one logs a row and sets in_Vratit to 8.
            If Not String.IsNullOrEmpty(in_Adresa.Mesto) AndAlso retval.Items Is Nothing Then
                retval.Items = {in_Adresa.Mesto}
                retval.ItemsElementName = {rlfo2026.ItemsChoiceType.obec}
            ElseIf (Not String.IsNullOrEmpty(in_Adresa.Mesto)) AndAlso retval.Items IsNot Nothing Then
                retval.Items.Add(in_Adresa.Mesto)
                retval.ItemsElementName.Add(rlfo2026.ItemsChoiceType.obec)
            Else
                in_InfoList.PridajRiadok($"{in_Zamestnanec} - nevyplnené mesto/obec adresy.",
                                         $"Skontrolujte a doplňte údaje.",
                                         EnumObrazok.SocP_VF_Chyba)
                in_Vratit = 8
            End If

            If Not String.IsNullOrEmpty(in_Adresa.PSC) AndAlso retval.Items Is Nothing Then
                ' Spaces are removed, so "811 01" is sent as "81101".
                retval.Items = {in_Adresa.PSC.Replace(" ", "")}
                retval.ItemsElementName = {rlfo2026.ItemsChoiceType.psc}
            ElseIf (Not String.IsNullOrEmpty(in_Adresa.PSC)) AndAlso retval.Items IsNot Nothing Then
                retval.Items.Add(in_Adresa.PSC.Replace(" ", ""))
                retval.ItemsElementName.Add(rlfo2026.ItemsChoiceType.psc)
            Else
                in_InfoList.PridajRiadok($"{in_Zamestnanec} - nevyplnené PSČ adresy.",
                                         $"Skontrolujte a doplňte údaje.",
                                         EnumObrazok.SocP_VF_Chyba)
                in_Vratit = 8
            End If

            If in_Adresa.Stat IsNot Nothing AndAlso retval.Items Is Nothing Then
                ' The state is sent as its two-letter code Skratka2.
                retval.Items = {in_Adresa.Stat.Skratka2}
                retval.ItemsElementName = {rlfo2026.ItemsChoiceType.stat}
            ElseIf in_Adresa.Stat IsNot Nothing AndAlso retval.Items IsNot Nothing Then
                retval.Items.Add(in_Adresa.Stat.Skratka2)
                retval.ItemsElementName.Add(rlfo2026.ItemsChoiceType.stat)
            Else
                in_InfoList.PridajRiadok($"{in_Zamestnanec} - nevyplnený štát adresy.",
                                         $"Skontrolujte a doplňte údaje.",
                                         EnumObrazok.SocP_VF_Chyba)
                in_Vratit = 8
            End If
        End If

        Return retval
    End Function

    Private Function IdentifDoplnok2026(in_RL As tPamRegistracnyListFO,
                                    ByRef in_lVratit As Integer) As rlfo2026.IdentifikaciaFODoplnok
        ' Builds the supplementary identification. The birth surname, birthplace, citizenship,
        ' birth state and gender are filled only for a foreigner without residence in SR. The
        ' flags further down are filled for everyone. in_lVratit is never assigned here.
        Dim lChyba As Integer = 0
        Dim retval As New rlfo2026.IdentifikaciaFODoplnok
        If in_RL.Zamestnanec.CudzinecBezPobytuSR Then
            retval.rodPriezvisko = in_RL.Zamestnanec.RodnePriezvisko

            If in_RL.Zamestnanec.MiestoNarodenia IsNot Nothing Then
                retval.miestoNarodenia = in_RL.Zamestnanec.MiestoNarodenia.NazovObce
            Else
                ' A missing birthplace or citizenship only adds a row, and the field stays empty.
                lInfoList.PridajRiadok($"{in_RL.Zamestnanec.PriezviskoMenoTitul} - nie je zadané miesto narodenia.",
                                       $"{in_RL.Zamestnanec.PriezviskoMenoTitul} Doplňte miesto narodenia.",
                                       EnumObrazok.SocP_VF_Chyba)
            End If
            If in_RL.Zamestnanec.StatObcianstvo IsNot Nothing Then
                retval.statP = in_RL.Zamestnanec.StatObcianstvo.Skratka2
            Else
                lInfoList.PridajRiadok($"{in_RL.Zamestnanec.PriezviskoMenoTitul} - Nie je zadané štátne občianstvo.",
                                       $"{in_RL.Zamestnanec.PriezviskoMenoTitul} Doplňte štátne občianstvo.",
                                       EnumObrazok.SocP_VF_Chyba)
            End If
            ' The birth state is optional and adds no row when missing.
            If in_RL.Zamestnanec.StatNarodenia IsNot Nothing Then
                retval.statNarodenia = in_RL.Zamestnanec.StatNarodenia.Skratka2
            End If
            ' pohlavieSpecified is set only for a known gender. In the Item0 case it stays False,
            ' so no gender element is written.
            If in_RL.Zamestnanec.Pohlavie = enumPohlavie.Muž Then
                retval.pohlavie = rlfo2026.PohlavieType.Item1
                retval.pohlavieSpecified = True
            ElseIf in_RL.Zamestnanec.Pohlavie = enumPohlavie.Žena Then
                retval.pohlavie = rlfo2026.PohlavieType.Item2
                retval.pohlavieSpecified = True
            Else
                retval.pohlavie = rlfo2026.PohlavieType.Item0 'neuvedené pohlavie
            End If
        End If
        ' The flags are sent as integers, 1 or 0.
        If in_RL.Zamestnanec.PamKmenParametre.ZamestnanecStatutar50perc Then
            retval.zamSUcastou = 1
        Else
            retval.zamSUcastou = 0
        End If
        If in_RL.Zamestnanec.PamKmenParametre.DochodcaZrazky Then
            retval.par7ods2 = 1
        Else
            retval.par7ods2 = 0
        End If

        ' Only the value 1 is serialized. For 0, Specified stays False, so the element is left out
        ' rather than written as 0.
        If in_RL.PracovnyPomer.Parametre.ObecPolicajt Then '2022 zavedená položka
            retval.obecPolicajt = 1 'Aj nie Aj áno a vynechanie + schema - 2023
            retval.obecPolicajtSpecified = True
        Else
            retval.obecPolicajt = 0 'Aj nie Aj áno a vynechanie + schema - 2023
            retval.obecPolicajtSpecified = False
        End If

        ' The four relationship types map to Item1 to Item4. Any other value leaves zecPomer at
        ' the enum default.
        Select Case in_RL.PracovnyPomer.TypPracovnehoPomeru
            Case EnumPracovnyPomerTyp.Zamestnanec
                retval.zecPomer = rlfo2026.ZecPomerType.Item1
            Case EnumPracovnyPomerTyp.Konatel
                retval.zecPomer = rlfo2026.ZecPomerType.Item2
            Case EnumPracovnyPomerTyp.Clen
                retval.zecPomer = rlfo2026.ZecPomerType.Item3
            Case EnumPracovnyPomerTyp.Ostatni
                retval.zecPomer = rlfo2026.ZecPomerType.Item4
        End Select

        ' Employment kind "009" drops zecPomer from the XML whatever value it was given above.
        If in_RL.PracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
            retval.zecPomerSpecified = False
        Else
            retval.zecPomerSpecified = True
        End If
        If in_RL.PracovnyPomer.TrenerRFO Then
            retval.trener = 1
        Else
            retval.trener = 0
        End If

        ' trener is written only when insurance starts on or after the cut-off date in the code.
        ' An earlier start leaves it out even when TrenerRFO is set.
        If in_RL.DatumVznikuPoistenia >= New Date(2026, 1, 1) Then
            retval.trenerSpecified = True
        Else
            retval.trenerSpecified = False
        End If

        Return retval
    End Function

    Private Function ZamestnanecRL(ByRef in_lRL As tPamRegistracnyListFO,
                                   ByRef in_lVratit As Integer) As rlfo2026.IdentifikaciaFO
        'Zamestnanec
        Dim lZam As tPamKmen = in_lRL.Zamestnanec

        'Pracovný pomer
        Dim lPp As tPamPracovnyPomer = in_lRL.PracovnyPomer

        'Kanonický XML
        Dim oZam As New rlfo2026.IdentifikaciaFO

        ' Fills the basic identification. Nothing is logged here and in_lVratit is not touched. An
        ' empty source string leaves the element Nothing, so it is not serialized.
        If Not String.IsNullOrEmpty(lZam.RodneCislo) Then
            oZam.rc = lZam.RodneCislo
        Else
            ''chybi RC - moze byt iba u Zahranicnych
        End If

        ' The insurance relationship number is trimmed before it is sent.
        If Not String.IsNullOrEmpty(lPp.ICPVznec) Then
            oZam.icpv = lPp.ICPVznec.Trim()
        End If

        If Not String.IsNullOrEmpty(lZam.Priezvisko) Then
            oZam.priezvisko = lZam.Priezvisko
        End If
        If Not String.IsNullOrEmpty(lZam.Meno) Then
            oZam.meno = lZam.Meno
        End If

        If lZam.DatumNarodenia <> Nothing Then
            oZam.datumNarodenia = lZam.DatumNarodenia.ToString("dd.MM.yyyy")
        End If
        ' The foreigner flag goes out only for the Samostatný and Vyslaný list types, as 1 or 0.
        ' Other types omit it.
        If in_lRL.TypRLFO = enumTypRLFO.Samostatný OrElse in_lRL.TypRLFO = enumTypRLFO.Vyslaný Then
            oZam.priznakCudzinecSpecified = True
            If lZam.CudzinecBezPobytuSR Then
                oZam.priznakCudzinec = 1
            Else
                oZam.priznakCudzinec = 0
            End If
        End If

        If lZam.Telefon IsNot Nothing Then
            oZam.telefon = lZam.Telefon.Cislo
        End If
        ' The personal mail is preferred and the work mail is the fallback. With neither set, no
        ' email element is written.
        If lZam.MailOsobny IsNot Nothing Then ''prednostne osobný mail
            oZam.email = lZam.MailOsobny.Cislo
        Else
            If lZam.Mail IsNot Nothing Then 'Ak nie je, použije sa pracovný
                oZam.email = lZam.Mail.Cislo
            End If
        End If

        Return oZam
    End Function

    ''' <summary>
    ''' FORMAT2026
    ''' </summary>
    ''' <param name="in_Uow"></param>
    ''' <param name="lInfoList"></param>
    ''' <param name="in_lVratit"></param>
    ''' <returns></returns>
    Private Function VystavenieRLFO2026(ByRef in_Uow As UnitOfWorkEcoSun,
                                        ByVal lInfoList As ObneDor.Fw.Win.InfoList,
                                        ByRef in_lVratit As Integer) As rlfo2026.VystavenieType

        ' Takes the issuer from the current user of the unit of work. DirectCast throws
        ' InvalidCastException if AplikaciaData is not AplikaciaDataEcosun.
        Dim lAktualnyUzivatel As tUzivatel = DirectCast(in_Uow.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel
        Dim retvalVystavitel As New rlfo2026.VystavenieType

        ' Each missing contact (name, phone, mail) adds a row and sets in_lVratit to 4. The check
        ' is on Meno, but the value written is CeleMeno.
        If String.IsNullOrEmpty(lAktualnyUzivatel.Meno) Then
            lInfoList.PridajRiadok("Meno používateľa.",
                                   "Vyplňte meno používateľa.",
                                   EnumObrazok.SocP_VF_Chyba)
            in_lVratit = 4
        Else
            retvalVystavitel.zostavil = lAktualnyUzivatel.CeleMeno
        End If

        If String.IsNullOrEmpty(lAktualnyUzivatel.Telefon) Then
            lInfoList.PridajRiadok("Telefón používateľa.",
                                   "Vyplňte telefón používateľa.",
                                   EnumObrazok.SocP_VF_Chyba)
            in_lVratit = 4
        Else
            retvalVystavitel.tel = lAktualnyUzivatel.Telefon
        End If

        If String.IsNullOrEmpty(lAktualnyUzivatel.Mail) Then
            lInfoList.PridajRiadok("E-mail používateľa.",
                                   "Vyplňte e-mail používateľa.",
                                   EnumObrazok.SocP_VF_Chyba)
            in_lVratit = 4
        Else
            retvalVystavitel.mail = lAktualnyUzivatel.Mail
        End If

        ' The issue date is the local date at the moment the section is built.
        retvalVystavitel.datumVyst = Now.ToString("dd.MM.yyyy")

        Return retvalVystavitel
    End Function

#End Region

    Private Function IdentifikaciaZamestnavatela(ByRef oRLFO As rlfo2026.spRegListZecType,
                                             ByVal lInfoList As ObneDor.Fw.Win.InfoList,
                                             ByRef lAktualnyZamestnavatel As tOrganizacia,
                                             ByRef lAktualnaPoistovna As tSocPoistovna) As Integer


        ''Zamestnávateľ
        Dim lChyby As Integer = 0

        ' Each call replaces the employer section with new objects, so any values set earlier are
        ' lost. A missing name or payer number only adds a row and does not affect the return
        ' value.
        oRLFO.zamestnavatel = New rlfo2026.ZamestnavatelType
        oRLFO.zamestnavatel.identifikacia = New rlfo2026.IdentifikaciaType

        If String.IsNullOrEmpty(lAktualnyZamestnavatel.Nazov) Then
            lInfoList.PridajRiadok("Nevyplnený názov zamestnávateľa.",
                                   "Zadajte identifikačné údaje zamestnávateľa.",
                                   EnumObrazok.SocP_VF_Chyba)
        Else
            oRLFO.zamestnavatel.identifikacia.nazov = lAktualnyZamestnavatel.Nazov
        End If
        If String.IsNullOrEmpty(lAktualnaPoistovna.SpCisloPlatitela) Then
            lInfoList.PridajRiadok("Nevyplnené číslo zamestnávateľa.",
                                   "V číselníku SP zadajte číslo platiteľa.",
                                   EnumObrazok.SocP_VF_Chyba)
        Else
            oRLFO.zamestnavatel.identifikacia.variabilnySymbol = lAktualnaPoistovna.SpCisloPlatitela
        End If


        ''IČO/DIČ 1328
        oRLFO.zamestnavatel.identifikacia.identifikator = New rlfo2026.IdentifikatorType
        ' DIČ takes precedence and IČO is the fallback. With neither, the function returns 4 at
        ' once, leaving the identifier empty and skipping the natural-person block.
        If Not String.IsNullOrEmpty(lAktualnyZamestnavatel.DIC) Then
            oRLFO.zamestnavatel.identifikacia.identifikator.ItemElementName = rlfo2026.ItemChoiceType.dic
            oRLFO.zamestnavatel.identifikacia.identifikator.Item = lAktualnyZamestnavatel.DIC
        Else
            If Not String.IsNullOrEmpty(lAktualnyZamestnavatel.ICO) Then
                oRLFO.zamestnavatel.identifikacia.identifikator.ItemElementName = rlfo2026.ItemChoiceType.ico
                oRLFO.zamestnavatel.identifikacia.identifikator.Item = lAktualnyZamestnavatel.ICO
            Else
                lInfoList.PridajRiadok("Nevyplnené DIČ a IČO.",
                                       "Zadajte identifikačné údaje zamestnávateľa.",
                                       EnumObrazok.SocP_VF_Chyba)
                Return 4
            End If
        End If

        'Prakticky tu už existuje oRLFO.zamestnavatel.identifikacia.identifikator vzdy
        If lAktualnyZamestnavatel.PravnySubjekt = EnumPravnySubjekt.Fyzická_osoba Then
            ' A natural-person employer gets fOsoba with its rodné číslo only when that number is
            ' present. Otherwise fOsoba stays Nothing and no row is added.
            If lAktualnyZamestnavatel.FyzickaOsoba IsNot Nothing AndAlso
               Not String.IsNullOrEmpty(lAktualnyZamestnavatel.FyzickaOsoba.RodneCislo) Then

                oRLFO.zamestnavatel.fOsoba = New rlfo2026.FOsobaBaseType() With {
                    .rc = lAktualnyZamestnavatel.FyzickaOsoba.RodneCislo
                }

            Else
                ''chyba FO zamestnavatela
            End If
        End If

        ' lChyby is never changed, so reaching this line always returns 0.
        Return lChyby
    End Function

End Class

End Namespace
