' Builds invoice line records (tPolFS) for an imported XML invoice. One method creates a discount
' line from amounts already worked out; the other turns one XML line node into a line, choosing a
' stock card by the organization's configured search rule. Both attach the line to the given
' header through SetDokladFenrevel and fall back to a card whose catalog number is "." when no
' matching card is found. The item method reads XML through the shared nsMgr with prefix "d", so
' nsMgr must be set first, and it writes progress to the shared writerTXT log, which must already
' be open. Prices are stored as absolute values, and the sign goes into the quantity Prijem.
Option Compare Text
Imports System.IO
Imports System.Runtime.Remoting.Contexts
Imports System.Xml
Imports DevExpress.Xpo
Imports System.Math
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing
Imports TaxisDrvAPI
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_IsdocFD
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Builds the discount line. Prices are stored as absolutes and the sign of skontoZaklad moves
    ''' to the quantity. For example, skontoZaklad -100 and skontoDph -21 give CenaBezDph 100,
    ''' CenaDph 121 and Prijem -1. A zero base counts as positive, so the quantity is 1.
    ''' </summary>
    Private Function VytvorPolozkuSkonto(luow As Data.UnitOfWorkEcoSun, loasishlavicka As Data.tDokladFS,
                                    skontoZaklad As Decimal, skontoDph As Decimal, skontoZakladCM As Decimal,
                                    skontoDphCM As Decimal) As Data.tPolFS

        Dim loasispol As Data.tPolFS = Nothing

        ' BLookUpEditSklad must hold a tSklad. Its Oid is looked up again in luow so the line
        ' refers to an object of this unit of work, not to the one bound to the form.
        Dim idsklad = DirectCast(BLookUpEditSklad.EditValue, Data.tSklad).Oid
        Dim ukSklad As Data.tSklad = luow.FindObject(Of Data.tSklad)(CriteriaOperator.Parse("Oid = ?", idsklad))
        If ukSklad Is Nothing Then
            ' Warehouse "00" is the fallback when the selected warehouse is not found in this unit
            ' of work.
            ukSklad = luow.FindObject(Of Data.tSklad)(CriteriaOperator.Parse("Cislo = ?", "00"))
        End If

        Dim icoPelvino As String = "bez názvu"
        ' The configured catalog number for the discount card replaces the default. An empty
        ' setting becomes ".", which selects the dot card.
        icoPelvino = luow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IcoPelvinoCZ
        If icoPelvino.IsEmpty Then icoPelvino = "."

        Dim ukskl As Data.tKarta = Nothing
        ukskl = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)}.Cislo = ? And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", icoPelvino, ukSklad.Cislo))
        If ukskl Is Nothing Then
            ' Falls back to the "." card in warehouse "00" when the configured card is not in the
            ' chosen warehouse.
            ukskl = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)}.Cislo = ? And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", ".", "00"))
        End If

        loasispol = New Data.tPolFS(luow)
        loasispol.SetDokladFenrevel(loasishlavicka)
        loasispol.SkladKarta = ukskl
        loasispol.MJ = ukskl.Katalog.MJ
        loasispol.DphSadzba = ukskl.Katalog.DphSadzba
        loasispol.Poznamka = "Skonto".Text2Rtf
        loasispol.CenaBezDph = Math.Abs(skontoZaklad)
        ' CenaDph is gross: base plus VAT. For example, 100 + 21 = 121 before Abs.
        loasispol.CenaDph = Math.Abs(skontoZaklad + skontoDph)
        loasispol.CmCenaBezDph = Math.Abs(skontoZakladCM)
        loasispol.CmCenaDph = Math.Abs(skontoZakladCM + skontoDphCM)

        If skontoZaklad < 0 Then
            loasispol.Prijem = -1
            loasispol.Prijem_mj = -1
        Else
            loasispol.Prijem = 1
            loasispol.Prijem_mj = 1
        End If

        Return loasispol
    End Function


    ''' <summary>
    ''' Creates one line from an XML invoice line node. It reads the item identifiers, picks a
    ''' catalog number and a card number by organization settings, and searches by IsDocHladanie. It
    ''' may then create a card, runs a fallback cascade, and finally fills quantity, unit and
    ''' prices. An lSklad of Nothing means warehouse "00".
    ''' </summary>
    Private Function VytvorPolozkuXmlFakturaE(luow As Data.UnitOfWorkEcoSun, lPolozka As XmlNode, lOasisHlavicka As Data.tDokladFS, lSklad As Data.tSklad) As Data.tPolFS


        Dim loasispol As Data.tPolFS = Nothing
        Dim lnazovtovaru As String = "bez názvu"
        Dim lkarta As Data.tKarta = Nothing
        Dim lKatalog As Data.tKatalog = Nothing
        Dim llorg As Data.tOrganizaciaRelacia = Nothing
        Dim ldlSklad As String = "00"

        If lSklad Is Nothing Then
            lSklad = luow.FindObject(Of Data.tSklad)(CriteriaOperator.Parse("Cislo = ?", "00"))
        Else
            ldlSklad = lSklad.Cislo
        End If

        Dim ljednotka As String = "ks"
        ' Each XPath is relative to the line node. A missing element yields Nothing through ?.
        ' instead of throwing.
        Dim lprocentoDaane As String = lPolozka.SelectSingleNode("d:ClassifiedTaxCategory/d:Percent", nsMgr)?.InnerText
        Dim lnazovZaklad As String = lPolozka.SelectSingleNode("d:Item/d:Description", nsMgr)?.InnerText
        Dim lKatnumberDodavatel As String = lPolozka.SelectSingleNode("d:Item/d:CatalogueItemIdentification/d:ID", nsMgr)?.InnerText
        Dim lKatnumberPredajca As String = lPolozka.SelectSingleNode("d:Item/d:SellersItemIdentification/d:ID", nsMgr)?.InnerText
        Dim lSellersItemIdentification2 As String = lPolozka.SelectSingleNode("d:Item/d:SecondarySellersItemIdentification/d:ID", nsMgr)?.InnerText
        Dim lSellersItemIdentification3 As String = lPolozka.SelectSingleNode("d:Item/d:TertiarySellersItemIdentification/d:ID", nsMgr)?.InnerText
        Dim lKatnumberKupujuci As String = lPolozka.SelectSingleNode("d:Item/d:BuyersItemIdentification/d:ID", nsMgr)?.InnerText
        Dim lKatnumberCalc As String = ""

        ' IsDocKatalogoveCislo selects which of the five identifiers serves as the catalog number
        ' for relation and catalog searches. Ziadne or an unknown value leaves it empty.
        Select Case lOasisHlavicka.Organizacia.IsDocKatalogoveCislo
            Case Data.eIsDocKarta.Dodavatel
                lKatnumberCalc = lKatnumberDodavatel
            Case Data.eIsDocKarta.Predajca
                lKatnumberCalc = lKatnumberPredajca
            Case Data.eIsDocKarta.Predajca2
                lKatnumberCalc = lSellersItemIdentification2
            Case Data.eIsDocKarta.Predajca3
                lKatnumberCalc = lSellersItemIdentification3
            Case Data.eIsDocKarta.Kupujuci
                lKatnumberCalc = lKatnumberKupujuci
            Case Data.eIsDocKarta.Ziadne
                'nerob nic
            Case Else
                'nerob nic
        End Select

        Dim lKatnumberCard As String = ""

        ' IsDocCisloKarty selects, independently of the setting above, the identifier matched
        ' against the card's Katalog.Cislo.
        Select Case lOasisHlavicka.Organizacia.IsDocCisloKarty
            Case Data.eIsDocKarta.Dodavatel
                lKatnumberCard = lKatnumberDodavatel
            Case Data.eIsDocKarta.Predajca
                lKatnumberCard = lKatnumberPredajca
            Case Data.eIsDocKarta.Predajca2
                lKatnumberCard = lSellersItemIdentification2
            Case Data.eIsDocKarta.Predajca3
                lKatnumberCard = lSellersItemIdentification3
            Case Data.eIsDocKarta.Kupujuci
                lKatnumberCard = lKatnumberKupujuci
            Case Data.eIsDocKarta.Ziadne
                'nerob nic
            Case Else
                'nerob nic
        End Select

        ' Each number falls back to the other, so if only one setting yields a value, both end up
        ' equal. For example, Calc "A1" with an empty Card gives Card "A1".
        If lKatnumberCard.IsEmpty Then lKatnumberCard = lKatnumberCalc
        If lKatnumberCalc.IsEmpty Then lKatnumberCalc = lKatnumberCard

        ' Records the case in which the search ended. It is passed to ZalozKartuXMLE together with
        ' whatever lKatalog and llorg were found. The default stays when no search mode matched.
        Dim lfajkaNajdifKarta As String = "Ako Zaloz kartu"

        Select Case lOasisHlavicka.Organizacia.IsDocHladanie
            Case Data.eIsDocHladanie.Dodavatel
                ' Dodavatel mode looks for this organization's relation holding the catalog
                ' number, then for a card of that relation's catalog in the warehouse.
                llorg = luow.FindObject(Of Data.tOrganizaciaRelacia)(CriteriaOperator.Parse($"{NameOf(Data.tOrganizaciaRelacia.KatalogoveCislo)} = ? And {NameOf(Data.tOrganizaciaRelacia.Organizacia)} = ? ", lKatnumberCalc, lOasisHlavicka.Organizacia))
                If Not llorg Is Nothing Then
                    writerTXT.Write($"  Nájdené katalógové číslo {lKatnumberCalc} pre organizáciu {CType(lOasisHlavicka.Organizacia, Data.tOrganizaciaBase).Nazov}. ")
                    writerTXT.WriteLine()

                    lkarta = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)} = ?  And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", llorg.Katalog, ldlSklad))
                    If Not lkarta Is Nothing Then
                        writerTXT.Write($"  Nájdené katalógové číslo organizácie {lKatnumberCalc}/{CType(lOasisHlavicka.Organizacia, Data.tOrganizaciaBase).Nazov} v sklade {ldlSklad} na karte {lkarta.Katalog.Cislo}  {lkarta.Katalog.Nazov}")
                        writerTXT.WriteLine()
                    Else
                        writerTXT.Write($"  Nájdené katalógové číslo organizácie {lKatnumberCalc}/{CType(lOasisHlavicka.Organizacia, Data.tOrganizaciaBase).Nazov}, ale nie je  v sklade {ldlSklad}. Bude bodková položka.")
                        writerTXT.WriteLine()
                        lfajkaNajdifKarta = "KatalogOrganizaciaExistuje_ZalozKartuDoSkladu"
                    End If
                Else
                    writerTXT.Write($"  Nenájdené katalógové číslo organizácie {lKatnumberCalc}/{CType(lOasisHlavicka.Organizacia, Data.tOrganizaciaBase).Nazov}. Bude bodková položka.")
                    writerTXT.WriteLine()
                    lfajkaNajdifKarta = "ZalozKatalogOrganizacia_ZalozKartuDoSkladu"
                End If

            Case Data.eIsDocHladanie.Katalog
                ' Katalog mode matches the catalog number across all catalogs, regardless of
                ' organization.
                lKatalog = luow.FindObject(Of Data.tKatalog)(CriteriaOperator.Parse($"{NameOf(Data.tKatalog.KatalogoveCislo)} = ?  ", lKatnumberCalc))
                If Not lKatalog Is Nothing Then
                    writerTXT.Write($"  Nájdené katalógové číslo {lKatnumberCalc}. ")
                    writerTXT.WriteLine()

                    lkarta = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)} = ?  And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", lKatalog, ldlSklad))
                    If Not lkarta Is Nothing Then
                        writerTXT.Write($"  Nájdené katalógové číslo {lKatnumberCalc} v sklade {ldlSklad} na karte {lkarta.Katalog.Cislo}.")
                        writerTXT.WriteLine()
                    Else
                        writerTXT.Write($"  Nájdené katalógové číslo {lKatnumberCalc}, ale nie je v sklade {ldlSklad}. Bude bodková položka.")
                        writerTXT.WriteLine()
                        lfajkaNajdifKarta = "KatalogExistuje_ZalozKartuDoSkladu"
                    End If
                Else
                    writerTXT.Write($"  Nenájdené katalógové číslo {lKatnumberCalc}. Bude bodková položka.")
                    writerTXT.WriteLine()
                    lfajkaNajdifKarta = "ZalozKatalog_ZalozKartuDoSkladu"
                End If

            Case Data.eIsDocHladanie.KartaPrisloTakuDodavatela

                ' Card mode matches the card number directly against Katalog.Cislo within the
                ' warehouse.
                lkarta = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)}.Cislo = ?  And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", lKatnumberCard, ldlSklad))
                If Not lkarta Is Nothing Then
                    writerTXT.Write($"  Nájdené číslo karty {lKatnumberCard} v sklade {ldlSklad}.")
                    writerTXT.WriteLine()
                Else
                    writerTXT.Write($"  Nenájdené číslo karty {lKatnumberCard} v sklade {ldlSklad}. Bude bodková položka.")
                    writerTXT.WriteLine()
                    lfajkaNajdifKarta = "ZalozKartuDoSkladu"
                End If

        End Select

        If lkarta Is Nothing Then
            ' With the checkbox checked, a card is created. Otherwise the "." card of warehouse
            ' "00" is used. The tax percent has "." replaced by "," because Convert.ToDecimal
            ' parses with the current culture. Under a comma-decimal culture, "21.00" becomes
            ' "21,00" and parses as 21.
            If CheckEditFajkaKatalog.Checked Then

                writerTXT.Write("  Skusime zalozit kartu :")
                writerTXT.WriteLine()

                lkarta = ZalozKartuXMLE(luow, lnazovZaklad, lSklad, lKatnumberCard,
                                           Convert.ToDecimal(lprocentoDaane.ChrTran(".", ",")),
                                           ljednotka, lKatnumberCalc, lfajkaNajdifKarta, lOasisHlavicka,
                                           lKatalog, llorg)
            Else
                lkarta = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)}.Cislo = ? And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", ".", "00"))
            End If
        End If

        ' Fallback cascade: the "." card in "00", then a "." card in any warehouse, and if none
        ' exists, an exception stops the import of this line.
        If lkarta Is Nothing Then
            lkarta = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)}.Cislo = ? And ({NameOf(Data.tKarta.Sklad)}.Cislo = ?)", ".", "00"))
        End If

        If lkarta Is Nothing Then
            lkarta = luow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(Data.tKarta.Katalog)}.Cislo = ?", "."))
        End If

        If lkarta Is Nothing Then
            Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Karta ""{lKatnumberCalc}"" nebola nájdená a neexistuje ani žiadna bodková")
        End If

        loasispol = New Data.tPolFS(luow)
        loasispol.SetDokladFenrevel(lOasisHlavicka)
        loasispol.SkladKarta = lkarta
        ' The card's own VAT rate wins. The catalog's rate is used only when the card has none.
        loasispol.DphSadzba = lkarta.DphSadzba
        If loasispol.DphSadzba Is Nothing Then
            loasispol.DphSadzba = lkarta.Katalog.DphSadzba
        End If
        ' The unit starts as "ks" and is replaced below by the unitCode attribute, but only when
        ' that code exists as a tMJ.
        loasispol.MJ = luow.FindObject(Of Data.tMJ)(CriteriaOperator.Parse("Kod = ?", ljednotka))

        Dim lInvoicedQuantity As XmlNode = lPolozka.SelectSingleNode("d:InvoicedQuantity", nsMgr)
        If Not lInvoicedQuantity Is Nothing Then
            ' Quantity text gets the same "." to "," conversion before parsing as the tax percent.
            loasispol.Prijem = Convert.ToDecimal(lInvoicedQuantity.InnerText.ChrTran(".", ","))
        End If

        If lInvoicedQuantity.Attributes.Count > 0 Then
            For i0 = 0 To lInvoicedQuantity.Attributes.Count - 1
                Select Case lInvoicedQuantity.Attributes.Item(i0).Name
                    Case "unitCode"
                        ljednotka = lInvoicedQuantity.Attributes.Item(i0).Value
                        Dim lmj As Data.tMJ = luow.FindObject(Of Data.tMJ)(CriteriaOperator.Parse("Kod = ?", ljednotka))
                        If Not lmj Is Nothing Then
                            loasispol.MJ = lmj
                        End If
                End Select
            Next
        End If

        ' A zero or missing quantity becomes 1, which also keeps the per-unit divisions below from
        ' dividing by zero. Prijem_mj mirrors it.
        If loasispol.Prijem = 0 Then loasispol.Prijem = 1
        loasispol.Prijem_mj = loasispol.Prijem

        ' Line totals are divided by quantity to give unit prices. For example,
        ' LineExtensionAmount 250.00 with quantity 2 gives a unit price of 125.
        Dim lLineExtensionAmount As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmount", nsMgr)
        Dim lLineExtensionAmountTaxInclusive As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusive", nsMgr)

        Dim lLineExtensionAmountCurr As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmountCurr", nsMgr)
        Dim lLineExtensionAmountTaxInclusiveCurr As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusiveCurr", nsMgr)

        ' For the organization with this ICO, the first pair is read from the Curr nodes as well,
        ' so base and Curr fields receive the same amounts.
        If lOasisHlavicka.Organizacia.ICO = "35792892" Then
            lLineExtensionAmount = lPolozka.SelectSingleNode("d:LineExtensionAmountCurr", nsMgr)
            lLineExtensionAmountTaxInclusive = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusiveCurr", nsMgr)
        End If

        ' With ZadavatVCudzejMene set, the roles swap: non-Curr amounts fill the Cm fields and
        ' Curr amounts fill the base fields.
        If lOasisHlavicka.ZadavatVCudzejMene Then
            If Not lLineExtensionAmount Is Nothing Then
                loasispol.CmCenaBezDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmount.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If

            If Not lLineExtensionAmountTaxInclusive Is Nothing Then
                loasispol.CmCenaDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmountTaxInclusive.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If

            If Not lLineExtensionAmountCurr Is Nothing Then
                loasispol.CenaBezDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmountCurr.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If
            If Not lLineExtensionAmountTaxInclusiveCurr Is Nothing Then
                loasispol.CenaDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmountTaxInclusiveCurr.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If
        Else
            If Not lLineExtensionAmount Is Nothing Then
                loasispol.CenaBezDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmount.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If

            If Not lLineExtensionAmountTaxInclusive Is Nothing Then
                loasispol.CenaDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmountTaxInclusive.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If

            If Not lLineExtensionAmountCurr Is Nothing Then
                loasispol.CmCenaBezDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmountCurr.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If
            If Not lLineExtensionAmountTaxInclusiveCurr Is Nothing Then
                loasispol.CmCenaDph = Math.Abs(Convert.ToDecimal(lLineExtensionAmountTaxInclusiveCurr.InnerText.ChrTran(".", ","))) / loasispol.Prijem
            End If
        End If


        If loasispol.CenaBezDph < 0 Then
            loasispol.Prijem = -1 * Math.Abs(loasispol.Prijem)
            loasispol.CenaBezDph = Math.Abs(loasispol.CenaBezDph)
            loasispol.CenaDph = Math.Abs(loasispol.CenaDph)
            loasispol.CmCenaBezDph = Math.Abs(loasispol.CmCenaBezDph)
            loasispol.CmCenaDph = Math.Abs(loasispol.CmCenaDph)
        End If



        ' For movement type codes 115 or 118, a line with no Cm base price gets the home prices
        ' copied into both Cm fields.
        If loasispol.CmCenaBezDph = 0 And
           (lOasisHlavicka.Typ.TypPohybu.Kod = 115 Or lOasisHlavicka.Typ.TypPohybu.Kod = 118) Then
            loasispol.CmCenaBezDph = loasispol.CenaBezDph
            loasispol.CmCenaDph = loasispol.CenaDph
        End If

        ' The note joins the description with the identifiers and is converted to RTF through
        ' Text2Rtf.
        loasispol.Poznamka = $"{lnazovZaklad} {If(lKatnumberCalc.IsEmpty, "", lKatnumberCalc)} {If(lKatnumberCalc.IsEmpty, "", lKatnumberCalc)} {If(lKatnumberCard.IsEmpty, "", lKatnumberCard)}".Text2Rtf

        ' When Velneza is set and the line is not on the "." card, the log compares the document
        ' price with the card's last purchase price. For example, 125.0000 against 120.0000 logs a
        ' difference of 5.0000.
        If luow.AplikaciaData.SpolocneAppData.Velneza And loasispol?.SkladKarta?.Katalog.Cislo <> "." Then

            writerTXT.Write($"  Cena na doklade {loasispol.CenaBezDph.ToString("#0.0000")}/{loasispol.CenaDph.ToString("#0.0000")}. Posledná nákupná {lkarta.CenaNakupBezDphNeviazana.ToString("#0.0000")}/{lkarta.CenaNakupSDphNeviazana.ToString("#0.0000")}. Rozdiel {(loasispol.CenaBezDph - lkarta.CenaNakupBezDphNeviazana).ToString("#0.0000")}/{(loasispol.CenaDph - lkarta.CenaNakupSDphNeviazana).ToString("#0.0000")}")
            writerTXT.WriteLine()
        End If

        ' The line is created in luow, and nothing here commits it; saving depends on what the
        ' caller does with the unit of work.
        Return loasispol

    End Function

End Class
End Namespace
