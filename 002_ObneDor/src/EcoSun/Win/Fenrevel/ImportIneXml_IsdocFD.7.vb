' Converts one XML invoice line node into a tPolFS line attached to the given document header,
' inside the caller's unit of work. First it resolves a stock card. It matches the line's item
' identifiers against the supplier organisation's catalogue relations, may create a new card when
' the catalogue checkbox is ticked, and otherwise falls back to a dot card, whose catalogue number
' is '.'. It then fills quantity, VAT rate, unit and prices from the XML line totals, turns
' zero-quantity lines with a zero net or gross total into note-only lines, and maps the invoiced
' unit code onto the catalogue's allowed units. Each decision is written to the writerTXT log.
' Option Compare Text makes every string '=' and '<>' in this code case-insensitive, including
' unit codes and the ICO checks.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports System.Xml
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
    Partial Public Class ImportIneXml_IsdocFD
        Inherits bXtraForm

        ''' <summary>
        ''' Returns a new tPolFS for lPolozka, created in luow and not committed here.
        ''' lOasisHlavicka must be a tDokladFenrevelShop, because its Organizacia is read through
        ''' that cast throughout. lSklad may be Nothing. The function throws when no card is found,
        ''' not even a dot card.
        ''' </summary>
        Private Function VytvorPolozkuXmlFakturaOBRAREL(ByVal luow As UnitOfWorkEcoSun,
                                                     ByVal lPolozka As XmlNode,
                                                     ByVal lOasisHlavicka As tDokladFS,
                                                     ByVal lSklad As tSklad) As tPolFS
            Dim lOasisPol As tPolFS = Nothing
            Dim lKartaEcoSun As tKarta = Nothing
            Dim lOrganizaciaRelacia As tOrganizaciaRelacia = Nothing
            ' lCislo is the warehouse number used in card searches. It stays '00' when no
            ' warehouse is passed, which matches the warehouse looked up on the next line.
            Dim lCislo As String = "00"
            If lSklad Is Nothing Then
                lSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), "00"))
            Else
                lCislo = lSklad.Cislo
            End If
            ' Default unit code handed to card creation. It is replaced later by the unitCode
            ' attribute of InvoicedQuantity when one is present.
            Dim lJXZ As String = "ks"
            Dim sPercent,
                sDescriptionItem,
                sCatalogueItemIdentification,
                sSellersItemIdentification,
                lExtSellersItemIdentification,
                sSecondarySellersItemIdentification,
                sTertiarySellersItemIdentification,
                sBuyersItemIdentification, sKatCisloKeJeKatalogNaOrganizacii, lObrarel_uhly As String
            Dim bKartaZalozena As Boolean
            Dim lLineExtensionAmount As XmlNode,
                lLineExtensionAmountTaxInclusive As XmlNode,
                lLineExtensionAmountCurr As XmlNode,
                lLineExtensionAmountTaxInclusiveCurr As XmlNode
            Dim lFoundMJ As Boolean
            Dim lpolmjZmenaMJ As Boolean
            Dim lpolmjJeBalenie As Boolean
            ' Unlike the identifiers below, sPercent keeps Nothing when the Percent element is
            ' absent.
            sPercent = lPolozka.SelectSingleNode("d:ClassifiedTaxCategory/d:Percent", nsMgr)?.InnerText
            sDescriptionItem = lPolozka.SelectSingleNode("d:Item/d:Description", nsMgr)?.InnerText
            ' Each missing optional element becomes an empty string, so the IsNotEmpty checks and
            ' the Trim calls in the note text work on a value.
            If sDescriptionItem Is Nothing Then sDescriptionItem = ""
            sCatalogueItemIdentification = lPolozka.SelectSingleNode("d:Item/d:CatalogueItemIdentification/d:ID", nsMgr)?.InnerText
            If sCatalogueItemIdentification Is Nothing Then sCatalogueItemIdentification = ""
            sSellersItemIdentification = lPolozka.SelectSingleNode("d:Item/d:SellersItemIdentification/d:ID", nsMgr)?.InnerText
            If sSellersItemIdentification Is Nothing Then sSellersItemIdentification = ""
            ' lExtSellersItemIdentification keeps the unmodified seller ID for the supplier
            ' checked below and is cleared for all others. The note text appends it after a slash
            ' only when it is not empty.
            lExtSellersItemIdentification = sSellersItemIdentification
            '-- Dodávateľ 31368956 má za číslicami v katalógovom čísle znaky, nahradíme ich XXX --
            If CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.ICO = "31368956" Then
                ' For an ID such as '1234ABC' the loop skips the four digits and stops at index 4.
                ' It takes the three characters 'ABC' and hands them to ChrTran with 'XXX' as the
                ' replacement. An ID made only of digits leaves the seller ID unchanged.
                lObrarel_uhly = "X"
                For Pozicia = 0 To sSellersItemIdentification.Length - 1
                    If Char.IsDigit(lExtSellersItemIdentification.Substring(Pozicia, 1)) Then Continue For

                    lObrarel_uhly = lExtSellersItemIdentification.Substring(Pozicia, 3)
                    sSellersItemIdentification = ChrTran(lExtSellersItemIdentification, lObrarel_uhly, "XXX")
                    Exit For
                Next
            Else
                lExtSellersItemIdentification = ""
            End If

            sSecondarySellersItemIdentification = lPolozka.SelectSingleNode("d:Item/d:SecondarySellersItemIdentification/d:ID", nsMgr)?.InnerText
            If sSecondarySellersItemIdentification Is Nothing Then sSecondarySellersItemIdentification = ""
            sTertiarySellersItemIdentification = lPolozka.SelectSingleNode("d:Item/d:TertiarySellersItemIdentification/d:ID", nsMgr)?.InnerText
            If sTertiarySellersItemIdentification Is Nothing Then sTertiarySellersItemIdentification = ""
            sBuyersItemIdentification = lPolozka.SelectSingleNode("d:Item/d:BuyersItemIdentification/d:ID", nsMgr)?.InnerText
            If sBuyersItemIdentification Is Nothing Then sBuyersItemIdentification = ""
            ' sKatCisloKeJeKatalogNaOrganizacii ends up holding the last identifier tried in the
            ' first search chain. It is reused in log messages, as the catalogue number for a
            ' newly created card, and in the error text.
            sKatCisloKeJeKatalogNaOrganizacii = ""
            'hľadáme kartu na doklade podľa katalógu organizácie
            If sCatalogueItemIdentification.IsNotEmpty Then
                sKatCisloKeJeKatalogNaOrganizacii = sCatalogueItemIdentification
                ' First chain: a relation whose own KatalogoveCislo equals the identifier, limited
                ' to the header's supplier organisation. Identifiers are tried in the order
                ' catalogue, seller, secondary seller, tertiary seller, buyer. The first match
                ' ends the chain, because each later step runs only while the relation is still
                ' Nothing.
                lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                    CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ",
                                                          NameOf(tOrganizaciaRelacia.KatalogoveCislo),
                                                          NameOf(tOrganizaciaRelacia.Organizacia)),
                                           sKatCisloKeJeKatalogNaOrganizacii,
                                           CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia))
            End If
            If lOrganizaciaRelacia Is Nothing Then
                If sSellersItemIdentification.IsNotEmpty Then
                    sKatCisloKeJeKatalogNaOrganizacii = sSellersItemIdentification
                    lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                        CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ",
                                                            NameOf(tOrganizaciaRelacia.KatalogoveCislo),
                                                            NameOf(tOrganizaciaRelacia.Organizacia)),
                                            sKatCisloKeJeKatalogNaOrganizacii,
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia))
                End If

            End If
            If lOrganizaciaRelacia Is Nothing Then
                If sSecondarySellersItemIdentification.IsNotEmpty Then
                    sKatCisloKeJeKatalogNaOrganizacii = sSecondarySellersItemIdentification
                    lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                        CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ",
                                                            NameOf(tOrganizaciaRelacia.KatalogoveCislo),
                                                            NameOf(tOrganizaciaRelacia.Organizacia)),
                                            sKatCisloKeJeKatalogNaOrganizacii,
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia))
                End If
            End If

            If lOrganizaciaRelacia Is Nothing Then
                If sTertiarySellersItemIdentification.IsNotEmpty Then
                    sKatCisloKeJeKatalogNaOrganizacii = sTertiarySellersItemIdentification
                    lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                        CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ",
                                                            NameOf(tOrganizaciaRelacia.KatalogoveCislo),
                                                            NameOf(tOrganizaciaRelacia.Organizacia)),
                                            sKatCisloKeJeKatalogNaOrganizacii,
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia))
                End If
            End If
            If lOrganizaciaRelacia Is Nothing Then
                If sBuyersItemIdentification.IsNotEmpty Then
                    sKatCisloKeJeKatalogNaOrganizacii = sBuyersItemIdentification
                    lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                        CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ",
                                                            NameOf(tOrganizaciaRelacia.KatalogoveCislo),
                                                            NameOf(tOrganizaciaRelacia.Organizacia)),
                                            sKatCisloKeJeKatalogNaOrganizacii,
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia))

                End If
            End If
            ' Second chain: the same identifiers in the same order, now compared with the Cislo of
            ' the catalogue linked to the relation instead of the relation's own catalogue number.
            ' lkatcislo is local, so sKatCisloKeJeKatalogNaOrganizacii keeps its value from the
            ' first chain.
            If lOrganizaciaRelacia Is Nothing Then
                Dim lkatcislo As String = ""
                If sCatalogueItemIdentification.IsNotEmpty Then
                    lkatcislo = sCatalogueItemIdentification
                    lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                        CriteriaOperator.Parse(String.Format("{0} = ? And {1}.{2} = ? ",
                                                            NameOf(tOrganizaciaRelacia.Organizacia),
                                                            NameOf(tOrganizaciaRelacia.Katalog),
                                                            NameOf(tKatalog.Cislo)),
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia, lkatcislo))

                End If

                If lOrganizaciaRelacia Is Nothing Then
                    If sSellersItemIdentification.IsNotEmpty Then
                        lkatcislo = sSellersItemIdentification
                        lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                            CriteriaOperator.Parse(String.Format("{0} = ? And {1}.{2} = ? ",
                                                            NameOf(tOrganizaciaRelacia.Organizacia),
                                                            NameOf(tOrganizaciaRelacia.Katalog),
                                                            NameOf(tKatalog.Cislo)),
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia, lkatcislo))
                    End If
                End If

                If lOrganizaciaRelacia Is Nothing Then
                    If sSecondarySellersItemIdentification.IsNotEmpty Then
                        lkatcislo = sSecondarySellersItemIdentification
                        lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                            CriteriaOperator.Parse(String.Format("{0} = ? And {1}.{2} = ? ",
                                                            NameOf(tOrganizaciaRelacia.Organizacia),
                                                            NameOf(tOrganizaciaRelacia.Katalog),
                                                            NameOf(tKatalog.Cislo)),
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia, lkatcislo))
                    End If
                End If

                If lOrganizaciaRelacia Is Nothing Then
                    If sTertiarySellersItemIdentification.IsNotEmpty Then
                        lkatcislo = sTertiarySellersItemIdentification
                        lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                            CriteriaOperator.Parse(String.Format("{0} = ? And {1}.{2} = ? ",
                                                            NameOf(tOrganizaciaRelacia.Organizacia),
                                                            NameOf(tOrganizaciaRelacia.Katalog),
                                                            NameOf(tKatalog.Cislo)),
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia, lkatcislo))
                    End If
                End If

                If lOrganizaciaRelacia Is Nothing Then
                    If sBuyersItemIdentification.IsNotEmpty Then
                        lkatcislo = sBuyersItemIdentification
                        lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                            CriteriaOperator.Parse(String.Format("{0} = ? And {1}.{2} = ? ",
                                                            NameOf(tOrganizaciaRelacia.Organizacia),
                                                            NameOf(tOrganizaciaRelacia.Katalog),
                                                            NameOf(tKatalog.Cislo)),
                                            CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia, lkatcislo))
                    End If
                End If
            End If
            ' This value is passed to ZalozKartuXMLasas. It is 'IbaKartu' when a relation was
            ' found but no card exists in the warehouse, and 'AjKatalogAjKartu' when no relation
            ' matched at all.
            Dim lKartaAbsentujeNaOrganizacii As String = ""
            If lOrganizaciaRelacia IsNot Nothing Then
                writerTXT.Write("  Nájdené katalógové číslo " & lOrganizaciaRelacia.Katalog.KatalogoveCislo & " pre organizáciu " & CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.Nazov & ". Hľadáme kartu v sklade " & lSklad.Cislo & ".")
                writerTXT.WriteLine()
                'nájdeme kartu
                lKartaEcoSun = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?  And ({1}.{2} = ?)", NameOf(tKarta.Katalog), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lOrganizaciaRelacia.Katalog, lCislo))
                If lKartaEcoSun IsNot Nothing Then
                    writerTXT.Write("  Nájdená karta číslo " & lKartaEcoSun.Cislo & " v sklade " & lSklad.Cislo & ".")
                    writerTXT.WriteLine()
                Else
                    writerTXT.Write("  Nenájdená karta s katalógovým číslom " & lOrganizaciaRelacia.Katalog.KatalogoveCislo & " v sklade " & lSklad.Cislo & ".")
                    writerTXT.WriteLine()
                    lKartaAbsentujeNaOrganizacii = "IbaKartu"
                End If
            Else
                ' The log wording depends only on the catalogue checkbox. Creating a card or
                ' choosing the dot card happens further down.
                Dim lZalozniKatalog As String = If(CheckEditFajkaKatalog.Checked, ". Založíme nový katalóg a kartu.", ". Zapíšeme bodkovú.")
                writerTXT.Write("  Nenájdené katalógové číslo " & sKatCisloKeJeKatalogNaOrganizacii & " pre organizáciu " & CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.Nazov & lZalozniKatalog)
                writerTXT.WriteLine()
                lKartaAbsentujeNaOrganizacii = "AjKatalogAjKartu"
            End If

            bKartaZalozena = False
            If lKartaEcoSun Is Nothing Then
                If CheckEditFajkaKatalog.Checked Then
                    ' A new card is created only when the checkbox is ticked and the line has a
                    ' non-zero LineExtensionAmount. A missing or zero amount marks the line as a
                    ' probable note, so no card is made and the dot-card fallbacks below apply.
                    Dim lOasisPolPol As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmount", nsMgr)
                    'Zalozime novu kartu
                    If lOasisPolPol IsNot Nothing AndAlso Math.Abs(Convert.ToDecimal(ChrTran(lOasisPolPol.InnerText, ".", ","))) <> 0 Then
                        writerTXT.Write("  Skusime zalozit kartu :")
                        writerTXT.WriteLine()
                        ' The VAT rate comes from the line's Percent and the unit from lJXZ, which
                        ' is still 'ks' here because the unitCode attribute is read later. The
                        ' seller and secondary seller IDs are joined without a separator.
                        lKartaEcoSun = ZalozKartuXMLasas(luow, sDescriptionItem, lSklad, sKatCisloKeJeKatalogNaOrganizacii, Convert.ToDecimal(ChrTran(sPercent, ".", ",")), lJXZ, lOasisHlavicka, sSellersItemIdentification.Trim & sSecondarySellersItemIdentification.Trim, lKartaAbsentujeNaOrganizacii)
                        bKartaZalozena = True
                    Else
                        writerTXT.Write("  Položka má nulovú cenu, pravdepodobne je iba poznámka, kartu nezaložíme.")
                        writerTXT.WriteLine()
                    End If
                Else
                    ' Without the checkbox, the dot card of the current warehouse is used
                    ' directly; its catalogue number is the literal '.'.
                    lKartaEcoSun = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ".", lSklad.Cislo))
                End If
            End If
            ' Only with ObrarelCentrala: an invalid card is looked up again using the single
            ' identifier chosen by the organisation's IsDocKatalogoveCislo setting. The search is
            ' by relation KatalogoveCislo only. A miss leaves the card empty, so the dot card is
            ' used below.
            If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                If lKartaEcoSun IsNot Nothing Then
                    If lKartaEcoSun.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
                        writerTXT.Write("  Neplatná karta:" & lKartaEcoSun.KatalogCisloNazov & " Katalógové číslo hľadáme podľa nastavenia na dodávateľovi")
                        writerTXT.WriteLine()
                        Dim lCatalogueItemIdentification As String = lPolozka.SelectSingleNode("d:Item/d:CatalogueItemIdentification/d:ID", nsMgr)?.InnerText
                        Dim lSellersItemIdentification As String = lPolozka.SelectSingleNode("d:Item/d:SellersItemIdentification/d:ID", nsMgr)?.InnerText
                        Dim lSecondarySellersItemIdentification As String = lPolozka.SelectSingleNode("d:Item/d:SecondarySellersItemIdentification/d:ID", nsMgr)?.InnerText
                        Dim lTertiarySellersItemIdentification As String = lPolozka.SelectSingleNode("d:Item/d:TertiarySellersItemIdentification/d:ID", nsMgr)?.InnerText
                        Dim lBuyersItemIdentification As String = lPolozka.SelectSingleNode("d:Item/d:BuyersItemIdentification/d:ID", nsMgr)?.InnerText
                        ' The Select picks one identifier according to the organisation's
                        ' IsDocKatalogoveCislo, and any other setting leaves lKatCislo empty. The
                        ' values come from the s-prefixed variables, so for the supplier handled
                        ' above the seller ID already carries the 'XXX' replacement.
                        Dim lKatCislo As String = ""
                        Select Case CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.IsDocKatalogoveCislo
                            Case eIsDocKarta.KatalogoveCislo
                                lKatCislo = sCatalogueItemIdentification
                            Case eIsDocKarta.SellersItemIdentification
                                lKatCislo = sSellersItemIdentification
                            Case eIsDocKarta.SecondarySellersItemIdentification
                                lKatCislo = sSecondarySellersItemIdentification
                            Case eIsDocKarta.TertiarySellersItemIdentification
                                lKatCislo = sTertiarySellersItemIdentification
                            Case eIsDocKarta.BuyersItemIdentification
                                lKatCislo = sBuyersItemIdentification
                        End Select

                        lOrganizaciaRelacia = luow.FindObject(Of tOrganizaciaRelacia)(
                                        CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ",
                                                            NameOf(tOrganizaciaRelacia.KatalogoveCislo), NameOf(tOrganizaciaRelacia.Organizacia)), lKatCislo, CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia))


                        If lOrganizaciaRelacia IsNot Nothing Then
                            writerTXT.Write("  Nájdené katalógové číslo " & lOrganizaciaRelacia.Katalog.KatalogoveCislo & " pre organizáciu " & CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.Nazov & ". Hľadáme kartu v sklade " & lSklad.Cislo & ".")
                            writerTXT.WriteLine()
                            'nájdeme kartu
                            lKartaEcoSun = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?  And ({1}.{2} = ?)", NameOf(tKarta.Katalog), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lOrganizaciaRelacia.Katalog, lCislo))
                            If lKartaEcoSun IsNot Nothing Then
                                writerTXT.Write("  Nájdená karta číslo " & lKartaEcoSun.Cislo & " v sklade " & lSklad.Cislo & ".")
                                writerTXT.WriteLine()
                            Else
                                writerTXT.Write("  Nenájdená karta s katalógovým číslom " & lOrganizaciaRelacia.Katalog.KatalogoveCislo & " v sklade " & lSklad.Cislo & ".")
                                writerTXT.WriteLine()
                                lKartaEcoSun = Nothing
                            End If
                        Else
                            writerTXT.Write("  Dáme bodkovú. Nenašli katalogove " & lKatCislo & " číslo podľa nastavenia na organizácii:" & CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.IsDocKatalogoveCislo.ToString())
                            writerTXT.WriteLine()
                            lKartaEcoSun = Nothing
                        End If
                    End If
                End If
            End If
            ' A second pass drops any card that is still invalid, including one returned by the
            ' re-lookup above. With ObrarelCentrala set, such a card is therefore replaced by the
            ' dot card.
            If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                If lKartaEcoSun IsNot Nothing Then
                    If lKartaEcoSun.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
                        writerTXT.Write("  Dáme bodkovú. Neplatná karta:" & lKartaEcoSun.KatalogCisloNazov)
                        writerTXT.WriteLine()
                        lKartaEcoSun = Nothing
                    End If
                End If
            End If


            ' Fallback order: the dot card in warehouse '00', then a dot card in any warehouse,
            ' and finally an exception whose message starts with
            ' VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace. The '00' lookup is fixed
            ' and does not follow lSklad.
            If lKartaEcoSun Is Nothing Then lKartaEcoSun = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ".", "00"))
            If lKartaEcoSun Is Nothing Then lKartaEcoSun = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo)), "."))
            If lKartaEcoSun Is Nothing Then Throw New Exception(VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Karta ""{0}"" nebola nájdená a neexistuje ani žiadna bodková", sKatCisloKeJeKatalogNaOrganizacii))
            ' The line is created in the caller's unit of work and linked to the header through
            ' SetDokladFenrevel before any value is set.
            lOasisPol = New tPolFS(luow)
            lOasisPol.SetDokladFenrevel(lOasisHlavicka)
            lOasisPol.SkladKarta = lKartaEcoSun
            ' The VAT rate is taken from the card and falls back to the card's catalogue when the
            ' card has none. The unit starts as the catalogue's base unit.
            lOasisPol.DphSadzba = lKartaEcoSun.DphSadzba
            If lOasisPol.DphSadzba Is Nothing Then
                lOasisPol.DphSadzba = lKartaEcoSun.Katalog.DphSadzba
            End If
            lOasisPol.MJ = lKartaEcoSun.Katalog.MJ

            ' When InvoicedQuantity is missing, Prijem is not set here, and the checks below
            ' compare it with zero.
            Dim lInvoicedOting_fs As XmlNode = lPolozka.SelectSingleNode("d:InvoicedQuantity", nsMgr)
            If lInvoicedOting_fs IsNot Nothing Then lOasisPol.Prijem = Convert.ToDecimal(ChrTran(lInvoicedOting_fs.InnerText, ".", ","))
            ' The four amount nodes are line totals, not unit prices. When both are present, the
            ' Curr variants feed the document prices and the plain ones feed the Cm prices.
            lLineExtensionAmount = lPolozka.SelectSingleNode("d:LineExtensionAmount", nsMgr)
            lLineExtensionAmountTaxInclusive = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusive", nsMgr)
            lLineExtensionAmountCurr = lPolozka.SelectSingleNode("d:LineExtensionAmountCurr", nsMgr)
            lLineExtensionAmountTaxInclusiveCurr = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusiveCurr", nsMgr)
            ' For the organisation with this ICO, missing plain totals are filled from the Curr
            ' nodes, so both price pairs are derived from the same values.
            If CType(lOasisHlavicka, tDokladFenrevelShop).Organizacia.ICO = "35792892" Then
                If lLineExtensionAmount Is Nothing Then lLineExtensionAmount = lPolozka.SelectSingleNode("d:LineExtensionAmountCurr", nsMgr)
                If lLineExtensionAmountTaxInclusive Is Nothing Then lLineExtensionAmountTaxInclusive = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusiveCurr", nsMgr)
            End If

            ' With zero quantity, the whole-line totals are stored as absolute values. If the net
            ' or gross result is zero, the line becomes a note. Otherwise processing continues,
            ' and these prices are recomputed below with quantity 1 and their original sign.
            If lOasisPol.Prijem = 0 Then
                'Ak je mnozstvo 0 berieme cenu celeho riadku
                If lLineExtensionAmountCurr IsNot Nothing Then
                    lOasisPol.CenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(lLineExtensionAmountCurr.InnerText, ".", ",")))
                    If lLineExtensionAmount IsNot Nothing Then lOasisPol.CmCenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(lLineExtensionAmount.InnerText, ".", ",")))
                Else
                    If lLineExtensionAmount Is Nothing Then
                        lOasisPol.CenaBezDph = 0
                    Else
                        lOasisPol.CenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(lLineExtensionAmount.InnerText, ".", ",")))
                    End If
                End If
                If lLineExtensionAmountTaxInclusiveCurr IsNot Nothing Then
                    lOasisPol.CenaDph = Math.Abs(Convert.ToDecimal(ChrTran(lLineExtensionAmountTaxInclusiveCurr.InnerText, ".", ",")))
                    If lLineExtensionAmountTaxInclusive IsNot Nothing Then lOasisPol.CmCenaDph = Math.Abs(Convert.ToDecimal(ChrTran(lLineExtensionAmountTaxInclusive.InnerText, ".", ",")))
                Else
                    If lLineExtensionAmountTaxInclusive Is Nothing Then
                        lOasisPol.CenaDph = 0
                    Else
                        lOasisPol.CenaDph = Math.Abs(Convert.ToDecimal(ChrTran(lLineExtensionAmountTaxInclusive.InnerText, ".", ",")))
                    End If
                End If
                ' The note line keeps no card, unit or VAT rate. Its Poznamka joins the
                ' description and all identifiers with spaces, passes the result through Text2Rtf,
                ' and trims only the ends.
                If lOasisPol.CenaBezDph = 0 Or lOasisPol.CenaDph = 0 Then
                    'Ak je mnozstvo 0 a cena 0, polozka je iba poznamka
                    lOasisPol.SkladKarta = Nothing
                    lOasisPol.MJ = Nothing
                    lOasisPol.DphSadzba = Nothing
                    lOasisPol.Poznamka = Text2Rtf(sDescriptionItem & " " & sCatalogueItemIdentification.Trim & " " &
                                                  sSellersItemIdentification.Trim & " " & If(lExtSellersItemIdentification.IsEmpty, "", "/" & lExtSellersItemIdentification) & " " &
                                                  sSecondarySellersItemIdentification.Trim & " " &
                                                  sTertiarySellersItemIdentification.Trim & " " &
                                                  sBuyersItemIdentification.Trim).Trim()
                    Return lOasisPol
                End If
            End If

            ' lFoundMJ means an allowed alternate unit (tMjPV) was attached to the line.
            ' lpolmjJeBalenie copies the line's MJPVJeBalenie for that unit.
            lFoundMJ = False
            lpolmjZmenaMJ = False
            lpolmjJeBalenie = False

            ' Only the unitCode attribute of InvoicedQuantity is used. A code equal to the base
            ' unit's Kod leaves the base unit in place, and so does an empty one.
            If lInvoicedOting_fs IsNot Nothing AndAlso lInvoicedOting_fs.Attributes.Count > 0 Then
                For apb = 0 To lInvoicedOting_fs.Attributes.Count - 1
                    Dim lAttributeOfInvoicedQuantity As String = lInvoicedOting_fs.Attributes.Item(apb).Name
                    If lAttributeOfInvoicedQuantity = "unitCode" Then
                        lJXZ = lInvoicedOting_fs.Attributes.Item(apb).Value

                        If lJXZ <> lOasisPol.MJ.Kod Then
                            If lJXZ.IsNotEmpty Then
                                'vyhladaj si vedlajsiu povolenu MjPV
                                Dim ldrMjPV = lKartaEcoSun.Katalog.VsetkyMJ.Cast(Of tMjPV)().
                                        Where(Function(x) x.MJ?.Kod = lJXZ).FirstOrDefault()
                                If ldrMjPV?.MJ IsNot Nothing AndAlso ldrMjPV.MJ IsNot lKartaEcoSun.Katalog.MJ Then
                                    lOasisPol.MJPV = ldrMjPV
                                    lOasisPol.MJ = ldrMjPV.MJ
                                    lFoundMJ = True
                                    lpolmjJeBalenie = lOasisPol.MJPVJeBalenie
                                Else
                                    'MJ nie je medzi povolenymi, najdeme ju alebo vytvorime
                                    Dim lVedlajsiaMJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), lJXZ))
                                    If lVedlajsiaMJ Is Nothing Then
                                        'vytvorime vedlajsiu MJ ak este neexistuje
                                        Using luow2 As New UnitOfWorkEcoSun(AplikaciaData)
                                            Dim lNovaMJ As New tMJ(luow2)
                                            lNovaMJ.Kod = lJXZ
                                            lNovaMJ.Nazov = lJXZ
                                            luow2.CommitChanges()
                                            lVedlajsiaMJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), lJXZ))
                                        End Using

                                    End If
                                    If lVedlajsiaMJ IsNot Nothing Then
                                        ' Here MJ is replaced but MJPV stays unset, so lFoundMJ
                                        ' stays False and no quantity conversion follows, unless
                                        ' the '100 ks' case below creates a tMjPV.
                                        lOasisPol.MJ = lVedlajsiaMJ
                                        ' Only the code '100 ks' on a catalogue whose base unit is
                                        ' 'ks' gets an automatic allowed-unit definition. If that
                                        ' definition already exists, nothing more is set here.
                                        If lJXZ = "100 ks" And lKartaEcoSun.Katalog.MJ.Kod = "ks" Then

                                            Dim lDest As tMjPV = luow.FindObject(Of tMjPV)(CriteriaOperator.Parse(
                                                String.Format("{0} = ? and {1} = ?",
                                                              NameOf(tMjPV.Katalog), NameOf(tMjPV.MJ)),
                                                lKartaEcoSun.Katalog, lVedlajsiaMJ))
                                            ' The new tMjPV is a multiple: one '100 ks' equals 100
                                            ' of the reference unit 'ks'. The catalogue and the
                                            ' unit are re-fetched by Oid inside luow2, so every
                                            ' linked object belongs to that session.
                                            If lDest Is Nothing Then
                                                Using luow2 As New UnitOfWorkEcoSun(AplikaciaData)
                                                    Dim lMjPV As New tMjPV(luow2)
                                                    lMjPV.Katalog = luow2.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ?",
                                                                                NameOf(XPObjectBase.Oid)), lKartaEcoSun.Katalog.Oid))
                                                    lMjPV.MJ = luow2.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?",
                                                                                NameOf(XPObjectBase.Oid)), lVedlajsiaMJ.Oid))
                                                    If lVedlajsiaMJ.Kod = "100 ks" Then
                                                        lMjPV.Funkcia = eFunkciaMJ.Nasobok
                                                        lMjPV.Konstanta = 100
                                                        lMjPV.ReferencnaMJ = luow2.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?",
                                                                                NameOf(tMJ.Kod)), "ks"))
                                                    End If
                                                    luow2.CommitChanges()
                                                End Using

                                                ' After the commit, the record is read through luow,
                                                ' added to the catalogue's VsetkyMJ collection and
                                                ' made its PrijmovaMJ. These catalogue changes live
                                                ' in luow and are not committed in this function.
                                                lDest = luow.FindObject(Of tMjPV)(CriteriaOperator.Parse(
                                                    String.Format("{0} = ? and {1} = ?",
                                                                  NameOf(tMjPV.Katalog), NameOf(tMjPV.MJ)),
                                                    lKartaEcoSun.Katalog, lVedlajsiaMJ))
                                                CType(lKartaEcoSun.Katalog.VsetkyMJ, XPCollection(Of tMjPV)).Add(lDest)
                                                lKartaEcoSun.Katalog.PrijmovaMJ = lDest
                                                lOasisPol.MJPV = lDest
                                                lFoundMJ = True
                                                lpolmjJeBalenie = lOasisPol.MJPVJeBalenie
                                                writerTXT.Write("  Dopísaná vedľajšia MJ " & lDest.DefiniciaMJ)
                                                writerTXT.WriteLine()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
            ' A zero or missing quantity becomes 1, so the line totals below are divided by 1 and
            ' used as unit prices.
            If lOasisPol.Prijem = 0 Then lOasisPol.Prijem = 1
            lOasisPol.Prijem_mj = lOasisPol.Prijem
            ' Unit prices are line totals divided by the quantity; a LineExtensionAmount of 120.50
            ' with quantity 10 gives CenaBezDph 12.05. Without a Curr node, the plain total feeds
            ' CenaBezDph and the Cm price is left as it was.
            If lLineExtensionAmountCurr IsNot Nothing Then
                lOasisPol.CenaBezDph = Convert.ToDecimal(ChrTran(lLineExtensionAmountCurr.InnerText, ".", ",")) / lOasisPol.Prijem
                If lLineExtensionAmount IsNot Nothing Then lOasisPol.CmCenaBezDph = Convert.ToDecimal(ChrTran(lLineExtensionAmount.InnerText, ".", ",")) / lOasisPol.Prijem
            Else
                If lLineExtensionAmount IsNot Nothing Then lOasisPol.CenaBezDph = Convert.ToDecimal(ChrTran(lLineExtensionAmount.InnerText, ".", ",")) / lOasisPol.Prijem
            End If
            ' The gross prices follow the same rule, using the tax-inclusive nodes.
            If lLineExtensionAmountTaxInclusiveCurr IsNot Nothing Then
                lOasisPol.CenaDph = Convert.ToDecimal(ChrTran(lLineExtensionAmountTaxInclusiveCurr.InnerText, ".", ",")) / lOasisPol.Prijem
                If lLineExtensionAmountTaxInclusive IsNot Nothing Then lOasisPol.CmCenaDph = Convert.ToDecimal(ChrTran(lLineExtensionAmountTaxInclusive.InnerText, ".", ",")) / lOasisPol.Prijem
            Else
                If lLineExtensionAmountTaxInclusive IsNot Nothing Then lOasisPol.CenaDph = Convert.ToDecimal(ChrTran(lLineExtensionAmountTaxInclusive.InnerText, ".", ",")) / lOasisPol.Prijem
            End If
            ' A negative net price moves the sign onto the quantity and makes all four prices
            ' positive. Quantity 2 with total -30 gives -15, stored as Prijem -2 at 15. Quantity
            ' -2 with total -30 gives 15, so nothing flips and Prijem stays -2. Prijem_mj was
            ' copied before this step.
            If lOasisPol.CenaBezDph < 0 Then
                lOasisPol.Prijem = -1 * Math.Abs(lOasisPol.Prijem)
                lOasisPol.CenaBezDph = Math.Abs(lOasisPol.CenaBezDph)
                lOasisPol.CenaDph = Math.Abs(lOasisPol.CenaDph)
                lOasisPol.CmCenaBezDph = Math.Abs(lOasisPol.CmCenaBezDph)
                lOasisPol.CmCenaDph = Math.Abs(lOasisPol.CmCenaDph)
            End If

            ' For header movement type codes 115 or 118 in EUR, the Cm prices are set equal to the
            ' document prices, overriding the values derived from the plain totals.
            If lOasisHlavicka.Mena IsNot Nothing Then
                If (lOasisHlavicka.Typ.TypPohybu.Kod = 115 Or lOasisHlavicka.Typ.TypPohybu.Kod = 118) And lOasisHlavicka.Mena.KodMeny = "EUR" Then
                    lOasisPol.CmCenaBezDph = lOasisPol.CenaBezDph
                    lOasisPol.CmCenaDph = lOasisPol.CenaDph
                End If
            End If
            ' The note repeats the description and all identifiers. For the supplier handled
            ' above, the seller ID appears in its 'XXX' form, followed by the original after a
            ' slash.
            lOasisPol.Poznamka = Text2Rtf(sDescriptionItem & " " & sCatalogueItemIdentification.Trim & " " &
                                              sSellersItemIdentification.Trim & " " & If(lExtSellersItemIdentification.IsEmpty, "", "/" & lExtSellersItemIdentification) & " " &
                                              sSecondarySellersItemIdentification.Trim & " " &
                                              sTertiarySellersItemIdentification.Trim & " " &
                                              sBuyersItemIdentification.Trim).Trim()

            ' When the line uses an allowed unit other than the catalogue base, Cena_mj is filled
            ' by converting the net unit price through PrepocitajMJ with True.
            If lOasisPol.MJ IsNot lOasisPol.Katalog.MJ AndAlso lOasisPol.MJPV IsNot Nothing Then
                lOasisPol.Cena_mj =
                    lOasisPol.MJPV.PrepocitajMJ(lOasisPol.CenaBezDph, True)
            End If
            ' When an allowed unit is attached, a package unit stores the invoiced quantity as
            ' Balenie and then calls PrepocetMJ(False). Any other unit converts Prijem into
            ' Prijem_mj through PrepocitajMJ(False), replacing the earlier copy.
            If lFoundMJ Then
                If lpolmjJeBalenie Then
                    lOasisPol.Balenie = lOasisPol.Prijem
                    lOasisPol.PrepocetMJ(False)
                Else
                    lOasisPol.Prijem_mj = lOasisPol.MJPV.PrepocitajMJ(lOasisPol.Prijem, False)
                End If
            End If

            ' The comparison with the last purchase price is logged only with the Velneza setting
            ' and never for a dot card.
            If luow.AplikaciaData.SpolocneAppData.Velneza And lOasisPol?.SkladKarta?.Katalog.Cislo <> "." Then
                ' Both price pairs are printed with four decimals. The difference is the document
                ' price minus the card's last purchase price; 12.0500 against 11.8000 logs 0.2500.
                writerTXT.Write("  Cena na doklade " & lOasisPol.CenaBezDph.ToString("#0.0000") & "/" & lOasisPol.CenaDph.ToString("#0.0000") & ". Posledná nákupná " & lKartaEcoSun.CenaNakupBezDphNeviazana.ToString("#0.0000") & "/" & lKartaEcoSun.CenaNakupSDphNeviazana.ToString("#0.0000") & ". Rozdiel " & (lOasisPol.CenaBezDph - lKartaEcoSun.CenaNakupBezDphNeviazana).ToString("#0.0000") & "/" & (lOasisPol.CenaDph - lKartaEcoSun.CenaNakupSDphNeviazana).ToString("#0.0000"))
                writerTXT.WriteLine()
            End If

            ' The line is returned attached to the header. Committing luow happens outside this
            ' function.
            Return lOasisPol
        End Function

    End Class
End Namespace
