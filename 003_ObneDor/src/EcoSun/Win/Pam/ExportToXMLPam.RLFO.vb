' Builds the sections of a natural-person registration list in the 2026 schema from a registration
' record: the correspondence address, the supplementary identification, the interruption, the
' deregistration and the registration. NaplnPrihlasku2026 ties several of these together by
' calling NaplnAdresuZmeny2026 for the correspondence address and passing its own error code by
' reference. Each builder fills generated schema objects in place or returns them. Problems go to
' an InfoList as rows for the user, and an integer code reports the outcome, where 0 means nothing
' was flagged. Dates are written as text in the dd.MM.yyyy format.
Imports ObneDor.Fw.Base.ExtensionsArray
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pam
Imports DevExpress.Utils.VBExtensions
Imports ObneDor.EcoSun.Win.Pam.rlfo2026
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region "RLFO"

    ''' <summary>
    ''' Builds an address by appending each present part to Items and its element kind at the same
    ''' index of ItemsElementName, in a fixed order: street and house numbers, then town, postal
    ''' code and state. The two arrays must stay index-aligned, because the serializer reads each
    ''' value's element name from the matching position. Missing parts are reported to in_infoList,
    ''' and in_Vratit, passed by reference, is set to 8 for most of them so the caller sees the
    ''' failure.
    ''' </summary>
    Private Function NaplnAdresuZmeny2026(ByRef in_Adresa As ObneDor.EcoSun.Data.tAdresa, ByRef in_infoList As ObneDor.Fw.Win.InfoList, ByRef in_Vratit As Integer, in_Zamestnanec As String) As AdresaType
        Dim lAdresa As New AdresaType
        ' Accumulates a code for the street and house-number block; only 0, 6, 7 or 104 can be
        ' reached below.
        Dim kodChyby As Integer = 0
        ' With a street present, the arrays start with the street and the numbers are appended
        ' after it.
        If Not String.IsNullOrEmpty(in_Adresa.Ulica) Then
            lAdresa.Items = New String() {in_Adresa.Ulica}
            lAdresa.ItemsElementName = New rlfo2026.ItemsChoiceType() {rlfo2026.ItemsChoiceType.ulica}
            If Not String.IsNullOrEmpty(in_Adresa.Supisne) AndAlso Not String.IsNullOrEmpty(in_Adresa.Orientacne) Then
                lAdresa.Items.Add(in_Adresa.Supisne)
                lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.supCislo)
                lAdresa.Items.Add(in_Adresa.Orientacne)
                lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.oCislo)
            ElseIf Not String.IsNullOrEmpty(in_Adresa.Supisne) AndAlso String.IsNullOrEmpty(in_Adresa.Orientacne) Then
                lAdresa.Items.Add(in_Adresa.Supisne)
                lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.oCislo)
                ' Adds 104, which matches no Case in the Select below, so this path adds no
                ' message row.
                kodChyby += 104
            ElseIf String.IsNullOrEmpty(in_Adresa.Supisne) AndAlso Not String.IsNullOrEmpty(in_Adresa.Orientacne) Then
                lAdresa.Items.Add(in_Adresa.Orientacne)
                lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.oCislo)
            Else
                kodChyby += 6
            End If
        ElseIf Not String.IsNullOrEmpty(in_Adresa.Supisne) Then
            lAdresa.Items = New String() {in_Adresa.Supisne}
            lAdresa.ItemsElementName = New rlfo2026.ItemsChoiceType() {rlfo2026.ItemsChoiceType.supCislo}
        ElseIf Not String.IsNullOrEmpty(in_Adresa.Orientacne) Then
            lAdresa.Items = New String() {in_Adresa.Orientacne}
            lAdresa.ItemsElementName = New rlfo2026.ItemsChoiceType() {rlfo2026.ItemsChoiceType.supCislo}
        Else
            kodChyby += 7
        End If
        ' Turns the street/number code into a user message. Codes 6 and 7 also set in_Vratit to 8,
        ' and a code with no matching Case is silently ignored.
        If in_infoList IsNot Nothing AndAlso kodChyby > 0 Then
            Select Case kodChyby
                Case 1 ' Všeobecná chyba. Nevyplnená ulica.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnená ulica.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                Case 2 ' Nevyplnené súpisné číslo.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnené súpisné číslo.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                Case 3 ' Nevyplnená adresa.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnená ulica a súpisné číslo.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                    in_Vratit = 8
                Case 4 ' Nevyplnené orientačné číslo.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnené orientačné číslo.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                    in_Vratit = 8
                Case 5 ' Všeobecná chyba. Nevyplnená ulica.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnená ulica a orientačné číslo.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                Case 6 ' Nevyplnená súpisné a orientačné číslo.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnené súpisné a orientačné číslo.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                    in_Vratit = 8
                Case 7 ' Všeobecná chyba. Nevyplnená ulica.
                    in_infoList.PridajRiadok(String.Format("{0} - nevyplnená ulica, súpisné a orientačné číslo.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
                    in_Vratit = 8
            End Select
        End If
        ' The town, postal code and state blocks each create the arrays when no earlier part was
        ' added, and append to them otherwise, so the element order is preserved whichever parts
        ' were present.
        If Not String.IsNullOrEmpty(in_Adresa.Mesto) AndAlso lAdresa.Items Is Nothing Then
            lAdresa.Items = New String() {in_Adresa.Mesto}
            lAdresa.ItemsElementName = New rlfo2026.ItemsChoiceType() {rlfo2026.ItemsChoiceType.obec}
        ElseIf Not String.IsNullOrEmpty(in_Adresa.Mesto) AndAlso lAdresa.Items IsNot Nothing Then
            lAdresa.Items.Add(in_Adresa.Mesto)
            lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.obec)
        Else
            in_infoList.PridajRiadok(String.Format("{0} - nevyplnené mesto/obec adresy.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
            in_Vratit = 8
        End If

        If Not String.IsNullOrEmpty(in_Adresa.PSC) AndAlso lAdresa.Items Is Nothing Then
            ' Spaces are stripped from the postal code, so "811 01" is written as "81101".
            lAdresa.Items = New String() {in_Adresa.PSC.Replace(" ", "")}
            lAdresa.ItemsElementName = New rlfo2026.ItemsChoiceType() {rlfo2026.ItemsChoiceType.psc}
        ElseIf Not String.IsNullOrEmpty(in_Adresa.PSC) AndAlso lAdresa.Items IsNot Nothing Then
            lAdresa.Items.Add(in_Adresa.PSC.Replace(" ", ""))
            lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.psc)
        Else
            in_infoList.PridajRiadok(String.Format("{0} - nevyplnené PSČ adresy.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
            in_Vratit = 8
        End If

        ' The state is written as its two-letter abbreviation (Skratka2).
        If in_Adresa.Stat IsNot Nothing AndAlso lAdresa.Items Is Nothing Then
            lAdresa.Items = New String() {in_Adresa.Stat.Skratka2}
            lAdresa.ItemsElementName = New rlfo2026.ItemsChoiceType() {rlfo2026.ItemsChoiceType.stat}
        ElseIf in_Adresa.Stat IsNot Nothing AndAlso lAdresa.Items IsNot Nothing Then
            lAdresa.Items.Add(in_Adresa.Stat.Skratka2)
            lAdresa.ItemsElementName.Add(rlfo2026.ItemsChoiceType.stat)
        Else
            in_infoList.PridajRiadok(String.Format("{0} - nevyplnený štát adresy.", in_Zamestnanec), "Skontrolujte a doplňte údaje.", ObneDor.Fw.Base.EnumObrazok.Chyba)
            in_Vratit = 8
        End If
        Return lAdresa
    End Function

    ''' <summary>
    ''' Builds the supplementary identification for a change. The birth surname, birthplace,
    ''' citizenship, sex, country of birth and employment relation are filled only for a foreigner
    ''' without Slovak residence (CudzinecBezPobytuSR). The xxxSpecified flags follow the
    ''' XmlSerializer convention: a value-type element is written only when its flag is True.
    ''' </summary>
    Private Function DoplnIdentifikaciuFOzmena2026(lRL As Data.tPamRegistracnyListFO) As IdentifikaciaFODoplnokZmena
        Dim lIdentifikacia = New IdentifikaciaFODoplnokZmena

        If lRL.Zamestnanec.CudzinecBezPobytuSR Then
            lIdentifikacia.rodPriezvisko = lRL.Zamestnanec.RodnePriezvisko
        End If

        If lRL.Zamestnanec.CudzinecBezPobytuSR AndAlso lRL.Zamestnanec.MiestoNarodenia IsNot Nothing Then
            lIdentifikacia.miestoNarodenia = lRL.Zamestnanec.MiestoNarodenia.NazovObce
        End If

        If lRL.Zamestnanec.CudzinecBezPobytuSR AndAlso lRL.Zamestnanec.StatObcianstvo IsNot Nothing Then
            lIdentifikacia.statP = lRL.Zamestnanec.StatObcianstvo.Skratka2
        End If

        If lRL.Zamestnanec.CudzinecBezPobytuSR Then
            ' Maps sex to the schema codes: man is 1, woman is 2, and any other value is 0.
            Select Case lRL.Zamestnanec.Pohlavie
                Case Data.enumPohlavie.Muz
                    lIdentifikacia.pohlavie = PohlavieType.Item1
                Case Data.enumPohlavie.Zena
                    lIdentifikacia.pohlavie = PohlavieType.Item2
                Case Else
                    lIdentifikacia.pohlavie = PohlavieType.Item0
            End Select
            lIdentifikacia.pohlavieSpecified = True
        End If

        ' 7 ods. 2
        If lRL.Zamestnanec.PamKmenParametre.ZamestnanecStatutar50perc Then
            ' zamSUcastou and par7ods2 are always marked as specified, so both are written even
            ' when their value is 0.
            lIdentifikacia.zamSUcastou = 1
        Else
            lIdentifikacia.zamSUcastou = 0
        End If
        lIdentifikacia.zamSUcastouSpecified = True
        If lRL.Zamestnanec.PamKmenParametre.DochodcaZrazky Then
            lIdentifikacia.par7ods2 = 1
        Else
            lIdentifikacia.par7ods2 = 0
        End If
        lIdentifikacia.par7ods2Specified = True

        ' obecPolicajt is marked as specified only when it is 1, so a value of 0 is left out of
        ' the output.
        If lRL.PracovnyPomer.Parametre.ObecPolicajt Then
            lIdentifikacia.obecPolicajt = 1
            lIdentifikacia.obecPolicajtSpecified = True
        Else
            lIdentifikacia.obecPolicajt = 0
        End If

        If lRL.Zamestnanec.CudzinecBezPobytuSR AndAlso lRL.Zamestnanec.StatNarodenia IsNot Nothing Then
            lIdentifikacia.statNarodenia = lRL.Zamestnanec.StatNarodenia.Skratka2
        End If

        If lRL.Zamestnanec.CudzinecBezPobytuSR Then
            ' Maps the employment type to codes 1 to 4. zecPomerSpecified is set after the Select
            ' whichever Case matched, so an unlisted type is written with the field's default
            ' value.
            Select Case lRL.PracovnyPomer.TypPracovnehoPomeru
                Case Data.EnumPracovnyPomerTyp.Dohoda
                    lIdentifikacia.zecPomer = ZecPomerType.Item1
                Case Data.EnumPracovnyPomerTyp.PP
                    lIdentifikacia.zecPomer = ZecPomerType.Item2
                Case Data.EnumPracovnyPomerTyp.VZ
                    lIdentifikacia.zecPomer = ZecPomerType.Item3
                Case Data.EnumPracovnyPomerTyp.PP_nadcas_SVOP
                    lIdentifikacia.zecPomer = ZecPomerType.Item4
            End Select
            lIdentifikacia.zecPomerSpecified = True
        End If

        ' Tiver 6657
        If lRL.PracovnyPomer.TrenerRFO Then
            lIdentifikacia.trener = 1
        Else
            lIdentifikacia.trener = 0
        End If

        ' The trainer flag is emitted only when insurance starts on or after 1 January 2026. For
        ' example, a start on 31.12.2025 leaves trenerSpecified False, so the element is omitted.
        If lRL.DatumVznikuPoistenia >= New Date(2026, 1, 1) Then
            lIdentifikacia.trenerSpecified = True
        Else
            lIdentifikacia.trenerSpecified = False
        End If

        Return lIdentifikacia
    End Function

    ''' <summary>
    ''' Fills the interruption section from the record's interruption reason and dates. It returns 0
    ''' when the section was built, and 6 or 1 when there is no date at all; in that case
    ''' lPrerusenie.typPoistPrerus is left unset.
    ''' </summary>
    Private Function NaplnPrerusenie2026(lPrerusenie As RegListZecTypeTypRegListuFOPrerusenie, lRL As Data.tPamRegistracnyListFO, lInfoList As ObneDor.Fw.Win.InfoList) As Integer
        Dim chyba As Integer = 0

        Dim lPrerus = New RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerus

        lPrerus.zecPrerus = New RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerusZecPrerus
        ' The employee type is read from the employment's DruhRLFO, not from the record's own
        ' DruhRLFO.
        lPrerus.zecPrerus.typZec = lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP

        Dim dat_prerus_od As String = Nothing
        Dim dat_prerus_do As String = Nothing

        ' Reason code "6" takes its start and end from the RD date fields, and every other reason
        ' uses the interruption dates.
        If lRL.DovodPrerusenia.Kod = "6" Then
            ' Comparing a Date with Nothing in VB tests for Date.MinValue, so an unset date stays
            ' as a Nothing string.
            If lRL.DatumZaciatkuRD <> Nothing Then dat_prerus_od = lRL.DatumZaciatkuRD.ToString("dd.MM.yyyy")
            If lRL.DatumSkonceniaRD <> Nothing Then dat_prerus_do = lRL.DatumSkonceniaRD.ToString("dd.MM.yyyy")
        Else
            If lRL.DatumVznikuPrerusenia <> Nothing Then dat_prerus_od = lRL.DatumVznikuPrerusenia.ToString("dd.MM.yyyy")
            If lRL.DatumZanikuPrerusenia <> Nothing Then dat_prerus_do = lRL.DatumZanikuPrerusenia.ToString("dd.MM.yyyy")
        End If

        ' Picks the element shape from which dates exist. For example, reason "3" with only a
        ' start of 15.03.2026 produces a start element alone, carrying the date "15.03.2026" and
        ' reason "3", and no end element.
        If Not String.IsNullOrEmpty(dat_prerus_od) AndAlso Not String.IsNullOrEmpty(dat_prerus_do) Then
            Dim vznik_zanik As New PrerusenieTypeVznik_zanikPrerus With {
                .vznikPrerus = New PrerusenieVznikType With {
                    .datVzniku = dat_prerus_od,
                    .dovod = lRL.DovodPrerusenia.Kod
                },
                .zanikPrerus = New PrerusenieZanikType With {
                    .datZaniku = dat_prerus_do
                }
            }
            lPrerus.zecPrerus.Item = vznik_zanik
        ElseIf Not String.IsNullOrEmpty(dat_prerus_od) AndAlso String.IsNullOrEmpty(dat_prerus_do) Then
            Dim vznik As New PrerusenieVznikType With {
                .datVzniku = dat_prerus_od,
                .dovod = lRL.DovodPrerusenia.Kod
            }
            lPrerus.zecPrerus.Item = vznik
        ElseIf String.IsNullOrEmpty(dat_prerus_od) AndAlso Not String.IsNullOrEmpty(dat_prerus_do) Then
            Dim zanik = New PrerusenieZanikType With {
                .datZaniku = dat_prerus_do
            }
            lPrerus.zecPrerus.Item = zanik
        Else
            If lRL.DovodPrerusenia.Kod = "6" Then
                Return 6 ' "Nevyplnením dátumu vzniku prerušenia poistenia udáva zamestnávateľ nepravdivé údaje!"
            End If
            ' Neither date is known, and the reason is not "6".
            Return 1
        End If

        lPrerusenie.typPoistPrerus = lPrerus

        Return chyba
    End Function

    ''' <summary>
    ''' Fills the deregistration section and picks one of three schema variants. Employment kind
    ''' "009" gets the D variant, irregular income gets the NP variant, and all other cases get the
    ''' PP variant. chyba is never changed, so the return value is always 0, and problems reach the
    ''' caller only through lInfoList.
    ''' </summary>
    Private Function NaplnOdhlasku2026(ByRef lOdhlaska As rlfo2026.RegListZecTypeTypRegListuFOOdhlaska, ByRef lRL As Data.tPamRegistracnyListFO, lInfoList As ObneDor.Fw.Win.InfoList) As Integer
        Dim chyba As Integer = 0
        lOdhlaska.typPoistOdhl = New rlfo2026.RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhl

        If lRL.PracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
            Dim odhlaska = New rlfo2026.RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecDOdhl

            ' The employee type comes first from the record's own DruhRLFO and then from the
            ' employment's parameters. If neither is set, only a warning row is added and typZec
            ' stays unset.
            If lRL.DruhRLFO IsNot Nothing Then
                odhlaska.typZec = lRL.DruhRLFO.TypZamestnancaSP
            ElseIf lRL.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                odhlaska.typZec = lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
            Else
                lInfoList.PridajRiadok(String.Format("{0} - nevyplnenú údaj druh RLFO.", lRL.Zamestnanec.PriezviskoMenoTitul), "Zadajte druh RLFO na pracovnom pomere!", ObneDor.Fw.Base.EnumObrazok.Upozornenie)
            End If

            odhlaska.zanik = New rlfo2026.PoistenieZanikDType
            ' The insurance start is taken from the employment start, and the end from the
            ' employment end. An open-ended employment writes an empty string instead of omitting
            ' the end date.
            odhlaska.zanik.datVzniku = lRL.PracovnyPomer.Zaciatok.ToString("dd.MM.yyyy")
            If lRL.PracovnyPomer.Koniec.HasValue Then
                odhlaska.zanik.datZaniku = lRL.PracovnyPomer.Koniec.Value.ToString("dd.MM.yyyy")
            Else
                odhlaska.zanik.datZaniku = String.Empty
            End If

            ' Dodatkové vetvy
            odhlaska.datVznikPV = lRL.PracovnyPomer.Zaciatok.ToString("dd.MM.yyyy")

            lOdhlaska.typPoistOdhl.Item = odhlaska
        Else
            If lRL.PracovnyPomer.NepravidelnyPrijem Then
                ' Nepravidelný príjem
                Dim odhlaska = New rlfo2026.RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecNPOdhl

                ' The irregular-income variant sets no employee type, unlike the other two.
                odhlaska.zanik = New rlfo2026.PoistenieZanikType
                odhlaska.zanik.datVzniku = lRL.PracovnyPomer.Zaciatok.ToString("dd.MM.yyyy")
                If lRL.PracovnyPomer.Koniec.HasValue Then
                    odhlaska.zanik.datZaniku = lRL.PracovnyPomer.Koniec.Value.ToString("dd.MM.yyyy")
                Else
                    odhlaska.zanik.datZaniku = String.Empty
                End If
                lOdhlaska.typPoistOdhl.Item = odhlaska
            Else
                ' Pravidelný príjem
                Dim odhlaska = New rlfo2026.RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecPPOdhl

                If lRL.DruhRLFO IsNot Nothing Then
                    odhlaska.typZec = lRL.DruhRLFO.TypZamestnancaSP
                ElseIf lRL.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    odhlaska.typZec = lRL.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
                Else
                    lInfoList.PridajRiadok(String.Format("{0} - nevyplnený údaj druh RLFO.", lRL.Zamestnanec.PriezviskoMenoTitul), "Zadajte druh RLFO na pracovnom pomere.", ObneDor.Fw.Base.EnumObrazok.Upozornenie)
                End If

                odhlaska.zanik = New rlfo2026.PoistenieZanikType
                odhlaska.zanik.datVzniku = lRL.PracovnyPomer.Zaciatok.ToString("dd.MM.yyyy")
                If lRL.PracovnyPomer.Koniec.HasValue Then
                    odhlaska.zanik.datZaniku = lRL.PracovnyPomer.Koniec.Value.ToString("dd.MM.yyyy")
                Else
                    odhlaska.zanik.datZaniku = String.Empty
                End If

                lOdhlaska.typPoistOdhl.Item = odhlaska
            End If
        End If

        Return chyba
    End Function

    ''' <summary>
    ''' Prihlaska
    ''' </summary>
    Private Function NaplnPrihlasku2026(in_Prihlaska As RegListZecTypeTypRegListuFOPrihlaska, in_RL As Data.tPamRegistracnyListFO, ByRef in_InfoList As ObneDor.Fw.Win.InfoList) As Integer
        ' Starts at 0 and is passed by reference to the address builders, which may set it to 8.
        ' It is then overwritten by the early return 9 or by -1, whichever happens.
        Dim chyba As Integer = 0

        in_Prihlaska.identFODopl = IdentifDoplnok2026(in_RL, chyba)

        ' The permanent-residence address is added only for a foreigner without Slovak residence.
        ' If the home address is missing, the empty object created first stays in adresa and only
        ' a warning is logged.
        If in_RL.Zamestnanec.CudzinecBezPobytuSR Then
            in_Prihlaska.adresa = New RegListZecTypeTypRegListuFOPrihlaskaAdresa
            If in_RL.Zamestnanec.DomacaAdresa IsNot Nothing Then
                in_Prihlaska.adresa = AdresyBydliska2026(in_RL.Zamestnanec.DomacaAdresa, in_InfoList, chyba, in_RL.Zamestnanec.PriezviskoMenoTitul)
            Else
                lInfoList.PridajRiadok(String.Format("{0} - nevyplnená adresa trvalého bydliska zamestnanca.", in_RL.Zamestnanec.PriezviskoMenoTitul), "Skontrolujte personálne údaje zamestnanca.", ObneDor.Fw.Base.EnumObrazok.Upozornenie)
            End If
        End If

        ' Adresa prihlasovaneho
        If in_RL.Zamestnanec.PostovaAdresa IsNot Nothing Then
            in_Prihlaska.korAdresa = New AdresaSKontaktomType
            in_Prihlaska.korAdresa.adresa = NaplnAdresuZmeny2026(in_RL.Zamestnanec.PostovaAdresa, lInfoList, chyba, in_RL.Zamestnanec.PriezviskoMenoTitul)
        ElseIf in_RL.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
            in_Prihlaska.korAdresa = New AdresaSKontaktomType
            in_Prihlaska.korAdresa.adresa = NaplnAdresuZmeny2026(in_RL.Zamestnanec.AdresaZamestnanca, lInfoList, chyba, in_RL.Zamestnanec.PriezviskoMenoTitul)
        Else
            ' With no address at all, the method returns 9 at once, so typPoistPrihl is never
            ' filled.
            chyba = 9 'ziadna adresa
            lInfoList.PridajRiadok(String.Format("{0} - nevyplnená adreda zamestnanca.", in_RL.Zamestnanec.PriezviskoMenoTitul), "Skontrolujte personálne údaje zamestnanca.", ObneDor.Fw.Base.EnumObrazok.Upozornenie)
            Return chyba
        End If

        ' A Nothing result from TypPoistPrihlasky2026 replaces any earlier code with -1.
        in_Prihlaska.typPoistPrihl = TypPoistPrihlasky2026(in_RL, chyba, in_InfoList)

        If in_Prihlaska.typPoistPrihl Is Nothing Then chyba = -1

        Return chyba
    End Function

#End Region

End Class
End Namespace
