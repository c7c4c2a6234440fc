' Builds fixed-width EDI text records for document items. VratTXT_LIN turns one tPolFS item into a
' single LIN line by appending fields in a fixed order. Each field goes through EdiNastavDlzkuLeft
' or EdiNastavDlzkuRight with its own width, so a field's position depends on every field before
' it. Installation flags in ADE.SpolocneAppDataEcoSun and the customer's name choose prices, codes
' and reference data, while modifikacia chooses decimal places. The method reads the item, its
' DokladFS and DokladVE documents, and queries Uow for collecting items and original invoices;
' VratTXT_TXT12 returns a TXT record of fixed label texts.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridVe

    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

#Region "EDI"

    ''' <summary>
    ''' Vráti txt pre EDI položku
    ''' </summary>    
    ''' <param name="modifikacia">1 - bez ceny, kody; 
    '''                           2 - bez cien s kodmi
    '''                           3 - s bez cien, kody 
    '''                           4 - s bez cien, bez kodov 
    '''                           5 - vsetky kody a ceny
    '''                           6 - vsetko 4 des miesta
    '''                           7 - FENREVEL Koop
    '''                           9 - vydajky Nove
    '''                           10 - pre Evnoza-kozmeticky ceny na 4es</param>    
    Private Function VratTXT_LIN(polozka As tPolFS, poradie As Integer, CisloDL As String, modifikacia As Integer, zakladPDP As Decimal) As String

        ' The result is built by appending one field at a time, so inserting, removing or
        ' reordering a step shifts every later column of the record. Only modifikacia values 2, 3,
        ' 5, 9 and 10 change the output here; any other value takes the two-decimal branches and
        ' leaves the VAT amount field empty.
        Dim vysledok As String
        Dim pomStr As String
        Dim platiPre5 As Boolean

        ' Holds only for Velvovik customers whose name contains "metro", in any case. It switches
        ' the decimals for modifikacia 3, the credit-note reference block, and suppresses the AE
        ' code.
        platiPre5 = ADE.SpolocneAppDataEcoSun.Velvovik AndAlso polozka.DokladFS.Organizacia.Nazov.ToLower.Contains("metro")

        ' Des sets the decimals for the modifikacia 3 and 9 price column and for the discount
        ' value in every mode, and it is shared by modes 3, 9 and 10 in the unit price and total
        ' columns. Example: modifikacia 3 for a "metro" customer gives 3 decimals, but modifikacia
        ' 9 for the same customer keeps 4.
        Dim Des As Integer = 4
        If modifikacia = 3 AndAlso platiPre5 Then
            Des = 3
        End If

        ' For Velvovik "coop" customers and for EvnoZa, list prices, discount percentage and
        ' discount value are never output. The price columns then carry the after-discount price.
        Dim neplatiNapredZlavu As Boolean = True
        If ADE.SpolocneAppDataEcoSun.Velvovik AndAlso polozka.DokladFS.Organizacia.Nazov.ToLower.Contains("coop") Then
            neplatiNapredZlavu = False
        End If
        If ADE.SpolocneAppDataEcoSun.EvnoZa Then
            neplatiNapredZlavu = False
        End If

        vysledok = ""
        pomStr = ""

        ' Every line starts with the record tag "LIN", followed by the item's order number in a
        ' width of 6.
        vysledok = "LIN"
        pomStr = poradie.ToString
        vysledok &= EdiNastavDlzkuLeft(pomStr, 6)           '   1. poradove cislo polozky

        ' An item without a catalog entry, or with an empty EAN or number, gets an empty field
        ' rather than failing.
        pomStr = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.EAN.IsNotEmpty, polozka.Katalog.EAN, ""))
        vysledok &= EdiNastavDlzkuRight(pomStr, 25)         '  EAN

        pomStr = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.Cislo.IsNotEmpty, polozka.Katalog.Cislo, ""))
        vysledok &= EdiNastavDlzkuRight(pomStr, 25)         '  KATCO

        pomStr = "Z"
        vysledok &= EdiNastavDlzkuRight(pomStr, 3)          '  KODCO1: zakaznik  , C62 kusy, PCE pary

        ' The selridex installation reports Vydaj, all others report Vydaj_mj.
        If ADE.SpolocneAppDataEcoSun.selridex Then
            pomStr = polozka.Vydaj.ToStringInvariant(3, 3)     '  Mnozstvo
        Else
            pomStr = polozka.Vydaj_mj.ToStringInvariant(3, 3)     '  Mnozstvo
        End If

        vysledok &= EdiNastavDlzkuLeft(pomStr, 12)

        ' The currency switch is read from DokladVE, and the Cm fields are then used for all price
        ' columns of this item.
        If polozka.DokladVE.CudziaMena = True Then
            '--------- CM ------------------------------------------- 
            If modifikacia = 3 Or modifikacia = 9 Then
                If neplatiNapredZlavu AndAlso polozka.CmCenaBezDphPredZlD <> 0 AndAlso polozka.CmCenaBezDphPredZlP = 0 Then
                    pomStr = polozka.CmCenaBezDphPredZlD.ToStringInvariant(Des, Des)
                ElseIf neplatiNapredZlavu AndAlso polozka.CmCenaBezDphPredZlP <> 0 Then
                    pomStr = polozka.CmCenaBezDphPredZlP.ToStringInvariant(Des, Des)
                Else
                    pomStr = polozka.CmCenaBezDph.ToStringInvariant(Des, Des)
                End If
            ElseIf modifikacia = 5 Then
                If neplatiNapredZlavu AndAlso polozka.CmCenaBezDphPredZlD <> 0 AndAlso polozka.CmCenaBezDphPredZlP = 0 Then
                    pomStr = polozka.CmCenaBezDphPredZlD.ToStringInvariant(3, 3)
                ElseIf neplatiNapredZlavu AndAlso polozka.CmCenaBezDphPredZlP <> 0 Then
                    pomStr = polozka.CmCenaBezDphPredZlP.ToStringInvariant(3, 3)
                Else
                    pomStr = polozka.CmCenaBezDph.ToStringInvariant(3, 3)
                End If
            ElseIf modifikacia = 10 Then
                pomStr = polozka.CmCenaBezDph.ToStringInvariant(4, 4)
            Else
                pomStr = polozka.CmCenaBezDph.ToStringInvariant(2, 2)
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)     ' Cena bez DPH po zľave

        Else
            ' This is the same selection as the foreign-currency branch, applied to the domestic
            ' price fields.
            If modifikacia = 3 Or modifikacia = 9 Then
                If neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlD <> 0 AndAlso polozka.CenaBezDphPredZlP = 0 Then
                    pomStr = polozka.CenaBezDphPredZlD.ToStringInvariant(Des, Des)
                ElseIf neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlP <> 0 Then
                    pomStr = polozka.CenaBezDphPredZlP.ToStringInvariant(Des, Des)
                Else
                    pomStr = polozka.CenaBezDph.ToStringInvariant(Des, Des)
                End If
            ElseIf modifikacia = 5 Then
                If neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlD <> 0 AndAlso polozka.CenaBezDphPredZlP = 0 Then
                    pomStr = polozka.CenaBezDphPredZlD.ToStringInvariant(3, 3)
                ElseIf neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlP <> 0 Then
                    pomStr = polozka.CenaBezDphPredZlP.ToStringInvariant(3, 3)
                Else
                    pomStr = polozka.CenaBezDph.ToStringInvariant(3, 3)
                End If
            ElseIf modifikacia = 10 Then
                pomStr = polozka.CenaBezDph.ToStringInvariant(4, 4)
            Else
                pomStr = polozka.CenaBezDph.ToStringInvariant(2, 2)
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)     ' Cena bez DPH po zľave
        End If

        ' Percentage order: the item's total percentage applies when the document has no
        ' individual percentage, and the document's percentage applies when the item has none.
        ' When both are nonzero, or both are zero, the code falls through to a volume discount
        ' derived from domestic prices, and only when D and P are both nonzero. Example:
        ' CenaBezDph 90 and P 100 give 100 - 9000 / 100 = 10. The division is reached only with a
        ' nonzero P.
        If neplatiNapredZlavu AndAlso polozka.ZlavaPercentoSpolu <> 0 AndAlso polozka.DokladFS.ZlavaIndividPercento = 0 Then
            pomStr = polozka.ZlavaPercentoSpolu.ToStringInvariant(3, 3)     ' % zľavy pre kod ALC
        ElseIf neplatiNapredZlavu AndAlso polozka.ZlavaPercentoSpolu = 0 AndAlso polozka.DokladFS.ZlavaIndividPercento <> 0 Then
            pomStr = polozka.DokladFS.ZlavaIndividPercento.ToStringInvariant(3, 3)     ' % zľavy pre kod ALC
        ElseIf neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlD <> 0 AndAlso polozka.CenaBezDphPredZlP <> 0 Then
            pomStr = (100 - (polozka.CenaBezDph * 100) / polozka.CenaBezDphPredZlP).ToStringInvariant(3, 3)                 ' Objemova zlava v %
        Else
            pomStr = ""
        End If
        vysledok &= EdiNastavDlzkuLeft(pomStr, 7)          '  Percento zlavy

        ' The discount per unit is the chosen pre-discount price minus the after-discount price,
        ' always with Des decimals whatever the mode. Example: P 12 and Cm price 9 give 3. It
        ' stays empty when neplatiNapredZlavu is False or no pre-discount price exists.
        If polozka.DokladVE.CudziaMena = True Then
            '--------- CM ------------------------------------------- 
            If neplatiNapredZlavu AndAlso polozka.CmCenaBezDphPredZlD <> 0 AndAlso polozka.CmCenaBezDphPredZlP = 0 Then
                pomStr = (polozka.CmCenaBezDphPredZlD - polozka.CmCenaBezDph).ToStringInvariant(Des, Des)
            ElseIf neplatiNapredZlavu AndAlso polozka.CmCenaBezDphPredZlP <> 0 Then
                pomStr = (polozka.CmCenaBezDphPredZlP - polozka.CmCenaBezDph).ToStringInvariant(Des, Des)
            Else
                pomStr = ""
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)          ' Hodnota zľavy / ks
            ' Unit price decimals: modes 3, 9 and 10 use Des, mode 5 uses 3 and the rest use 2.
            ' Mode 10 therefore gets 4 here unlike the 4-decimal literal above, because Des is 4
            ' whenever modifikacia is not 3.
            If modifikacia = 3 Or modifikacia = 9 Or modifikacia = 10 Then
                pomStr = polozka.CmCenaBezDph.ToStringInvariant(Des, Des)      ' Cena bez DPH / nast, nc/m
            ElseIf modifikacia = 5 Then
                pomStr = polozka.CmCenaBezDph.ToStringInvariant(3, 3)      ' Cena bez DPH / nast, nc/m
            Else
                pomStr = polozka.CmCenaBezDph.ToStringInvariant(2, 2)      ' Cena bez DPH / nast, nc/m
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)
            ' The line total has no 3-decimal case for mode 5: modes 3, 9 and 10 use Des and all
            ' others use 2.
            If modifikacia = 3 Or modifikacia = 9 Or modifikacia = 10 Then
                pomStr = polozka.CmSpoluBezDPH.ToStringInvariant(Des, Des)      ' Celková cena bez DPH, (nc/m*modul * mnozstvo)
            Else
                pomStr = polozka.CmSpoluBezDPH.ToStringInvariant(2, 2)      ' Celková cena bez DPH, (nc/m*modul * mnozstvo)
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)

        Else
            ' These are the domestic counterparts of the discount value, unit price and total
            ' columns, with the same decimal rules; the total comes from CelkomBezDph() instead of
            ' CmSpoluBezDPH.
            If neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlD <> 0 AndAlso polozka.CenaBezDphPredZlP = 0 Then
                pomStr = (polozka.CenaBezDphPredZlD - polozka.CenaBezDph).ToStringInvariant(Des, Des)
            ElseIf neplatiNapredZlavu AndAlso polozka.CenaBezDphPredZlP <> 0 Then
                pomStr = (polozka.CenaBezDphPredZlP - polozka.CenaBezDph).ToStringInvariant(Des, Des)
            Else
                pomStr = ""
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)          ' Hodnota zľavy / ks

            If modifikacia = 3 Or modifikacia = 9 Or modifikacia = 10 Then
                pomStr = polozka.CenaBezDph.ToStringInvariant(Des, Des)      ' Cena bez DPH / nast, nc/m
            ElseIf modifikacia = 5 Then
                pomStr = polozka.CenaBezDph.ToStringInvariant(3, 3)      ' Cena bez DPH / nast, nc/m
            Else
                pomStr = polozka.CenaBezDph.ToStringInvariant(2, 2)      ' Cena bez DPH / nast, nc/m
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)

            If modifikacia = 3 Or modifikacia = 9 Or modifikacia = 10 Then
                pomStr = polozka.CelkomBezDph().ToStringInvariant(Des, Des)      ' Celková cena bez DPH, (nc/m*modul * mnozstvo)
            Else
                pomStr = polozka.CelkomBezDph().ToStringInvariant(2, 2)      ' Celková cena bez DPH, (nc/m*modul * mnozstvo)
            End If
            vysledok &= EdiNastavDlzkuLeft(pomStr, 12)
        End If

        Dim dphSadzba As tDphSadzba
        dphSadzba = polozka.DphSadzba

        ' A missing VAT rate leaves a blank 5-wide field, so the columns that follow still stay in
        ' place.
        pomStr = If(dphSadzba Is Nothing, "", dphSadzba.Percento.ToStringInvariant(2, 2))
        vysledok &= EdiNastavDlzkuLeft(pomStr, 5)         '  Percento DPH sadzby

        If ADE.SpolocneAppDataEcoSun.Galratro OrElse ADE.SpolocneAppDataEcoSun.Velvovik Then
            ' Galratro and Velvovik prefer the movement unit, then the item unit, then "ks". Other
            ' installations write an empty code when MJ is missing.
            pomStr = If(polozka.MjPohybu Is Nothing, If(polozka.MJ Is Nothing, "ks", polozka.MJ.Kod), polozka.MjPohybu.Kod)         '  kod merných jedn. na polozke
            vysledok &= EdiNastavDlzkuRight(pomStr, 3)
        Else
            ' Outside Galratro and Velvovik, only the item unit is used, and the code is empty
            ' when the item has no unit.
            pomStr = If(polozka.MJ Is Nothing, "", polozka.MJ.Kod)         '  kod merných jedn. na polozke
            vysledok &= EdiNastavDlzkuRight(pomStr, 3)
        End If


        ' The empty fields from here through IMEI are placeholders that keep later columns at
        ' their fixed offsets.
        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 12)         '  Distributor order number
        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 15)         ' SUPPLIER_ID 

        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 12)         ' Receipt key 

        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 12)         ' Price multiplier

        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 17)         ' IMEI

        ' Delivery point: the EAN of the delivery address's branch is preferred, with the
        ' organization EAN as the fallback. Without a delivery address or branch, the organization
        ' EAN is used directly, and an empty EAN gives an empty field.
        If polozka.DokladVE.AdresaDorucenia IsNot Nothing Then
            If polozka.DokladVE.AdresaDorucenia.Prevadzka Is Nothing Then
                pomStr = If(polozka.DokladVE.Organizacia.EAN.IsNotEmpty, polozka.DokladVE.Organizacia.EAN, "")      ' Kód miesta dodania  odberatela
            Else
                pomStr = If(polozka.DokladVE.AdresaDorucenia.Prevadzka.EAN.IsNotEmpty, polozka.DokladVE.AdresaDorucenia.Prevadzka.EAN, If(polozka.DokladVE.Organizacia.EAN.IsNotEmpty, polozka.DokladVE.Organizacia.EAN, ""))      ' Kód miesta dodania  odberatela
            End If
        Else
            pomStr = If(polozka.DokladVE.Organizacia.EAN.IsNotEmpty, polozka.DokladVE.Organizacia.EAN, "")      ' Kód miesta dodania  odberatela
        End If
        vysledok &= EdiNastavDlzkuRight(pomStr, 17)
        ' The document date is written as yyyyMMdd, and an unset date gives a blank 8-wide field;
        ' the same date appears again after CustomField1.
        pomStr = If(polozka.DokladVE.Datum.IsNotEmpty, polozka.DokladVE.Datum.ToString("yyyyMMdd"), "")      ' Dátum dodania
        vysledok &= EdiNastavDlzkuRight(pomStr, 8)

        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 15)         ' InvoiceNumber
        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 8)         ' InvoiceDate
        '---------------------
        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 15)         ' CsNumber
        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 8)         ' CsDate

        ' The delegate wraps pridajUcastnika and is invoked only in the branches that write
        ' CisloDL into CustomField1.
        Dim ucastnik As New DelegateUcastnik(AddressOf pridajUcastnika)

        ' For ZberHF and ZberVoVŠeobecný collective documents, the item linked through
        ' ZbernaPolozka supplies its own document number, and a number of 0 is written as empty.
        ' If no linked item is found, the code falls back to CisloDL and calls pridajUcastnika, as
        ' every non-collective document does.
        If polozka.DokladVE.TypZbernehoDokladu = eTypZbernyDoklad.ZberHF Or polozka.DokladVE.TypZbernehoDokladu = eTypZbernyDoklad.ZberVoVŠeobecný Then
            Dim tmpPolozkaFS As tPolFS = Uow.FindObject(Of tPolFS)(CriteriaOperator.Parse(String.Format("{0} = ?  ", NameOf(tPolFS.ZbernaPolozka)), polozka))
            If tmpPolozkaFS IsNot Nothing Then
                pomStr = If(tmpPolozkaFS.DokladFS.Cislo = 0, "", tmpPolozkaFS.DokladFS.Cislo.ToString)      ' Stav 
            Else
                pomStr = CisloDL
                ucastnik()
            End If
            vysledok &= EdiNastavDlzkuRight(pomStr, 15)           ' CustomField1
        Else
            pomStr = CisloDL
            ucastnik()
            vysledok &= EdiNastavDlzkuRight(pomStr, 15)           ' CustomField1

        End If
        pomStr = If(polozka.DokladVE.Datum.IsNotEmpty, polozka.DokladVE.Datum.ToString("yyyyMMdd"), "")      ' Dátum dodania
        vysledok &= EdiNastavDlzkuRight(pomStr, 8)

        ' The reference block always occupies 3 + 15 + 8 characters. For "metro" customers, a
        ' credit note carries "IV ", the original invoice number and that invoice's date, while
        ' other documents leave the block blank. All other customers get "IV " or "381" together
        ' with the fixed date 21000101.
        If platiPre5 Then
            If polozka.DokladVE.Dobropis Then
                Dim cisloPovodnejFA As Long

                pomStr = "IV "
                vysledok &= EdiNastavDlzkuRight(pomStr, 3)        '  RefNumberCode
                pomStr = If(polozka.CisloPovodnejFA.IsEmpty, "", polozka.CisloPovodnejFA.ToString)        ' RefAdditionalNumber
                vysledok &= EdiNastavDlzkuRight(pomStr, 15)
                ' The date is looked up only when the stored number parses as Long, and the query
                ' matches documents flagged as credit notes with that number. If parsing fails or
                ' nothing is found, an empty 8-wide field keeps the layout intact.
                If Long.TryParse(polozka.CisloPovodnejFA, cisloPovodnejFA) Then
                    Dim povodnaFaktura As tDokladVE = (From x As tDokladVE In New XPQuery(Of tDokladVE)(Uow) Where x.Dobropis = True AndAlso x.Cislo = cisloPovodnejFA).FirstOrDefault
                    If povodnaFaktura IsNot Nothing Then
                        pomStr = povodnaFaktura.Datum.ToString("yyyyMMdd")
                        vysledok &= EdiNastavDlzkuRight(pomStr, 8)        ' RefAdditionalNumber
                    Else
                        pomStr = ""
                        vysledok &= EdiNastavDlzkuRight(pomStr, 8)        ' RefAdditionalNumber
                    End If
                Else
                    pomStr = ""
                    vysledok &= EdiNastavDlzkuRight(pomStr, 8)        ' RefAdditionalNumber
                End If
            Else
                pomStr = ""
                vysledok &= EdiNastavDlzkuRight(pomStr, 3)        '  RefNumberCode
                pomStr = ""
                vysledok &= EdiNastavDlzkuRight(pomStr, 15)        ' RefAdditionalNumber
                pomStr = ""
                vysledok &= EdiNastavDlzkuRight(pomStr, 8)        ' RefAdditionalNumber
            End If
        Else
            If polozka.DokladVE.Dobropis = True Then
                pomStr = "IV "
                vysledok &= EdiNastavDlzkuRight(pomStr, 3)        '  RefNumberCode
                pomStr = If(polozka.CisloPovodnejFA.IsEmpty, "", polozka.CisloPovodnejFA.ToString)        ' RefAdditionalNumber
                vysledok &= EdiNastavDlzkuRight(pomStr, 15)
                pomStr = "21000101"
                vysledok &= EdiNastavDlzkuRight(pomStr, 8)
            Else
                pomStr = "381"
                vysledok &= EdiNastavDlzkuRight(pomStr, 3)        '  RefNumberCode
                pomStr = ""
                vysledok &= EdiNastavDlzkuRight(pomStr, 15)        ' RefAdditionalNumber
                pomStr = "21000101"
                vysledok &= EdiNastavDlzkuRight(pomStr, 8)
            End If
        End If

        ' Four empty 8-wide date fields are reserved here.
        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 8)          '  DateOrderCS

        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 8)          '  DateReceiptDelivery

        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 8)          '  DateItemCS

        pomStr = ""
        vysledok &= EdiNastavDlzkuLeft(pomStr, 8)          '  DateItemDelivery

        ' The name is cut to its first 70 characters so that it cannot exceed the 70-wide column.
        If polozka.Nazov.Length > 70 Then
            pomStr = polozka.Nazov.Substring(0, 70)     '  Nazov polozky
        Else
            pomStr = polozka.Nazov     '  Nazov polozky
        End If
        vysledok &= EdiNastavDlzkuRight(pomStr, 70, False)          '  Nazov polozky

        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 15)                 ' Code list
        pomStr = ""
        vysledok &= EdiNastavDlzkuRight(pomStr, 8)                 ' Serial 
        ' The AE code marks domestic self-assessment, and it is suppressed for "metro" customers
        ' even when TuzSamozdanenie is set.
        pomStr = If(Not platiPre5 AndAlso polozka.TuzSamozdanenie, "AE", "")
        vysledok &= EdiNastavDlzkuRight(pomStr, 3)              ' CODE

        ' Only modes 2 and 5 fill the last column, with the VAT amount taken as the difference of
        ' the two totals at 4 decimals. Example: CelkomDph 121 and CelkomBezDph 100 give 21.
        If modifikacia.IsInList({2, 5}) Then
            pomStr = (polozka.CelkomDph() - polozka.CelkomBezDph()).ToStringInvariant(4, 4)
        Else
            pomStr = ""
        End If
        vysledok &= EdiNastavDlzkuLeft(pomStr, 12)

        Return vysledok

    End Function

    ''' <summary>
    ''' Vráti txt pre EDI hlavička
    ''' </summary>
    Private Function VratTXT_TXT12() As String
        Dim vysledok As String
        Dim pomStr As String
        vysledok = ""
        pomStr = ""

        ' The TXT record consists of the tag plus ten 70-wide fields. Their values are the literal
        ' strings TXT01 to TXT10, with no data taken from documents, so the record is always the
        ' same 703 characters as long as each field is fitted to its width.
        vysledok = "TXT"

        pomStr = "TXT01"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT02"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT03"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT04"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT05"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT06"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT07"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT08"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT09"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        pomStr = "TXT10"
        vysledok &= EdiNastavDlzkuRight(pomStr, 70)           ' Hodnota textu - adresny

        Return vysledok

    End Function

#End Region

End Class

End Namespace
