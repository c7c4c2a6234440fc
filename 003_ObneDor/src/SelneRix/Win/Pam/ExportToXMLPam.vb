' Builds the bulk XML export of employee registration lists in the 2023 SP text layout, writing
' through the shared writer lXml and reporting problems as rows in lInfoList.
' HromadnyRLFOpreSPText2023 writes the employer identification, then one regListZec element per
' item of MainCollection through HromadnyRLFO_XML_Text2023, then the issuer block.
' HromadnyRLFO_XML_Text2023 stores the current employment, list and employee in class fields that
' the Text2023 helpers read, so it must run before them for each item. Nesting comes only from
' pairing StartElementText with EndElement, so any new branch has to keep those calls balanced.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data.VystupneSuboroveFormulare
Imports ObneDor.Fw.Base
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.SelneRix.Data.VystupneSuboroveFormulare.v2022

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam


#Region "Hromadny export RLFO pre SPText2023"

        ''' <summary>
        ''' Items are written in MainCollection order inside zoznamRLZec/regListyZec; invalid items
        ''' become error rows and are left out of the XML, so the export never stops on one bad
        ''' employee.
        ''' </summary>
        Private Sub HromadnyRLFOpreSPText2023()
            Dim lItemRLFO As tPamRegistracnyListFO
            RLFOZamestnavateIdentifikacia()
            lXml.StartElementText("zoznamRLZec")
            lXml.StartElementText("regListyZec")
            For Each lItemRLFO In MainCollection
                ' This filter is what lets the deregistration branch of HromadnyRLFO_XML_Text2023
                ' read Parametre.DruhRLFO without its own null check.
                If lItemRLFO.PracovnyPomer.Parametre Is Nothing OrElse lItemRLFO.PracovnyPomer.Parametre.DruhRLFO Is Nothing Then
                    lInfoList.PridajRiadok(String.Format("Zamestananec {0} nemá zadané parametre PP, alebo Druh RLFO!", lItemRLFO.PracovnyPomer.CelyNazovPP), "Skontrolujte pracovný pomer!", EnumObrazok.Error)
                Else
                    HromadnyRLFO_XML_Text2023(lItemRLFO)

                End If
            Next
            ' Closes regListyZec first, then zoznamRLZec, matching the two opens above.
            lXml.EndElement()
            lXml.EndElement()
            ' With no PouzivatelPam only datumVyst is written; otherwise the name is always
            ' written, while phone and mail are written only when non-empty and each missing one
            ' adds a warning row.
            lXml.StartElementText("vystavenie")
            If PouzivatelPam IsNot Nothing Then
                lXml.ElementHodnotaText("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko, False)
                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                    lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, False)
                Else
                    lInfoList.PridajRiadok("Používateľ nemá vyplnené telefónne číslo!", "Doplňte používateľovi telefónne číslo.", EnumObrazok.Warning)
                End If
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                    lXml.ElementHodnotaText("mail", PouzivatelPam.Mail, False)
                Else
                    lInfoList.PridajRiadok("Používateľ nemá vyplnený e-mail!", "Doplňte používateľovi e-mail.", EnumObrazok.Warning)
                End If
            End If
            ' The issue date is the current day formatted as dd.MM.yyyy, the same pattern used for
            ' every date in this export.
            lXml.ElementHodnotaText("datumVyst", Today.ToString("dd.MM.yyyy"), False)
        End Sub

        ''' <summary>
        ''' Writes one regListZec element whose typRL attribute and typRegListuFO body are chosen
        ''' from TypRLFO; in_RodDov set to True forces the interruption form "PE" for both, whatever
        ''' TypRLFO holds. The early returns happen before any element is opened, so a skipped item
        ''' leaves the XML untouched, though lAktualnyPracovnyPomer and lAktualnyRLFO are already
        ''' replaced when only Zamestnanec is missing.
        ''' </summary>
        Private Sub HromadnyRLFO_XML_Text2023(ByVal in_ItemRLFO As tPamRegistracnyListFO, Optional ByVal in_RodDov As Boolean = False)
            If in_ItemRLFO.PracovnyPomer Is Nothing Then Return
            lAktualnyPracovnyPomer = in_ItemRLFO.PracovnyPomer
            lAktualnyRLFO = in_ItemRLFO
            If lAktualnyPracovnyPomer.Zamestnanec Is Nothing Then Return
            lAktualnyZamestnanec = lAktualnyPracovnyPomer.Zamestnanec
            lXml.StartElementText("regListZec")
            If in_RodDov Then
                lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "PE")
            Else

                ' A TypRLFO outside these five cases writes no typRL attribute, and the matching
                ' Select below then writes nothing inside typRegListuFO either.
                Select Case in_ItemRLFO.TypRLFO
                    Case enumTypRLFO.eZamestnanieNove
                        lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "PA")
                    Case enumTypRLFO.ePrerusenie
                        lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "PE")
                    Case enumTypRLFO.eZmena
                        lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "ZM")
                    Case enumTypRLFO.eOdhlasenie
                        lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "OD")
                    Case enumTypRLFO.eZrusenie
                        lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "ZP")
                End Select
            End If

            lXml.StartElementText("identFO")
            If Not String.IsNullOrEmpty(lAktualnyPracovnyPomer.ICPVznec) Then
                Dim lIcpv As String = lAktualnyPracovnyPomer.ICPVznec.Trim()
                ' The trimmed value is zero-padded on the left to 12 characters, e.g. "12345"
                ' becomes "000000012345"; a longer value is kept whole because PadLeft never
                ' truncates.
                lXml.ElementHodnotaText("icpv", lIcpv.PadLeft(12, "0"c), False)
            End If
            lXml.ElementHodnotaText("rc", lAktualnyZamestnanec.RodneCislo.Trim(), False)
            lXml.ElementHodnotaText("priezvisko", lAktualnyZamestnanec.Priezvisko, False)
            lXml.ElementHodnotaText("meno", lAktualnyZamestnanec.Meno, False)
            lXml.ElementHodnotaText("datumNarodenia", lAktualnyZamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"), False)
            ' The foreigner flag is written only for new-employment and change lists, as "1" or
            ' "0".
            If in_ItemRLFO.TypRLFO = enumTypRLFO.eZamestnanieNove Or in_ItemRLFO.TypRLFO = enumTypRLFO.eZmena Then
                If lAktualnyZamestnanec.CudzinecBezPobytuSR Then
                    lXml.ElementHodnotaText("priznakCudzinec", "1", False)
                Else
                    lXml.ElementHodnotaText("priznakCudzinec", "0", False)
                End If
            End If

            ' Both telefon and email are written in either branch; when the contact record is
            ' missing an empty value is passed with the last argument True.
            If lAktualnyZamestnanec.Telefon IsNot Nothing Then
                lXml.ElementHodnotaText("telefon", lAktualnyZamestnanec.Telefon.Cislo.Trim(), False)
            Else
                lXml.ElementHodnotaText("telefon", String.Empty, True)
            End If
            If lAktualnyZamestnanec.MailZamestnanca IsNot Nothing Then
                lXml.ElementHodnotaText("email", lAktualnyZamestnanec.MailZamestnanca.Cislo.Trim(), False)
            Else
                lXml.ElementHodnotaText("email", String.Empty, True)
            End If
            lXml.EndElement()
            lXml.StartElementText("typRegListuFO")
            If in_RodDov Then
                RLFO_PrerusenieText2023("PE")
            Else
                Select Case in_ItemRLFO.TypRLFO
                    Case enumTypRLFO.eZamestnanieNove
                        RLFO_PrihlaskaText2023(in_ItemRLFO)
                    Case enumTypRLFO.ePrerusenie
                        RLFO_PrerusenieText2023("PE")
                    Case enumTypRLFO.eZmena
                        RLFO_PrihlaskaText2023(in_ItemRLFO)
                    Case enumTypRLFO.eOdhlasenie
                        ' DruhRLFO is dereferenced without a check, so callers must guarantee it
                        ' is set, as HromadnyRLFOpreSPText2023 does by skipping such items.
                        Dim lTyp As String = lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
                        ' Employee-type codes are matched exactly: plain "ZEC" maps to OD_ZEC, the
                        ' D, DPP and N variants share OD_ZECDX, the B variants map to OD_ZECxB,
                        ' and any other code falls back on the irregular-income flag.
                        Select Case lTyp
                            Case "ZEC"
                                RLFO_OdhlaskaText2023("OD_ZEC")
                            Case "ZECD", "ZECD1", "ZECD2", "ZECD3", "ZECD4", "ZECDDPP"
                                RLFO_OdhlaskaText2023("OD_ZECDX")
                            Case "ZECD1N", "ZECD2N", "ZECD3N", "ZECD4N", "ZECDDPN"
                                RLFO_OdhlaskaText2023("OD_ZECDX")
                            Case "ZECD1B", "ZECD1NB", "ZECD2B", "ZECD2NB"
                                RLFO_OdhlaskaText2023("OD_ZECxB")
                            Case Else
                                If lAktualnyPracovnyPomer.NepravidelnyPrijem Then
                                    RLFO_OdhlaskaText2023("ODN_ZEC")
                                Else
                                    RLFO_OdhlaskaText2023("OD_ZEC")
                                End If
                        End Select

                    Case enumTypRLFO.eZrusenie
                        RLFO_ZruseniePrihlaseniaText2023("ZP")
                End Select
            End If
            ' Closes typRegListuFO, then regListZec.
            lXml.EndElement()
            lXml.EndElement()
        End Sub

        ''' <summary>
        ''' Handles only new-employment and change lists; for other types nothing is written. The
        ''' element is named "prihlaska" for new employment and "zmena" for changes and is closed at
        ''' the end of the outer If.
        ''' </summary>
        Private Sub RLFO_PrihlaskaText2023(ByRef in_RLFO As tPamRegistracnyListFO)
            If in_RLFO.TypRLFO = enumTypRLFO.eZmena Or in_RLFO.TypRLFO = enumTypRLFO.eZamestnanieNove Then
                Dim lTypPoistencaRLFO As String = "zmena"
                If in_RLFO.TypRLFO = enumTypRLFO.eZamestnanieNove Then
                    lTypPoistencaRLFO = "prihlaska"
                End If

                lXml.StartElementText(lTypPoistencaRLFO)
                If in_RLFO.TypRLFO = enumTypRLFO.eZamestnanieNove Then
                    NaplnOsobneUdajeRLFOText2023(lTypPoistencaRLFO)
                ElseIf in_RLFO.TypRLFO = enumTypRLFO.eZmena Then
                    ' Date.MinValue means "not entered" for every date on the list, so unset dates
                    ' produce no attribute or element.
                    If lAktualnyRLFO.DatumVznikuZmeny <> Date.MinValue Then
                        lXml.ZapisAtributElementText(String.Empty, "datUplatnenia", String.Empty, lAktualnyRLFO.DatumVznikuZmeny.ToString("dd.MM.yyyy"))
                    End If
                    ' pocetZmien is a class field used as a two-bit mask: 1 for a start date, plus
                    ' 2 for an end date, giving 1 = start only, 2 = end only, 3 = both; it is
                    ' reset before the MD block and again before the RD block.
                    pocetZmien = 0
                    If lAktualnyRLFO.DatumZaciatkuMD <> Date.MinValue Then
                        pocetZmien = 1
                    End If
                    If lAktualnyRLFO.DatumSkonceniaMD <> Date.MinValue Then
                        pocetZmien += 2
                    End If
                    If pocetZmien > 0 Then
                        lXml.StartElementText("typPoistZmena")
                        lXml.StartElementText("zecZmena")
                        ' Without a DruhRLFO the employee type falls back to "ZEC".
                        If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
                        End If

                        lXml.StartElementText("md")
                        ' Worked case: with start and end both set, pocetZmien is 3, so this
                        ' branch is skipped and the next one writes zacMD and konMD wrapped
                        ' together in zac_konMD.
                        If pocetZmien = 1 Then
                            lXml.StartElementText("zacMD")
                            lXml.ZapisAtributElementText(" ", "datZac", String.Empty, lAktualnyRLFO.DatumZaciatkuMD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        End If
                        If pocetZmien > 2 Then
                            lXml.StartElementText("zac_konMD")
                            lXml.StartElementText("zacMD")
                            lXml.ZapisAtributElementText(String.Empty, "datZac", String.Empty, lAktualnyRLFO.DatumZaciatkuMD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                            lXml.StartElementText("konMD")
                            lXml.ZapisAtributElementText(String.Empty, "datKon", String.Empty, lAktualnyRLFO.DatumSkonceniaMD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                            lXml.EndElement()
                        ElseIf pocetZmien > 1 Then
                            lXml.StartElementText("konMD")
                            lXml.ZapisAtributElementText(String.Empty, "datKon", String.Empty, lAktualnyRLFO.DatumSkonceniaMD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        End If
                        ' Closes md, zecZmena and typPoistZmena, in that order.
                        lXml.EndElement()
                        lXml.EndElement()
                        lXml.EndElement()
                    End If
                    ' The RD block follows the same mask, but with both dates set it writes zacRD
                    ' and konRD directly under rd, without a wrapping element.
                    pocetZmien = 0
                    If lAktualnyRLFO.DatumZaciatkuRD <> Date.MinValue Then
                        pocetZmien = 1
                    End If
                    If lAktualnyRLFO.DatumSkonceniaRD <> Date.MinValue Then
                        pocetZmien += 2
                    End If
                    If pocetZmien > 0 Then
                        lXml.StartElementText("typPoistZmena")
                        lXml.StartElementText("zecZmena")
                        If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
                        End If

                        lXml.StartElementText("rd")
                        If pocetZmien = 1 Then
                            lXml.StartElementText("zacRD")
                            lXml.ZapisAtributElementText(String.Empty, "datZac", String.Empty, lAktualnyRLFO.DatumZaciatkuRD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        End If
                        If pocetZmien > 2 Then
                            lXml.StartElementText("zacRD")
                            lXml.ZapisAtributElementText(String.Empty, "datZac", String.Empty, lAktualnyRLFO.DatumZaciatkuRD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                            lXml.StartElementText("konRD")
                            lXml.ZapisAtributElementText(String.Empty, "datKon", String.Empty, lAktualnyRLFO.DatumSkonceniaRD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        ElseIf pocetZmien > 1 Then
                            lXml.StartElementText("konRD")
                            lXml.ZapisAtributElementText(String.Empty, "datKon", String.Empty, lAktualnyRLFO.DatumSkonceniaRD.ToString("dd.MM.yyyy"))
                            lXml.EndElement()
                        End If
                        lXml.EndElement()
                        lXml.EndElement()
                        lXml.EndElement()
                    End If
                    ' When no MD or RD date is entered, the change list carries the personal data
                    ' instead, written inside the zmena element.
                    If lAktualnyRLFO.DatumZaciatkuRD = Date.MinValue AndAlso lAktualnyRLFO.DatumSkonceniaRD = Date.MinValue AndAlso lAktualnyRLFO.DatumZaciatkuMD = Date.MinValue AndAlso lAktualnyRLFO.DatumSkonceniaMD = Date.MinValue Then
                        pocetZmien = 1
                        NaplnOsobneUdajeRLFOText2023(lTypPoistencaRLFO)
                    End If
                End If



                ' Closes the prihlaska or zmena element opened before the type branches.
                lXml.EndElement()
            End If

        End Sub


#End Region


    End Class
End Namespace
