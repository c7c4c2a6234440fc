' Builds the text-XML registration list for one employee from a registration record
' (tPamRegistracnyListFO), writing through the shared lXml writer. HromadnyRLFO_XML_Text stores
' the record, its employment and its employee in the lAktualny* fields. It then writes the
' regListZec element with its typRL code and identity block, and dispatches on the record type to
' the helpers that fill typRegListuFO. The helpers read only those fields, so they must run after
' HromadnyRLFO_XML_Text has set them, and they reuse the shared pocetZmien field as a start/end
' date bitmask. Missing employee data does not stop the export: the element is left out and a
' warning row goes to lInfoList.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.Xml.XPath
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pam


Partial Public Class ExportToXMLPam

#Region "HromadnyRLFO_XML_Text"
    ''' <summary>
    ''' Writes one complete regListZec element for the record. When in_RodDov is True the record is
    ''' written as an interruption (PE) whatever its TypRLFO, both in the typRL attribute and in the
    ''' body. If the record has no employment, or the employment has no employee, the method exits
    ''' before starting any element, so no half-open element is left in lXml.
    ''' </summary>
    Private Sub HromadnyRLFO_XML_Text(ByVal in_ItemRLFO As tPamRegistracnyListFO, Optional in_RodDov As Boolean = False)

        If in_ItemRLFO.PracovnyPomer Is Nothing Then Exit Sub

        ' These fields are the shared state every helper below reads. They are set before any
        ' element is started so the helpers see the current record.
        lAktualnyPracovnyPomer = in_ItemRLFO.PracovnyPomer
        lAktualnyRLFO = in_ItemRLFO

        ' If this exit is taken, lAktualnyPracovnyPomer and lAktualnyRLFO already point at this
        ' record while lAktualnyZamestnanec still holds the previous employee.
        If lAktualnyPracovnyPomer.Zamestnanec Is Nothing Then Exit Sub
        lAktualnyZamestnanec = lAktualnyPracovnyPomer.Zamestnanec

        ' regListZec stays open for the whole method and is closed by the final EndElement.
        ' Everything the helpers write lands inside typRegListuFO within it.
        lXml.StartElementText("regListZec")

        If in_RodDov = True Then
            lXml.ZapisAtributElementText("", "typRL", Nothing, "PE")
        Else
            ' A TypRLFO outside these five values writes no typRL attribute, and below it leaves
            ' typRegListuFO empty.
            Select Case in_ItemRLFO.TypRLFO
                Case enumTypRLFO.Prihlaska
                    lXml.ZapisAtributElementText("", "typRL", Nothing, "PA")
                Case enumTypRLFO.Prerusenie
                    lXml.ZapisAtributElementText("", "typRL", Nothing, "PE")
                Case enumTypRLFO.Zmena
                    lXml.ZapisAtributElementText("", "typRL", Nothing, "ZM")
                Case enumTypRLFO.Odhlaska
                    lXml.ZapisAtributElementText("", "typRL", Nothing, "OD")
                Case enumTypRLFO.ZruseniePrihlasenia
                    lXml.ZapisAtributElementText("", "typRL", Nothing, "ZP")
            End Select
        End If

        lXml.StartElementText("identFO")
        ' RodneCislo is trimmed of surrounding spaces; the name parts are written as stored.
        lXml.ElementHodnotaText("rc", lAktualnyZamestnanec.RodneCislo.Trim(), False)
        lXml.ElementHodnotaText("priezvisko", lAktualnyZamestnanec.Priezvisko, False)
        lXml.ElementHodnotaText("meno", lAktualnyZamestnanec.Meno, False)
        ' Title elements are written only when a title record is linked; without one the element
        ' is omitted rather than written empty.
        If lAktualnyZamestnanec.Titul IsNot Nothing Then
            lXml.ElementHodnotaText("titulPred", lAktualnyZamestnanec.Titul.Titul, False)
        End If
        If lAktualnyZamestnanec.TitulZa IsNot Nothing Then
            lXml.ElementHodnotaText("titulZa", lAktualnyZamestnanec.TitulZa.TitulZa, False)
        End If

        lXml.EndElement()  'End identFO

        ' typRegListuFO wraps exactly one type-specific block, and the code string passed to the
        ' helper selects the variant inside it. For example, Zmena reuses RLFO_PrihlaskaText with
        ' "ZM".
        lXml.StartElementText("typRegListuFO")

        If in_RodDov = True Then
            RLFO_PrerusenieText("PE")
        Else
            Select Case in_ItemRLFO.TypRLFO
                Case enumTypRLFO.Prihlaska
                    RLFO_PrihlaskaText("PA")

                Case enumTypRLFO.Prerusenie
                    RLFO_PrerusenieText("PE")

                Case enumTypRLFO.Zmena
                    RLFO_PrihlaskaText("ZM")

                Case enumTypRLFO.Odhlaska
                    ' De-registration picks its variant from the TypZamestnancaSP code of the
                    ' employment's DruhRLFO, which must be set here because it is read without a
                    ' null check. Example: "ZECD2N" falls in the second list and gives "OD_ZECDX",
                    ' the same as "ZECD2"; "ZECD2NB" gives "OD_ZECxB".
                    Select Case lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
                        Case "ZEC"
                            RLFO_OdhlaskaText("OD_ZEC")
                        Case "ZECD",
                            "ZECD1", "ZECD2", "ZECD3", "ZECD4",
                            "ZECDDPP"
                            RLFO_OdhlaskaText("OD_ZECDX")
                        Case "ZECD1N", "ZECD2N", "ZECD3N", "ZECD4N",
                         "ZECDDPN"
                            RLFO_OdhlaskaText("OD_ZECDX")
                        Case "ZECD1B", "ZECD1NB", "ZECD2B", "ZECD2NB"
                            RLFO_OdhlaskaText("OD_ZECxB")
                        ' Any other type code, including an empty one, is decided by
                        ' NepravidelnyPrijem: True gives "ODN_ZEC", and False gives the same
                        ' "OD_ZEC" as plain "ZEC".
                        Case Else
                            If lAktualnyPracovnyPomer.NepravidelnyPrijem = True Then
                                RLFO_OdhlaskaText("ODN_ZEC")
                            Else
                                RLFO_OdhlaskaText("OD_ZEC")
                            End If
                    End Select

                Case enumTypRLFO.ZruseniePrihlasenia
                    ' RLFO_OdhlaskaText and RLFO_ZruseniePrihlaseniaText receive the variant code
                    ' as their only argument.
                    RLFO_ZruseniePrihlaseniaText("ZP")

            End Select
        End If


        lXml.EndElement()  'End typRegListuFO

        lXml.EndElement()  'End regListZec

    End Sub
#End Region

#Region "RLFO_PrihlaskaText"
    ''' <summary>
    ''' Writes either a prihlaska (PA) or a zmena (ZM) element; any other code writes nothing. For
    ''' PA the whole personal and insurance block comes from NaplnOsobneUdajeRLFOText. For ZM the
    ''' method writes the change date, then separate typPoistZmena blocks for the MD and RD date
    ''' pairs, and falls back to the personal block only when none of those four dates is set.
    ''' </summary>
    Private Sub RLFO_PrihlaskaText(ByVal rlfoType As String)

        If rlfoType = "PA" Or rlfoType = "ZM" Then


            Dim lPrihlaskaZmena As String = "zmena"

            If rlfoType = "PA" Then
                lPrihlaskaZmena = "prihlaska"
            End If

            lXml.StartElementText(lPrihlaskaZmena)

            If rlfoType = "PA" Then

                NaplnOsobneUdajeRLFOText(lPrihlaskaZmena)

            ElseIf rlfoType = "ZM" Then
                ' Comparing a Date with Nothing compares it with the default Date value, so an
                ' unset date skips the element. Dates are formatted as two-digit day, two-digit
                ' month and four-digit year separated by dots.
                If lAktualnyRLFO.DatumVznikuZmeny <> Nothing Then
                    lXml.ZapisAtributElementText(, "datUplatnenia", , lAktualnyRLFO.DatumVznikuZmeny.ToString("dd.MM.yyyy"))
                End If

                ' pocetZmien works as a bitmask: 1 when the MD start date is set, plus 2 when the
                ' MD end date is set. Example: only an end date gives 2, both give 3, and neither
                ' gives 0, in which case no MD block is written.
                pocetZmien = 0
                If lAktualnyRLFO.DatumZaciatkuMD <> Nothing Then pocetZmien = 1
                If lAktualnyRLFO.DatumSkonceniaMD <> Nothing Then pocetZmien = pocetZmien + 2

                If pocetZmien > 0 Then
                    lXml.StartElementText("typPoistZmena")
                    lXml.StartElementText("zecZmena")

                    ' typZec falls back to "ZEC" when the employment has no DruhRLFO; every block
                    ' in this file that writes typZec repeats the same fallback.
                    If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                        lXml.ZapisAtributElementText(, "typZec", , lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    Else
                        lXml.ZapisAtributElementText(, "typZec", , "ZEC")
                    End If

                    lXml.StartElementText("md")

                    ' Value 1 (start only) writes just zacMD. Value 3 writes zacMD and konMD
                    ' wrapped in zac_konMD. Value 2 (end only) writes just konMD through the Else
                    ' branch.
                    If pocetZmien = 1 Then
                        lXml.StartElementText("zacMD")
                        lXml.ZapisAtributElementText(" ", "datZac", , lAktualnyRLFO.DatumZaciatkuMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()
                    End If

                    If pocetZmien > 2 Then
                        lXml.StartElementText("zac_konMD")

                        lXml.StartElementText("zacMD")
                        lXml.ZapisAtributElementText(, "datZac", , lAktualnyRLFO.DatumZaciatkuMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()

                        lXml.StartElementText("konMD")
                        lXml.ZapisAtributElementText(, "datKon", , lAktualnyRLFO.DatumSkonceniaMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()

                        lXml.EndElement()
                    Else
                        If pocetZmien > 1 Then
                            lXml.StartElementText("konMD")
                            lXml.ZapisAtributElementText(, "datKon", , lAktualnyRLFO.DatumSkonceniaMD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        End If
                    End If

                    lXml.EndElement()   'endd md
                    lXml.EndElement()   'endd zecZmena
                    lXml.EndElement()   'endd typPoistZmena
                End If

                ' The bitmask is reset and rebuilt for the RD dates, so the MD result does not
                ' carry into the RD block.
                pocetZmien = 0
                If lAktualnyRLFO.DatumZaciatkuRD <> Nothing Then pocetZmien = 1
                If lAktualnyRLFO.DatumSkonceniaRD <> Nothing Then pocetZmien = pocetZmien + 2


                If pocetZmien > 0 Then
                    lXml.StartElementText("typPoistZmena")
                    lXml.StartElementText("zecZmena")

                    If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                        lXml.ZapisAtributElementText(, "typZec", , lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    Else
                        lXml.ZapisAtributElementText(, "typZec", , "ZEC")
                    End If

                    lXml.StartElementText("rd")

                    If pocetZmien = 1 Then
                        lXml.StartElementText("zacRD")
                        lXml.ZapisAtributElementText(, "datZac", , lAktualnyRLFO.DatumZaciatkuRD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()
                    End If

                    ' For value 3 the RD block writes zacRD and konRD directly under rd, without
                    ' the extra wrapper element the MD block uses.
                    If pocetZmien > 2 Then
                        lXml.StartElementText("zacRD")
                        lXml.ZapisAtributElementText(, "datZac", , lAktualnyRLFO.DatumZaciatkuRD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()

                        lXml.StartElementText("konRD")
                        lXml.ZapisAtributElementText(, "datKon", , lAktualnyRLFO.DatumSkonceniaRD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()
                    Else
                        If pocetZmien > 1 Then
                            lXml.StartElementText("konRD")
                            lXml.ZapisAtributElementText(, "datKon", , lAktualnyRLFO.DatumSkonceniaRD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        End If
                    End If

                    lXml.EndElement()   'endd rd
                    lXml.EndElement()   'endd zecZmena
                    lXml.EndElement()   'endd typPoistZmena
                End If

                ' Only a change with no MD or RD date at all carries the personal and address
                ' data. A change that sets any of these dates writes no identFODoplZmena or adresa
                ' element.
                If lAktualnyRLFO.DatumZaciatkuRD = Nothing AndAlso lAktualnyRLFO.DatumSkonceniaRD = Nothing AndAlso lAktualnyRLFO.DatumZaciatkuMD = Nothing AndAlso lAktualnyRLFO.DatumSkonceniaMD = Nothing Then
                    pocetZmien = 1 'prihlaska resp zmena vsetkeho ostatneho, ale ziadne MD RD
                    NaplnOsobneUdajeRLFOText(lPrihlaskaZmena)
                End If

            End If

            ' Closes the prihlaska or zmena element opened above for both codes.
            lXml.EndElement()   'endd prihlaska, resp. zmena
        End If

    End Sub

    ''' <summary>
    ''' Writes the supplementary identity block, the address and the insurance block for the current
    ''' employee, with element names chosen by whether lPrihlaskaZmena is "zmena" or "prihlaska".
    ''' The argument is passed ByRef but only read. Missing values are skipped and reported as
    ''' warnings through lInfoList rather than stopping the export.
    ''' </summary>
    Private Sub NaplnOsobneUdajeRLFOText(ByRef lPrihlaskaZmena As String)

        Dim lFO As String

        If lPrihlaskaZmena = "zmena" Then
            lFO = "identFODoplZmena"
        Else
            lFO = "identFODopl"
        End If

        lXml.StartElementText(lFO)

        ' Birth surname and birth date are written without checks; unlike the fields below, they
        ' never produce a warning.
        lXml.ElementHodnotaText("rodPriezvisko", lAktualnyZamestnanec.RodnePriezvisko, False)
        lXml.ElementHodnotaText("datNarodenia", lAktualnyZamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"), False)

        If lAktualnyZamestnanec.MiestoNarodenia IsNot Nothing Then
            lXml.ElementHodnotaText("miestoNarodenia", lAktualnyZamestnanec.MiestoNarodenia.NazovObce, False)
        Else
            ' The warning names the employee by CeleMenoBezFunkcie so the user can find the
            ' record, and the export continues without the element.
            lInfoList.PridajRiadok("Nevyplnený údaj: MiestoNarodenia!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte miesto narodenia zamestnanca.", EnumObrazok.ImVarovanie)
        End If

        If lAktualnyZamestnanec.StatObcianstvo IsNot Nothing Then
            lXml.ElementHodnotaText("statP", lAktualnyZamestnanec.StatObcianstvo.Skratka2, False)
        Else
            lInfoList.PridajRiadok("Nevyplnený údaj: Štátne občianstvo!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte štátne občianstvo zamestnanca.", EnumObrazok.ImVarovanie)
        End If
        ' Pohlavie is written as its underlying integer value, not its name.
        lXml.ElementHodnotaText("pohlavie", CInt(lAktualnyZamestnanec.Pohlavie).ToString, False)
        ' Both KmenParametre and its RodinnyStav must be present; either one missing gives the
        ' same warning.
        If lAktualnyZamestnanec.KmenParametre IsNot Nothing AndAlso lAktualnyZamestnanec.KmenParametre.RodinnyStav IsNot Nothing Then
            lXml.ElementHodnotaText("stav", lAktualnyZamestnanec.KmenParametre.RodinnyStav.RodinnyStavKod, False)
        Else
            lInfoList.PridajRiadok("Nevyplnený údaj: Rodinný stav!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte rodinný stav zamestnanca.", EnumObrazok.ImVarovanie)
        End If

        ' Both flags are always written as "1" or "0", never omitted. PamKmenParametre is read
        ' without a null check, so it must be set.
        If lAktualnyZamestnanec.PamKmenParametre.ZamestnanecStatutar50perc = True Then
            lXml.ElementHodnotaText("zamSUcastou", "1", False)
        Else
            lXml.ElementHodnotaText("zamSUcastou", "0", False)
        End If

        If lAktualnyZamestnanec.PamKmenParametre.DochodcaZrazky = True Then
            lXml.ElementHodnotaText("par7ods2", "1", False)
        Else
            lXml.ElementHodnotaText("par7ods2", "0", False)
        End If

        ' obecPolicajt appears only when the employee's SocPoistovna has MaObecnuPoliciu set;
        ' otherwise the element is left out entirely rather than written as "0".
        If lAktualnyZamestnanec.SocPoistovna.MaObecnuPoliciu = True Then
            If lAktualnyPracovnyPomer.Parametre.ObecPolicajt = True Then
                lXml.ElementHodnotaText("obecPolicajt", "1", False)
            Else
                lXml.ElementHodnotaText("obecPolicajt", "0", False)
            End If
        End If

        lXml.EndElement()   'end identFODoplZmena

        lXml.StartElementText("adresa")
        If lAktualnyZamestnanec.PostovaAdresa IsNot Nothing Then
            lXml.ElementHodnotaText("ulica", lAktualnyZamestnanec.PostovaAdresa.Ulica, False)
            ' supCislo is skipped for both null and empty values, while oCislo below is checked
            ' only for null, so an empty Orientacne string is written as an empty element.
            If Not String.IsNullOrEmpty(lAktualnyZamestnanec.PostovaAdresa.Supisne) Then
                lXml.ElementHodnotaText("supCislo", lAktualnyZamestnanec.PostovaAdresa.Supisne, False)
            Else
                lInfoList.PridajRiadok("Nevyplnený údaj: Súpisné číslo!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte súpisné číslo bydliska zamestnanca.", EnumObrazok.ImVarovanie)
            End If

            If lAktualnyZamestnanec.PostovaAdresa.Orientacne IsNot Nothing Then
                lXml.ElementHodnotaText("oCislo", lAktualnyZamestnanec.PostovaAdresa.Orientacne, False)
            Else
                lInfoList.PridajRiadok("Nevyplnený údaj: Orientačné číslo!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte orientačné číslo bydliska zamestnanca.", EnumObrazok.ImVarovanie)
            End If

            lXml.ElementHodnotaText("obec", lAktualnyZamestnanec.PostovaAdresa.Mesto, False)
            ' Spaces are stripped from the postal code, so "123 45" becomes "12345". A null PSC
            ' writes no psc element and gives no warning.
            If Not IsNothing(lAktualnyZamestnanec.PostovaAdresa.PSC) Then lXml.ElementHodnotaText("psc", lAktualnyZamestnanec.PostovaAdresa.PSC.Replace(" ", String.Empty), False)

            If lAktualnyZamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                lXml.ElementHodnotaText("stat", lAktualnyZamestnanec.PostovaAdresa.Stat.Skratka2, False)
            Else
                lInfoList.PridajRiadok("Nevyplnený údaj: Štát bydliska!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte štát bydliska zamestnanca.", EnumObrazok.ImVarovanie)
            End If
        Else
            lInfoList.PridajRiadok("Nevyplnený údaj: Adresa zamestnanca!", $"{lAktualnyZamestnanec.CeleMenoBezFunkcie} doplňte adresu zamestnanca.", EnumObrazok.ImVarovanie)
        End If
        ' adresa is always opened and closed, so a missing address still leaves an empty adresa
        ' element alongside the warning.
        lXml.EndElement()   'end adresa

        ' Any value other than "prihlaska" takes the change branch.
        If lPrihlaskaZmena = "prihlaska" Then
            lXml.StartElementText("typPoistPrihl")
            lXml.StartElementText("zecPrihl")

            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                lXml.ZapisAtributElementText(, "typZec", , lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            Else
                lXml.ZapisAtributElementText(, "typZec", , "ZEC")
            End If

            ' ucet is written only when an account with a non-null IBAN is linked; if BankUstav is
            ' missing, the ucet element stays empty. In this registration branch, lXmlIndexUcet is
            ' incremented once for each ucet written.
            If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                    lXml.StartElementText("ucet")
                    If Not IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet) Then
                        If Not IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav) Then
                            If Not IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN) Then
                                lXml.ElementHodnotaText("nazovSidloBanky", lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav.Nazov, False)
                                lXml.ElementHodnotaText("iban", lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN, False)
                            End If
                        End If
                        lXmlIndexUcet += 1
                    End If
                    lXml.EndElement()   'end ucet
                End If
            End If

            ' datVznikPoist is written unconditionally, even when the date is unset.
            lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"), False)
            If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing Then
                ' datVznikPV is written only for employment type code "009", and zecPomer below
                ' only for other codes, so a registration never carries both.
                If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
                    lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"), False)
                End If
            End If

            If lAktualnyPracovnyPomer.StatisObecPracoviska IsNot Nothing Then
                If Not String.IsNullOrEmpty(lAktualnyPracovnyPomer.StatisObecPracoviska.StatObce) Then
                    ' The country code stored on StatisObecPracoviska is looked up as
                    ' tStat.StatKod in the unit of work uow and written as its Skratka2. No match
                    ' writes nothing and gives no warning.
                    Dim lStat As tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("StatKod = ?", lAktualnyPracovnyPomer.StatisObecPracoviska.StatObce))
                    If lStat IsNot Nothing Then
                        lXml.ElementHodnotaText("statVykPrace", lStat.Skratka2, False)
                    End If
                End If
            End If

            If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania <> "009" Then
                ' zecPomer is "2" for a main employment (HlavnyPracovnyPomer) and "1" for any
                ' other employment type.
                If lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.HlavnyPracovnyPomer Then
                    lXml.ElementHodnotaText("zecPomer", "2", False)
                Else
                    lXml.ElementHodnotaText("zecPomer", "1", False)
                End If
            End If

            lXml.EndElement()     'end zecPrihl
            lXml.EndElement()     'end typPoistPrihl
        Else
            ' The change branch writes typPoistZmena/zecZmena with the same typZec fallback, but
            ' with no insurance start date and no datVznikPV.
            lXml.StartElementText("typPoistZmena")
            lXml.StartElementText("zecZmena")

            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                lXml.ZapisAtributElementText(, "typZec", , lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            Else
                lXml.ZapisAtributElementText(, "typZec", , "ZEC")
            End If

            ' The account rules match the registration branch, except that lXmlIndexUcet is not
            ' incremented here.
            If lAktualnyPracovnyPomer.Parametre.BankovyUcet IsNot Nothing Then
                If lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN IsNot Nothing Then
                    lXml.StartElementText("ucet")
                    If Not IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet) Then
                        If Not IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav) Then
                            If Not IsNothing(lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN) Then
                                lXml.ElementHodnotaText("nazovSidloBanky", lAktualnyPracovnyPomer.Parametre.BankovyUcet.BankUstav.Nazov, False)
                                lXml.ElementHodnotaText("iban", lAktualnyPracovnyPomer.Parametre.BankovyUcet.IBAN, False)
                            End If
                        End If
                    End If
                    lXml.EndElement()   'end ucet
                End If
            End If

            ' In a change, the work country comes straight from the record's StatVykonuPrace text,
            ' not from the workplace lookup used for a registration.
            If Not String.IsNullOrEmpty(lAktualnyRLFO.StatVykonuPrace) Then
                lXml.ElementHodnotaText("statVykPrace", lAktualnyRLFO.StatVykonuPrace, False)
            End If

            If lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania <> "009" Then
                If lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.HlavnyPracovnyPomer Then
                    lXml.ElementHodnotaText("zecPomer", "2", False)
                Else
                    lXml.ElementHodnotaText("zecPomer", "1", False)
                End If
            End If

            lXml.EndElement()     'end zecZmena
            lXml.EndElement()     'end typPoistZmena
        End If

    End Sub
#End Region

#Region "RLFO_PrerusenieText"
    ''' <summary>
    ''' Writes the prerusenie block for the current record using the same pocetZmien bitmask: 1 for
    ''' a start date (DatumVznikuPrerusenia), plus 2 for an end date. With neither date nothing is
    ''' written, which leaves typRegListuFO empty. Example: both dates give 3 and produce
    ''' vznikPrerus and zanikPrerus inside vznik_zanikPrerus.
    ''' </summary>
    Private Sub RLFO_PrerusenieText(ByVal rlfoType As String)

        pocetZmien = 0
        If lAktualnyRLFO.DatumVznikuPrerusenia <> Nothing Then pocetZmien = 1
        If lAktualnyRLFO.DatumZanikuPrerusenia <> Nothing Then pocetZmien = pocetZmien + 2

        If pocetZmien > 0 Then
            lXml.StartElementText("prerusenie")
            lXml.StartElementText("typPoistPrerus")
            lXml.StartElementText("zecPrerus")

            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                lXml.ZapisAtributElementText(, "typZec", , lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            Else
                lXml.ZapisAtributElementText(, "typZec", , "ZEC")
            End If

            If pocetZmien = 1 Then
                lXml.StartElementText("vznikPrerus")
                lXml.ZapisAtributElementText(, "datVzniku", , lAktualnyRLFO.DatumVznikuPrerusenia.ToString("dd.MM.yyyy"))
                ' A reason code is added only when DovodPrerusenia exists with a non-empty Kod.
                ' Otherwise vznikPrerus is still written, without dovod, and a warning is logged.
                If lAktualnyRLFO.DovodPrerusenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lAktualnyRLFO.DovodPrerusenia.Kod) Then
                    lXml.ZapisAtributElementText(, "dovod", , lAktualnyRLFO.DovodPrerusenia.Kod)
                Else
                    lInfoList.PridajRiadok("Chýba vyplnený dôvod prerušenia!", $"{lAktualnyRLFO.Zamestnanec.CeleMenoBezFunkcie} doplňte dôvod prerušenia v RLFO.", EnumObrazok.ImVarovanie)
                End If
                lXml.EndElement()
            End If

            If pocetZmien > 2 Then
                lXml.StartElementText("vznik_zanikPrerus")
                lXml.StartElementText("vznikPrerus")
                lXml.ZapisAtributElementText(, "datVzniku", , lAktualnyRLFO.DatumVznikuPrerusenia.ToString("dd.MM.yyyy"))
                If lAktualnyRLFO.DovodPrerusenia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lAktualnyRLFO.DovodPrerusenia.Kod) Then
                    lXml.ZapisAtributElementText(, "dovod", , lAktualnyRLFO.DovodPrerusenia.Kod)
                Else
                    lInfoList.PridajRiadok("Chýba vyplnený dôvod prerušenia!", $"{lAktualnyRLFO.Zamestnanec.CeleMenoBezFunkcie} doplňte dôvod prerušenia v RLFO.", EnumObrazok.ImVarovanie)
                End If
                lXml.EndElement()

                lXml.StartElementText("zanikPrerus")
                lXml.ZapisAtributElementText(, "datZaniku", , lAktualnyRLFO.DatumZanikuPrerusenia.ToString("dd.MM.yyyy"))
                lXml.EndElement()
                lXml.EndElement()
            Else
                ' Value 2 (end date only) writes zanikPrerus alone, with no reason attribute.
                If pocetZmien > 1 Then
                    lXml.StartElementText("zanikPrerus")
                    lXml.ZapisAtributElementText(, "datZaniku", , lAktualnyRLFO.DatumZanikuPrerusenia.ToString("dd.MM.yyyy"))
                    lXml.EndElement()
                End If
            End If

            ' Closes the three elements opened together above, innermost first.
            lXml.EndElement()   'endd zecPrerus
            lXml.EndElement()   'endd typPoistPrerus
            lXml.EndElement()   'endd prerusenie
        End If

    End Sub
#End Region

End Class

End Namespace
