' Builds one purchase document line (tPolFS) from a single ISDOC-style invoice line XML node and
' attaches it to the given document header. It first reads three item identifiers and decides
' which one acts as the supplier's code, based on configuration flags and the supplier's ICO. It
' then looks for a stock card in this order: the organisation relation, a warehouse search,
' optional card creation through ZalozKartuXML, and finally the "." placeholder card. After that
' it fills in quantity, unit, prices, sign and note. It relies on the form's nsMgr, which must map
' the "d" prefix before the call, on the writerTXT log writer, and on the CheckEditFajkaKatalog
' check box. Option Compare Text makes every string comparison here, such as "EUR", "." and the
' Select Case on ICO, case-insensitive.
Option Compare Text

Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Public Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' Returns a new line bound to lOasisHlavicka, or throws when no card is found and no
    ''' placeholder card exists anywhere. lSklad may be Nothing; in that case warehouse "00" is
    ''' looked up and used.
    ''' </summary>
    Private Function VytvorPolozkuXmlFaktura(ByVal luow As UnitOfWorkEcoSun, ByVal lPolozka As XmlNode, ByVal lOasisHlavicka As tDokladFS, ByVal lSklad As tSklad) As tPolFS

        Dim lReturn As tPolFS = Nothing
        Dim lKatalog As String = "bez názvu"
        Dim lKarta As tKarta = Nothing
        Dim lOrgKarta As tOrganizaciaRelacia
        ' The default "00" matches the warehouse fetched when lSklad is Nothing, so lSkladCislo
        ' and lSklad refer to the same warehouse in both branches.
        Dim lSkladCislo As String = "00"
        If lSklad Is Nothing Then
            lSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
        Else
            lSkladCislo = lSklad.Cislo
        End If


        ' There are three identifiers: our catalogue code, the secondary seller code and the
        ' seller's own code. Any missing node gives Nothing through the ?. operator, not an
        ' exception.
        Dim lKATALOGOVE_CISLO As String = lPolozka.SelectSingleNode("d:Item/d:CatalogueItemIdentification/d:ID", nsMgr)?.InnerText                     'Nase katalogove cislo
        Dim lS_KATALOGOVE_CISLO_DODAVATELA As String = lPolozka.SelectSingleNode("d:Item/d:SecondarySellersItemIdentification/d:ID", nsMgr)?.InnerText
        Dim s_KATALOGOVE_CISLO As String = lPolozka.SelectSingleNode("d:Item/d:SellersItemIdentification/d:ID", nsMgr)?.InnerText                                 'Jejich katalogove cislo
        Dim lNazov As String = lPolozka.SelectSingleNode("d:Item/d:Description", nsMgr)?.InnerText                                                                'Nazov polozky
        ' The VAT percent text is used only when a new card is created below.
        Dim lDPH As String = lPolozka.SelectSingleNode("d:ClassifiedTaxCategory/d:Percent", nsMgr)?.InnerText                                                      'Sadzba DPH
        ' The default unit code; a unitCode attribute on InvoicedQuantity can later change the
        ' line's unit.
        Dim lMJ As String = "ks"

        ' Under ObrarelCentrala the supplier's ICO picks how the codes are reconciled.
        ' lS_KATALOGOVE_CISLO_DODAVATELA is the value matched against the organisation relation.
        ' The first group also lists "", so a supplier with an empty ICO follows that rule too.
        If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
            Select Case lOasisHlavicka.Organizacia.ICO
                Case "35771895", "44590393", "45317577", "31562175", "28312252", "36751081", "47016311", "54972116", "18048943", "47096926", "36269875", "36410420", ""
                    ' Example for this group: our code empty and seller code "A1" gives our code
                    ' "A1", and the supplier code becomes "A1" if it was also empty.
                    If lKATALOGOVE_CISLO.IsEmpty Then lKATALOGOVE_CISLO = s_KATALOGOVE_CISLO
                    If lS_KATALOGOVE_CISLO_DODAVATELA.IsEmpty Then lS_KATALOGOVE_CISLO_DODAVATELA = s_KATALOGOVE_CISLO
                    lKarta = Nothing

                ' Unlike the first group, the supplier code is replaced unconditionally here, even
                ' when the seller's code is Nothing.
                Case "31673767", "36540374", "36416622"
                    lS_KATALOGOVE_CISLO_DODAVATELA = s_KATALOGOVE_CISLO
                Case "35792892"
                    lKATALOGOVE_CISLO = s_KATALOGOVE_CISLO

                ' Our code drives everything for these suppliers: the relation lookup and any card
                ' creation both use it.
                Case "43223168", "36789097", "27377377"
                    lS_KATALOGOVE_CISLO_DODAVATELA = lKATALOGOVE_CISLO
                    s_KATALOGOVE_CISLO = lKATALOGOVE_CISLO
                Case "35887591"
                    If lS_KATALOGOVE_CISLO_DODAVATELA.IsEmpty Then lS_KATALOGOVE_CISLO_DODAVATELA = s_KATALOGOVE_CISLO
                ' All other ICOs keep the codes exactly as read from the XML.
                Case Else
            End Select
        Else

            ' Velneza always matches relations by our catalogue code, even when that code is
            ' empty.
            If luow.AplikaciaData.SpolocneAppData.Velneza Then
                lS_KATALOGOVE_CISLO_DODAVATELA = lKATALOGOVE_CISLO
            Else
                ' The default configuration fills only the missing codes, using the seller's code.
                If lKATALOGOVE_CISLO.IsEmpty Then lKATALOGOVE_CISLO = s_KATALOGOVE_CISLO
                If lS_KATALOGOVE_CISLO_DODAVATELA.IsEmpty Then lS_KATALOGOVE_CISLO_DODAVATELA = s_KATALOGOVE_CISLO
            End If
        End If

        ' lKarta is still Nothing after every branch above, so the relation lookup runs for every
        ' line.
        If lKarta Is Nothing Then
            ' The relation is keyed by both the supplier code and the header's organisation, so
            ' the same code from a different supplier does not match.
            lOrgKarta = luow.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ", "KatalogoveCislo", "Organizacia"), lS_KATALOGOVE_CISLO_DODAVATELA, lOasisHlavicka.Organizacia))

            If lOrgKarta IsNot Nothing Then
                writerTXT.Write("  Najdene katalogove cislo " & lS_KATALOGOVE_CISLO_DODAVATELA & " pre organizaciu " & lOasisHlavicka.Organizacia.Nazov & ". ")
                writerTXT.WriteLine()
                ' The relation only names a catalogue item; the actual card must exist in the
                ' selected warehouse number.
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?  And ({1}.{2} = ?)", "Katalog", "Sklad", "Cislo"), lOrgKarta.Katalog, lSkladCislo))
                If lKarta IsNot Nothing Then
                    writerTXT.Write("  Najdene katalogove cislo organizacie " & lS_KATALOGOVE_CISLO_DODAVATELA & " v sklade cislo " & lSkladCislo & " na karte " & lKarta.Katalog.Cislo & "  " & lKarta.Katalog.Nazov)
                    writerTXT.WriteLine()
                Else
                    writerTXT.Write("  Nenajdene katalogove cislo organizacie " & lS_KATALOGOVE_CISLO_DODAVATELA & " v sklade cislo " & lSkladCislo & " Karta asi je v inom sklade, zapíšeme bodkovú. ")
                    writerTXT.WriteLine()
                    ' The fallback placeholder is always the "." card in warehouse "00", whatever
                    ' warehouse was selected.
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
                    writerTXT.Write("  Zapiseme na bodkovu polozku. ")
                    writerTXT.WriteLine()
                End If
            Else

                ' Sylania compares the seller's code with Katalog.KatalogoveCislo, while PelraVia
                ' compares it with Katalog.Cislo.
                If luow.AplikaciaData.SpolocneAppData.Sylania Then
                    writerTXT.Write("  Nenájdené katalógové číslo " & lS_KATALOGOVE_CISLO_DODAVATELA & " pre organizáciu " & lOasisHlavicka.Organizacia.Nazov & ", hľadame katalógové číslo v sklade. ")
                    writerTXT.WriteLine()
                    ' An empty seller code skips the search and leaves lKarta Nothing, so the
                    ' creation step decides what happens.
                    If s_KATALOGOVE_CISLO.IsEmpty Then
                        writerTXT.Write("  <SellersItemIdentification> nie je uvedený ")
                        writerTXT.WriteLine()
                        lKarta = Nothing
                    Else
                        ' If nothing matches, lKarta stays Nothing and falls through to creation
                        ' or the placeholder.
                        lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And  ({2}.{3} = ?)", "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), s_KATALOGOVE_CISLO, lSkladCislo))
                        If lKarta Is Nothing Then
                            writerTXT.Write("   Katalógové číslo " & s_KATALOGOVE_CISLO & " sa nevyskytuje v sklade " & lSkladCislo & ". ")
                            writerTXT.WriteLine()
                        End If
                    End If
                Else
                    If luow.AplikaciaData.SpolocneAppData.PelraVia Then
                        writerTXT.Write("  Nenajdene katalogove cislo " & lS_KATALOGOVE_CISLO_DODAVATELA & " pre organizaciu " & lOasisHlavicka.Organizacia.Nazov & ", hladame číslo v sklade. ")
                        writerTXT.WriteLine()
                        If s_KATALOGOVE_CISLO.IsEmpty Then
                            writerTXT.Write("  <SellersItemIdentification> nie je uvedený ")
                            writerTXT.WriteLine()
                            lKarta = Nothing
                        Else
                            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And  ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), s_KATALOGOVE_CISLO, lSkladCislo))
                            If lKarta Is Nothing Then
                                writerTXT.Write("   Číslo " & s_KATALOGOVE_CISLO & " sa nevyskytuje v sklade " & lSkladCislo & ". ")
                                writerTXT.WriteLine()
                            Else
                                writerTXT.Write("   Číslo " & s_KATALOGOVE_CISLO & " našli v sklade " & lSkladCislo & ". ")
                                writerTXT.WriteLine()
                            End If
                        End If
                    Else
                        ' ObrarelCentrala does no warehouse search; only card creation or the
                        ' placeholder below can apply.
                        If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                        Else
                            writerTXT.Write("  Nenajdene katalogove cislo " & lS_KATALOGOVE_CISLO_DODAVATELA & " pre organizaciu " & lOasisHlavicka.Organizacia.Nazov & ", hladame katalogove cislo v sklade. ")
                            writerTXT.WriteLine()
                            ' The default configuration searches the selected warehouse by the
                            ' supplier code against the catalogue's KatalogoveCislo.
                            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And  ({2}.{3} = ?)", "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), lS_KATALOGOVE_CISLO_DODAVATELA, lSkladCislo))
                            If lKarta IsNot Nothing Then
                                ' Counts the cards in the same warehouse that share this
                                ' KatalogoveCislo. Example: two matches mean the code is ambiguous
                                ' and the placeholder is used; one match keeps the card found.
                                Dim x = From kar In New XPQuery(Of tKarta)(luow) Where kar.Katalog.KatalogoveCislo = lKarta.Katalog.KatalogoveCislo And kar.Sklad.Cislo = lKarta.Sklad.Cislo
                                Dim xoids As List(Of Guid) = (From kar In x Select kar.Oid).ToList
                                If xoids.Count > 1 Then
                                    writerTXT.Write("  Katalogove cislo " & lS_KATALOGOVE_CISLO_DODAVATELA & " sa vyskytuje v sklade " & lSkladCislo & " " & xoids.Count.ToString & " krat. ")
                                    writerTXT.WriteLine()
                                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
                                    writerTXT.Write("  Zapiseme na bodkovu polozku. ")
                                    writerTXT.WriteLine()
                                Else
                                    writerTXT.Write("  Katalogove cislo " & lS_KATALOGOVE_CISLO_DODAVATELA & " sa vyskytuje v sklade " & lSkladCislo & " " & xoids.Count.ToString & " krat. Pouzijeme ako polozku.")
                                    writerTXT.WriteLine()

                                End If
                            Else
                                ' No card is chosen here, so the creation step below handles it.
                                writerTXT.Write("  Katalogove cislo " & lS_KATALOGOVE_CISLO_DODAVATELA & " sa nevyskytuje v sklade " & lSkladCislo & ".  Ako dalej - zalozime kartu?")
                                writerTXT.WriteLine()
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' karta nenajdena, zalozime ju v sklade, ktory zadal uzivatel, cyklickujee
        If lKarta Is Nothing Then

            ' The check box chooses between creating a card from the seller's code and using the
            ' placeholder. When the seller code node was missing, nothing is created and the
            ' fallbacks below apply.
            If CheckEditFajkaKatalog.Checked Then
                If s_KATALOGOVE_CISLO Is Nothing Then
                Else
                    writerTXT.Write("  Skusime zalozit kartu :")
                    writerTXT.WriteLine()
                    ' The new card gets the item description, the chosen warehouse, all three
                    ' codes, the header and the VAT percent parsed from the XML text.
                    lKarta = ZalozKartuXML(luow, lNazov, lSklad, s_KATALOGOVE_CISLO, Convert.ToDecimal(Retazce.ChrTran(lDPH, ".", ",")), lMJ, lS_KATALOGOVE_CISLO_DODAVATELA, lKATALOGOVE_CISLO, lOasisHlavicka)
                End If
            Else
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))


            End If
        End If

        ' This first fallback catches a failed or skipped card creation.
        If lKarta Is Nothing Then
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
        End If

        ' The last resort accepts a "." card in any warehouse, covering setups where warehouse
        ' "00" has none.
        If lKarta Is Nothing Then
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Katalog", "Cislo"), "."))
        End If

        If lKarta Is Nothing Then
            ' The message names the supplier code so the user can tell which invoice line failed.
            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Karta ""{0}"" nebola nájdená a neexistuje ani žiadna bodková", lS_KATALOGOVE_CISLO_DODAVATELA))
        End If

        ' The line is created in the same unit of work as the header, so it is saved or discarded
        ' together with it.
        lReturn = New tPolFS(luow)
        lReturn.SetDokladFenrevel(lOasisHlavicka)
        lReturn.SkladKarta = lKarta
        ' The card's own VAT rate wins; the catalogue item's rate is used only when the card has
        ' none.
        lReturn.DphSadzba = lKarta.DphSadzba
        If lReturn.DphSadzba Is Nothing Then
            lReturn.DphSadzba = lKarta.Katalog.DphSadzba
        End If
        ' The unit is looked up by code "ks" and may be Nothing if no such unit exists; the
        ' attribute loop below can replace it.
        lReturn.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), lMJ))
        ' A missing InvoicedQuantity leaves Prijem as it is, and the zero check below then sets it
        ' to 1.
        Dim lKnMnozstvo As XmlNode = lPolozka.SelectSingleNode("d:InvoicedQuantity", nsMgr)
        If lKnMnozstvo IsNot Nothing Then
            lReturn.Prijem = Convert.ToDecimal(Retazce.ChrTran(lKnMnozstvo.InnerText, ".", ","))
        End If
        Dim lMjZMnozstva As Boolean = False
        Dim lMjZKatalogu As Boolean = False
        Dim lMjZMnozstvaCoduje As Boolean = False

        ' A unitCode is applied only when a tMJ with that code exists; an unknown code keeps the
        ' previous unit.
        If lKnMnozstvo IsNot Nothing AndAlso lKnMnozstvo.Attributes.Count > 0 Then
            For i As Integer = 0 To lKnMnozstvo.Attributes.Count - 1
                Select Case lKnMnozstvo.Attributes.Item(i).Name
                    Case "unitCode" ' moznaze a nemusi
                        lMJ = lKnMnozstvo.Attributes.Item(i).Value
                        Dim lMJMnozstvo As tMJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), lMJ))
                        If lMJMnozstvo IsNot Nothing Then
                            lReturn.MJ = lMJMnozstvo
                        End If
                End Select

            Next
        End If

        ' Raising a zero quantity to 1 also prevents division by zero in the unit price
        ' calculations below.
        If lReturn.Prijem = 0 Then
            lReturn.Prijem = 1
        End If
        lReturn.Prijem_mj = lReturn.Prijem

        ' The XML amounts are line totals. Each one is made positive and divided by the quantity
        ' to give a unit price. Example: amount 30.00 and quantity 3 give 10.
        Dim lCena As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmount", nsMgr)
        Dim lCenaSDph As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusive", nsMgr)

        ' When the Curr variants exist, they feed CenaBezDph and CenaDph, and the plain amounts go
        ' to the Cm prices instead.
        Dim lCenaMena As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmountCurr", nsMgr)
        Dim lCenaSDphMena As XmlNode = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusiveCurr", nsMgr)


        ' For this ICO, both the plain and Curr nodes resolve to the Curr amounts, so the base and
        ' Cm prices come out equal.
        If lOasisHlavicka.Organizacia.ICO = "35792892" Then
            lCena = lPolozka.SelectSingleNode("d:LineExtensionAmountCurr", nsMgr)
            lCenaSDph = lPolozka.SelectSingleNode("d:LineExtensionAmountTaxInclusiveCurr", nsMgr)
        End If

        If lCenaMena IsNot Nothing Then 'skusime ako u niekoho
            lReturn.CenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(lCenaMena.InnerText, ".", ","))) / lReturn.Prijem
            If lCena IsNot Nothing Then
                lReturn.CmCenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(lCena.InnerText, ".", ","))) / lReturn.Prijem
            End If
        Else
            If lCena IsNot Nothing Then
                lReturn.CenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(lCena.InnerText, ".", ","))) / lReturn.Prijem
            End If
        End If

        If lCenaSDphMena IsNot Nothing Then 'skusime ako u niekoho
            lReturn.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(lCenaSDphMena.InnerText, ".", ","))) / lReturn.Prijem
            If lCenaSDph IsNot Nothing Then
                lReturn.CmCenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(lCenaSDph.InnerText, ".", ","))) / lReturn.Prijem
            End If
        Else
            If lCenaSDph IsNot Nothing Then
                lReturn.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(lCenaSDph.InnerText, ".", ","))) / lReturn.Prijem
            End If
        End If


        ' A header without a currency leaves the Cm prices as computed above.
        If lOasisHlavicka.Mena Is Nothing Then
            'NO CM CENA
        Else
            ' For movement types with Kod 115 or 118 in EUR, the Cm prices simply copy the base
            ' prices.
            If (lOasisHlavicka.Typ.TypPohybu.Kod = 115 Or lOasisHlavicka.Typ.TypPohybu.Kod = 118) And lOasisHlavicka.Mena.KodMeny = "EUR" Then
                lReturn.CmCenaBezDph = lReturn.CenaBezDph
                lReturn.CmCenaDph = lReturn.CenaDph
            End If
        End If
        ' The amounts were made absolute, so a negative unit price comes only from a negative
        ' quantity. Example: quantity -3 and amount -30 give -10; after this step the quantity is
        ' -3 and the unit price is 10.
        If lReturn.CenaBezDph < 0 Then
            lReturn.Prijem = -1 * Math.Abs(lReturn.Prijem)
            lReturn.CenaBezDph = Math.Abs(lReturn.CenaBezDph)
            lReturn.CenaDph = Math.Abs(lReturn.CenaDph)
            lReturn.CmCenaBezDph = Math.Abs(lReturn.CmCenaBezDph)
            lReturn.CmCenaDph = Math.Abs(lReturn.CmCenaDph)
        End If

        ' The note joins the description and the three codes with spaces, with empty codes written
        ' as empty text, and then converts the result to RTF.
        lReturn.Poznamka = Retazce.Text2Rtf(lNazov & " " & If(lKATALOGOVE_CISLO.IsEmpty, "", lKATALOGOVE_CISLO) & " " & If(lS_KATALOGOVE_CISLO_DODAVATELA.IsEmpty, "", lS_KATALOGOVE_CISLO_DODAVATELA) & " " & If(s_KATALOGOVE_CISLO.IsEmpty, "", s_KATALOGOVE_CISLO))
        ' The price comparison is logged only for Velneza and never for the placeholder card,
        ' because the placeholder has no meaningful last purchase price.
        If luow.AplikaciaData.SpolocneAppData.Velneza And lReturn?.SkladKarta?.Katalog.Cislo <> "." Then
            ' Logs the invoice price against the card's last unbound purchase prices. Example:
            ' 10.0000 against 9.5000 gives Rozdiel 0.5000.
            writerTXT.Write("  Cena na doklade " & lReturn.CenaBezDph.ToString("#0.0000") & "/" & lReturn.CenaDph.ToString("#0.0000") & ". Posledná nákupná " & lKarta.CenaNakupBezDphNeviazana.ToString("#0.0000") & "/" & lKarta.CenaNakupSDphNeviazana.ToString("#0.0000") & ". Rozdiel " & (lReturn.CenaBezDph - lKarta.CenaNakupBezDphNeviazana).ToString("#0.0000") & "/" & (lReturn.CenaDph - lKarta.CenaNakupSDphNeviazana).ToString("#0.0000"))
            writerTXT.WriteLine()

        End If
        ' The line is returned without an explicit save; persisting it depends on what the caller
        ' does with luow.
        Return lReturn
    End Function

End Class

End Namespace
