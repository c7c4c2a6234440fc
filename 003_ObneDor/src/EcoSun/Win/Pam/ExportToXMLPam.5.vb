' Builds registration-list XML for employment records through the shared writer lXml.
' HromadnyRLFOpreSPText2021 drives a batch: it loops over MainCollection and hands each sheet to
' HromadnyRLFO_XML_Text2021. That method stores the current sheet, employment and employee in
' class-level fields, writes the identity block, then picks a section writer by sheet type; the
' section writers read those fields. Every StartElementText must be matched by an EndElement, and
' each section writer returns with the writer at the depth it found. Data problems are added to
' lInfoList and do not stop the export.
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.Data.Filtering
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraBars.Alerter

Imports ObneDor.Fw.EntityLogger
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' The batch loop enumerates this collection as tPamRegistracnyListFO, so an item of any other
    ''' type fails the For Each conversion at runtime.
    ''' </summary>
    <CLSCompliant(False)>
    Public MainCollection As XPCollectionSun
    ''' <summary>
    ''' This single writer is shared by every method here, so element nesting depends on each method
    ''' closing exactly what it opened.
    ''' </summary>
    <CLSCompliant(False)>
    Public lXml As XMLHelper

    ''' <summary>
    ''' Used only for the vystavenie block; when it is Nothing, the name, phone and mail are skipped
    ''' without a warning and only the date is written.
    ''' </summary>
    <CLSCompliant(False)>
    Public PouzivatelPam As tUzivatel

    ''' <summary>
    ''' Writes zruseniePrihlasky &gt; typPoistZrus &gt; zecZrus &gt; poistenie from the current
    ''' sheet and employment fields, which must already be set.
    ''' </summary>
    Private Sub RLFO_ZruseniePrihlaseniaText2023(ByVal rlfoType As String)

        lXml.StartElementText("zruseniePrihlasky")
        lXml.StartElementText("typPoistZrus")
        lXml.StartElementText("zecZrus")
        ' typZec falls back in order: the sheet's own DruhRLFO, then the employment parameters'
        ' DruhRLFO, then the literal "ZEC".
        If lAktualnyRLFO.DruhRLFO IsNot Nothing Then
            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyRLFO.DruhRLFO.TypZamestnancaSP)
        Else
            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                lXml.ZapisAtributElementText(String.Empty,
                                             "typZec",
                                             String.Empty,
                                             lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            Else
                lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
            End If
        End If

        lXml.StartElementText("poistenie")
        ' Comparing a Date with Nothing tests against the default DateTime, so this means the
        ' legal-relationship date is set. Because Or evaluates both sides, DruhZamestnania is read
        ' whenever that date is set. For example, kind "009" with that date set omits
        ' datVznikPoist here and writes datVznikPV below.
        If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing AndAlso (lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.POBy) Then

        Else
            lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
        End If


        lXml.ElementHodnotaText("datZruseniaPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))

        ' Uses the same condition as above, so exactly one of datVznikPoist or datVznikPV is
        ' written.
        If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing AndAlso (lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.POBy) Then
            lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"))
        End If


        ' Closes poistenie; the next three calls close zecZrus, typPoistZrus and zruseniePrihlasky
        ' in reverse order of opening.
        lXml.EndElement()

        lXml.EndElement()
        lXml.EndElement()
        lXml.EndElement()

    End Sub

    ''' <summary>
    ''' Writes the employer identification, then the list of employee sheets, then the issuer block
    ''' dated today.
    ''' </summary>
    Private Sub HromadnyRLFOpreSPText2021()
        RLFOZamestnavateIdentifikacia()
        lXml.StartElementText("zoznamRLZec")
        lXml.StartElementText("regListyZec")

        'typ poistenca=ZEC

        For Each itemRLFO As tPamRegistracnyListFO In MainCollection

            ' A sheet without parameters or DruhRLFO is reported as an error and skipped, and the
            ' batch continues. This guard ensures the Odhlaska dispatch, which reads
            ' Parametre.DruhRLFO directly, sees a non-null value.
            If itemRLFO.PracovnyPomer.Parametre Is Nothing OrElse itemRLFO.PracovnyPomer.Parametre.DruhRLFO Is Nothing Then
                lInfoList.PridajRiadok($"Zamestananec {itemRLFO.PracovnyPomer.CelyNazovPP} nemá zadané parametre PP, alebo Druh RLFO!", "Skontrolujte pracovný pomer!", EnumObrazok.Chyba)
            Else
                ' Passing False makes the sheet's own TypRLFO decide both the typRL attribute and
                ' the body.
                HromadnyRLFO_XML_Text2021(itemRLFO, False)
            End If
        Next

        lXml.EndElement()
        lXml.EndElement()
        lXml.StartElementText("vystavenie")
        If PouzivatelPam IsNot Nothing Then
            lXml.ElementHodnotaText("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko)

            ' A missing phone or mail leaves that element out and adds only a warning, so the file
            ' is still produced.
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon)
            Else
                lInfoList.PridajRiadok("Používateľ nemá vyplnené telefónne číslo!", "Doplňte používateľovi telefónne číslo.", EnumObrazok.Varovanie)
            End If

            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lXml.ElementHodnotaText("mail", PouzivatelPam.Mail)
            Else
                lInfoList.PridajRiadok("Používateľ nemá vyplnený e-mail!", "Doplňte používateľovi e-mail.", EnumObrazok.Varovanie)
            End If
        End If

        ' datumVyst is always the current date, not a date taken from the sheets.
        lXml.ElementHodnotaText("datumVyst", Today.ToString("dd.MM.yyyy"))
    End Sub

    ''' <summary>
    ''' Writes one regListZec element. When in_RodDov is True, the sheet is written as an
    ''' interruption ("PE") whatever its TypRLFO is.
    ''' </summary>
    Private Sub HromadnyRLFO_XML_Text2021(ByVal in_ItemRLFO As tPamRegistracnyListFO,
                                Optional ByVal in_RodDov As Boolean = False)

        ' If the employment or its employee is Nothing, nothing is written and the class-level
        ' current fields keep their previous values.
        If in_ItemRLFO.PracovnyPomer IsNot Nothing Then

            ' These fields must be set before the section writers run, because those writers read
            ' them instead of taking parameters.
            lAktualnyPracovnyPomer = in_ItemRLFO.PracovnyPomer
            lAktualnyRLFO = in_ItemRLFO

            If lAktualnyPracovnyPomer.Zamestnanec IsNot Nothing Then
                lAktualnyZamestnanec = lAktualnyPracovnyPomer.Zamestnanec

                lXml.StartElementText("regListZec")
                If in_RodDov Then
                    lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "PE")
                Else
                    ' A TypRLFO outside these five cases leaves regListZec with no typRL attribute
                    ' and, below, an empty typRegListuFO.
                    Select Case in_ItemRLFO.TypRLFO
                        Case enumTypRLFO.Prihlaska
                            lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "PA")
                        Case enumTypRLFO.Prerusenie
                            lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "PE")
                        Case enumTypRLFO.Zmena
                            lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "ZM")
                        Case enumTypRLFO.Odhlaska
                            lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "OD")
                        Case enumTypRLFO.ZruseniePrihlasenia
                            lXml.ZapisAtributElementText(String.Empty, "typRL", Nothing, "ZP")
                    End Select
                End If

                lXml.StartElementText("identFO")

                If Not String.IsNullOrEmpty(lAktualnyPracovnyPomer.ICPVznec) Then
                    Dim ICPV_string As String
                    ICPV_string = lAktualnyPracovnyPomer.ICPVznec.Trim
                    ' The trimmed value is left-padded with zeros to 12 characters; for example,
                    ' "12345" becomes "000000012345". A longer value is kept as it is.
                    lXml.ElementHodnotaText("icpv", ICPV_string.PadLeft(12, "0"c))
                End If

                lXml.ElementHodnotaText("rc", lAktualnyZamestnanec.RodneCislo.Trim)

                lXml.ElementHodnotaText("priezvisko", lAktualnyZamestnanec.Priezvisko)
                lXml.ElementHodnotaText("meno", lAktualnyZamestnanec.Meno)
                lXml.ElementHodnotaText("datumNarodenia", lAktualnyZamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"))

                'nasledujúci údaj vypĺňame len pri nahlasovaní prijímateľov dôchodkov a OCP/ZEC
                If in_ItemRLFO.TypRLFO = enumTypRLFO.Prihlaska Or in_ItemRLFO.TypRLFO = enumTypRLFO.Zmena Then
                    ' The foreigner flag is written only for registrations and changes, as "1" or
                    ' "0".
                    lXml.ElementHodnotaText("priznakCudzinec", If(lAktualnyZamestnanec.CudzinecBezPobytuSR = True, "1", "0"))
                End If

                ' A missing phone or e-mail still writes the element, empty, with the third
                ' argument True.
                If lAktualnyZamestnanec.Telefon IsNot Nothing Then
                    lXml.ElementHodnotaText("telefon", lAktualnyZamestnanec.Telefon.Cislo.Trim)
                Else
                    lXml.ElementHodnotaText("telefon", String.Empty, True)
                End If

                If lAktualnyZamestnanec.MailZamestnanca IsNot Nothing Then
                    lXml.ElementHodnotaText("email", lAktualnyZamestnanec.MailZamestnanca.Cislo.Trim)
                Else
                    lXml.ElementHodnotaText("email", String.Empty, True)
                End If

                lXml.EndElement()   'identFO

                'tu neupravujem, lO_ZEC, dat_vznik_RD, TYP RD sa nevypĺňa
                lXml.StartElementText("typRegListuFO")
                If in_RodDov Then
                    RLFO_PrerusenieText2021("PE")
                Else
                    Select Case in_ItemRLFO.TypRLFO
                        Case enumTypRLFO.Prihlaska
                            RLFO_PrihlaskaText2021("PA")
                        Case enumTypRLFO.Prerusenie
                            RLFO_PrerusenieText2021("PE")
                        Case enumTypRLFO.Zmena
                            RLFO_PrihlaskaText2021("ZM")
                        Case enumTypRLFO.Odhlaska
                            ' The deregistration variant depends on the employee type code. Plain
                            ' "ZEC" gives OD_ZEC, the ZECD family (with or without the N suffix)
                            ' gives OD_ZECDX, and codes ending in B give OD_ZECxB. For example,
                            ' "ZECD2NB" gives OD_ZECxB.
                            Select Case lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP
                                Case "ZEC"
                                    RLFO_OdhlaskaText2021("OD_ZEC")
                                Case "ZECD", "ZECD1", "ZECD2", "ZECD3", "ZECD4", "ZECDDPP"
                                    RLFO_OdhlaskaText2021("OD_ZECDX")

                                Case "ZECD1N", "ZECD2N", "ZECD3N", "ZECD4N", "ZECDDPN"
                                    RLFO_OdhlaskaText2021("OD_ZECDX")

                                Case "ZECD1B", "ZECD1NB", "ZECD2B", "ZECD2NB"
                                    RLFO_OdhlaskaText2021("OD_ZECxB")

                                Case Else
                                    ' For any other code, the employment's irregular-income flag
                                    ' chooses between ODN_ZEC and OD_ZEC.
                                    If lAktualnyPracovnyPomer.NepravidelnyPrijem = True Then
                                        RLFO_OdhlaskaText2021("ODN_ZEC")
                                    Else
                                        RLFO_OdhlaskaText2021("OD_ZEC")
                                    End If

                            End Select
                        Case enumTypRLFO.ZruseniePrihlasenia
                            ' This path uses the 2021 cancellation writer, not
                            ' RLFO_ZruseniePrihlaseniaText2023 above.
                            RLFO_ZruseniePrihlaseniaText2021("ZP")
                    End Select
                End If

                ' Closes the wrapper opened before the type dispatch, then the regListZec opened
                ' for this sheet.
                lXml.EndElement()   'typRegListuFO
                lXml.EndElement()   'regListZec
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes a prihlaska element for "PA" or a zmena element for "ZM".
    ''' </summary>
    Private Sub RLFO_PrihlaskaText2021(ByVal rlfoType As String)
        ' Any other code writes nothing, not even the wrapper element.
        If rlfoType = "PA" Or rlfoType = "ZM" Then

            Dim lTypZmeny As String = "zmena"
            If rlfoType = "PA" Then
                lTypZmeny = "prihlaska"
            End If

            lXml.StartElementText(lTypZmeny)
            If rlfoType = "PA" Then
                NaplnOsobneUdajeRLFOText2021(lTypZmeny)
            ElseIf rlfoType = "ZM" Then
                ' datUplatnenia is written right after the zmena element opens, and only when a
                ' change date is set.
                If lAktualnyRLFO.DatumVznikuZmeny <> Nothing Then
                    lXml.ZapisAtributElementText("", "datUplatnenia", "", lAktualnyRLFO.DatumVznikuZmeny.ToString("dd.MM.yyyy"))
                End If
                ' pocetZmien is used as a two-bit mask: a set start date adds 1 and a set end date
                ' adds 2. The values are 1 for start only, 2 for end only and 3 for both.
                pocetZmien = 0
                If lAktualnyRLFO.DatumZaciatkuMD <> Nothing Then
                    pocetZmien = 1
                End If
                If lAktualnyRLFO.DatumSkonceniaMD <> Nothing Then
                    pocetZmien += 2
                End If

                If pocetZmien > 0 Then
                    lXml.StartElementText("typPoistZmena")
                    lXml.StartElementText("zecZmena")

                    ' Unlike the 2023 cancellation writer, typZec here ignores the sheet's own
                    ' DruhRLFO and uses only the employment parameters, otherwise "ZEC".
                    If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
                    End If

                    lXml.StartElementText("md")
                    ' Mask value 1 means only the maternity start is reported.
                    If pocetZmien = 1 Then
                        lXml.StartElementText("zacMD")
                        lXml.ZapisAtributElementText(" ", "datZac", "", lAktualnyRLFO.DatumZaciatkuMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()
                    End If

                    ' With both dates (3), zacMD and konMD are grouped under zac_konMD; with only
                    ' the end date (2), konMD stands alone.
                    If pocetZmien > 2 Then
                        lXml.StartElementText("zac_konMD")
                        lXml.StartElementText("zacMD")
                        lXml.ZapisAtributElementText(String.Empty, "datZac", String.Empty, lAktualnyRLFO.DatumZaciatkuMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()

                        lXml.StartElementText("konMD")
                        lXml.ZapisAtributElementText(String.Empty, "datKon", String.Empty, lAktualnyRLFO.DatumSkonceniaMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()

                        lXml.EndElement()   'zac_konMD
                    ElseIf pocetZmien > 1 Then
                        lXml.StartElementText("konMD")
                        lXml.ZapisAtributElementText(String.Empty, "datKon", String.Empty, lAktualnyRLFO.DatumSkonceniaMD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()
                    End If
                    lXml.EndElement()   'MD
                    lXml.EndElement()   'Zec zmena
                    lXml.EndElement()   'typPoistZmena
                End If


                pocetZmien = 0
                ' The parental dates use the same mask encoding. When both maternity and parental
                ' dates exist, two separate typPoistZmena elements are written.
                If lAktualnyRLFO.DatumZaciatkuRD <> Nothing Then
                    pocetZmien = 1
                End If
                If lAktualnyRLFO.DatumSkonceniaRD <> Nothing Then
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
                        lXml.ZapisAtributElementText(String.Empty, "datZac", "", lAktualnyRLFO.DatumZaciatkuRD.ToString("dd.MM.yyyy"))
                        lXml.EndElement()
                    End If

                    ' With both parental dates, zacRD and konRD are written as siblings directly
                    ' under rd, with no grouping element like zac_konMD.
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
                    lXml.EndElement()   'RD
                    lXml.EndElement()   'Zec zmena
                    lXml.EndElement()   'typPoistZmena
                End If

                'ak nie je vyplnené tak.. tu by mal byť len osobné údaje
                If lAktualnyRLFO.DatumZaciatkuRD = Nothing AndAlso lAktualnyRLFO.DatumSkonceniaRD = Nothing AndAlso lAktualnyRLFO.DatumZaciatkuMD = Nothing AndAlso lAktualnyRLFO.DatumSkonceniaMD = Nothing Then
                    ' When none of the four dates is set, the change sheet carries personal data
                    ' instead of insurance changes.
                    pocetZmien = 1
                    NaplnOsobneUdajeRLFOText2021(lTypZmeny)
                End If

            End If
            ' Closes the prihlaska or zmena element opened above, for both codes.
            lXml.EndElement()   'prihlaska/zmena

        End If
    End Sub


End Class
End Namespace
