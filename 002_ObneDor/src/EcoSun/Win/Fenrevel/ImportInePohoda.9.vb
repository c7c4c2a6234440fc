' Converts each inv:invoiceItem child of an invoice XML node into a tPolFS line on the given
' document, creating every object in the form's luow session. Each item is filled in a fixed
' order: the quantity first, because later unit prices are derived by dividing totals by Prijem;
' then the stock card, which must exist before the VAT rate is set; then home-currency prices,
' foreign-currency prices, a fallback that fills missing home prices from foreign ones, and sign
' normalisation. The item is added to the document last. Form state read along the way includes
' lodkial, lCisloPovodnejFaktury, BLookUpEditKarta and BCheckHSpodlaSPZ. Option Compare Text makes
' every string "=" and Select Case below case-insensitive, including lodkial = "VE", t_z = "EUR",
' the rateVAT cases and the priceSum/unitPrice text comparisons.
Option Compare Text

Imports System.Xml
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data.GlobalDataError
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits Fw.Win.bXtraForm


    ''' <summary>
    ''' NS resolves the inv: prefix for the SelectSingleNode calls on each item, and t_z is the
    ''' currency code that decides how empty home prices are filled near the end.
    ''' </summary>
    Private Sub VytvorPolFSPe(ByVal polozky As XmlNode, ByVal ldokladVe As tDokladFS, ByVal NS As XmlNamespaceManager, ByVal t_z As String)
        Dim lpolozkaFS As tPolFS
        Dim lpocet As Integer = 33
        Dim index As Integer = 22
        Dim lpolozka As XmlNode
        Dim lpolF As XmlNode
        Dim lCenaBezDPH As String
        Dim lCenaDPH As String
        Dim lCmCenaBezDPH As String
        Dim lCmCenaDPH As String
        Dim lDPH As String = "00"
        Dim lkatalog As String = "ab"

        ' The XPO Session FindObject calls here and below return Nothing when no object matches
        ' the criteria, so every lookup may leave its property empty.
        Dim sklad As tSklad = DirectCast(luow, Session).FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), lDPH))
        ' Fallback card, matched on both its catalog number and its warehouse number; it is used
        ' only when the user picked no card in BLookUpEditKarta.
        Dim lKartaDefault As tKarta = DirectCast(luow, Session).FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lkatalog, lDPH))
        ' The card chosen in the import window is found by Oid once, before the loop, so every
        ' item of the document gets the same card.
        Dim lkarta As tKarta = DirectCast(luow, Session).FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tKarta.Oid)), Me.BLookUpEditKarta.EditValue))

        lpocet = polozky.ChildNodes.Count

        ' Children are read by index from the live ChildNodes list; nothing is added to or removed
        ' from polozky inside the loop.
        For index = 0 To lpocet - 1
            lpolozka = polozky.ChildNodes.Item(index)

            ' Only elements named exactly with the inv: prefix are converted; text, whitespace and
            ' other child elements are skipped.
            If lpolozka IsNot Nothing And lpolozka.Name = "inv:invoiceItem" Then

                lpolozkaFS = New tPolFS(luow)
                If ldokladVe.Typ.Kod.Substring(0, 3) = "215" Then
                End If
                lpolozkaFS.SetDokladFenrevel(ldokladVe)

                ' inv:text is required here: if it is missing, the InnerText access throws before
                ' any of the later checks on it.
                lpolozkaFS.Nazov = lpolozka("inv:text").InnerText
                lpolozkaFS.Poznamka = Text2Rtf(lpolozka("inv:text").InnerText)
                lpolozkaFS.PoznamkaText = lpolozka("inv:text").InnerText
                ' The quantity text is held for now in lCenaBezDPH and is overwritten by price
                ' text further down. For example, "2.5" passes through ChrTran with "." and ",",
                ' and Convert.ToDecimal then parses it with the current culture.
                lCenaBezDPH = lpolozka("inv:quantity").InnerText
                ' When lodkial is "VE", the quantity goes only to Vydaj and Vydaj_mj. Prijem then
                ' keeps whatever the new tPolFS holds, and every later "Prijem <> 0" division
                ' check depends on that value.
                If lodkial = "VE" Then
                    lpolozkaFS.Vydaj = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                    lpolozkaFS.Vydaj_mj = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                Else
                    lpolozkaFS.Prijem = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                    lpolozkaFS.Prijem_mj = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                End If

                ' If the item has no inv:unit, the unit with code "ks" is used.
                If lpolozka("inv:unit") IsNot Nothing Then
                    lpolozkaFS.MJ = DirectCast(luow, Session).FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), lpolozka("inv:unit").InnerText))
                Else
                    lpolozkaFS.MJ = DirectCast(luow, Session).FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))
                End If

                ' This is Nothing when the item has no discount element, and the later "<> 0" test
                ' on Nothing is not True, so such items take the no-discount path.
                Dim lZlavaNaPolozke As Decimal? = lpolozka("inv:discountPercentage")?.InnerText.ToDecimal()

                If lkarta IsNot Nothing Then
                    lpolozkaFS.SkladKarta = lkarta
                Else
                    lpolozkaFS.SkladKarta = lKartaDefault
                End If

                ' Stops the whole import with a message naming the item text and the document
                ' number. The message also says when the window has no fallback card selected.
                If lpolozkaFS.SkladKarta Is Nothing Then
                    Dim lstr As String = "Karta použitá v XML nebola nájdená"
                    If Me.BLookUpEditKarta.EditValue Is Nothing Then
                        lstr += " a v okne importu nie je zvolená záložná neskladová karta ktorá by sa v tomto prípade použila"
                    End If
                    lstr += vbNewLine + String.Format("Karta: {0} na doklade {1}", lpolozka("inv:text").InnerText, ldokladVe.CisloFa)
                    Throw New Exception(VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & lstr)
                End If

                If lpolozka("inv:rateVAT") IsNot Nothing Then
                    ' rateVAT names a rate class. "high" and "low" take the percent from the
                    ' application's basic and reduced VAT settings, "third" uses 5, and "none"
                    ' uses 0. Any other value uses inv:percentVAT if present, otherwise the basic
                    ' rate. An item with no rateVAT at all gets the 0 % rate.
                    Select Case lpolozka("inv:rateVAT").InnerText
                        Case "high"
                            lpolozkaFS.DphSadzba = lpolozkaFS.SkladKarta.DphSadzba
                            lpolozkaFS.DphSadzba = lpolozkaFS.SkladKarta.Katalog.DphSadzba
                            lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), luow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                        Case "low"
                            lpolozkaFS.DphSadzba = lpolozkaFS.SkladKarta.DphSadzba
                            lpolozkaFS.DphSadzba = lpolozkaFS.SkladKarta.Katalog.DphSadzba
                            lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), luow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH()))
                        Case "third"
                            lpolozkaFS.DphSadzba = lpolozkaFS.SkladKarta.DphSadzba
                            lpolozkaFS.DphSadzba = lpolozkaFS.SkladKarta.Katalog.DphSadzba
                            lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 5))
                        Case "none"
                            lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0))
                        Case Else
                            If lpolozka("inv:percentVAT") IsNot Nothing Then
                                lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), lpolozka("inv:percentVAT").InnerText))
                            Else
                                lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), luow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                            End If
                    End Select
                Else
                    lpolozkaFS.DphSadzba = DirectCast(luow, Session).FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0))
                End If


                'cisla su v tuzkach a ciarkach
                lpolF = lpolozka.SelectSingleNode("inv:homeCurrency", NS)
                ' Home-currency block. typ:unitPrice and typ:priceVAT must both be present here,
                ' or the InnerText reads throw.
                If lpolF IsNot Nothing Then  'cena za tuzemsku menu

                    lCenaBezDPH = lpolF("typ:unitPrice").InnerText
                    lCenaDPH = lpolF("typ:priceVAT").InnerText

                    ' Discounted path: the unit price is reduced by the item's discount percentage
                    ' through VypocitajZlavuNaCene with 4 as the last argument. The result is
                    ' stored as CenaBezDph, and the gross price is then derived the same way as in
                    ' the undiscounted path.
                    If lZlavaNaPolozke <> 0 AndAlso lCenaBezDPH.ToDecimal() > 0 Then 'discount
                        Dim ltemCene As Decimal = PrepoctyOasis.VypocitajZlavuNaCene(lCenaBezDPH.ToDecimal(), lZlavaNaPolozke.Value, 4)
                        lpolozkaFS.CenaBezDph = ltemCene

                        If lpolF("typ:priceSum") IsNot Nothing Then

                            ' priceSum is the line total. It is divided by the quantity to give
                            ' the unit price with VAT: for example, priceSum "24.00" with Prijem 2
                            ' gives CenaDph 12.
                            lCenaBezDPH = lpolF("typ:priceSum").InnerText
                            'prip osetrenie kde pri bezdph sedi
                            Dim lpriceVAT As Decimal? = lpolF("typ:priceVAT")?.InnerText.ToDecimal()
                            ' If priceVAT is positive and larger than priceSum, priceVAT is used
                            ' as the total instead: for example, priceSum "10" and priceVAT "12"
                            ' with Prijem 1 give CenaDph 12. The decimal is turned back into text
                            ' with ToString and parsed again below.
                            If lpriceVAT IsNot Nothing AndAlso lpriceVAT.Value > lCenaBezDPH.ToDecimal() AndAlso lpriceVAT.Value > 0 Then
                                lCenaBezDPH = lpriceVAT.Value.ToString()
                            End If

                            If lpolozkaFS.Prijem <> 0 Then
                                lpolozkaFS.CenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) / lpolozkaFS.Prijem
                            Else
                                lpolozkaFS.CenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                            End If

                        Else
                            ' Without priceSum, the gross total is price plus priceVAT. If
                            ' typ:price is missing, the unitPrice text read above stays in
                            ' lCenaBezDPH.
                            If lpolF("typ:price") IsNot Nothing Then
                                lCenaBezDPH = lpolF("typ:price").InnerText
                            End If

                            If lpolF("typ:priceVAT") IsNot Nothing Then
                                lCmCenaDPH = lpolF("typ:priceVAT").InnerText
                            Else
                                lCmCenaDPH = "0"
                            End If

                            If lpolozkaFS.Prijem <> 0 Then
                                ' For example, price "20.00", priceVAT "4.00" and Prijem 2 give
                                ' CenaDph (20 + 4) / 2 = 12 and CenaBezDph 20 / 2 = 10. With
                                ' Prijem 0 the totals are stored undivided.
                                lpolozkaFS.CenaDph = (Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) + Convert.ToDecimal(ChrTran(lCmCenaDPH, ".", ","))) / lpolozkaFS.Prijem
                                lpolozkaFS.CenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) / lpolozkaFS.Prijem
                            Else
                                lpolozkaFS.CenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) + Convert.ToDecimal(ChrTran(lCmCenaDPH, ".", ","))
                                lpolozkaFS.CenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                            End If

                        End If

                    Else
                        ' Undiscounted path: the net unit price is taken directly from
                        ' typ:unitPrice.
                        lpolozkaFS.CenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))


                        If lpolF("typ:priceSum") IsNot Nothing Then
                            lCenaBezDPH = lpolF("typ:priceSum").InnerText

                            'prip osetrenie kde pri bezdph sedi
                            Dim lpriceVAT As Decimal? = lpolF("typ:priceVAT")?.InnerText.ToDecimal()
                            If lpriceVAT IsNot Nothing AndAlso lpriceVAT.Value > lCenaBezDPH.ToDecimal() AndAlso lpriceVAT.Value > 0 Then
                                lCenaBezDPH = lpriceVAT.Value.ToString()
                            End If

                            If lpolozkaFS.Prijem <> 0 Then
                                lpolozkaFS.CenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) / lpolozkaFS.Prijem
                            Else
                                lpolozkaFS.CenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                            End If
                            'ak su dve cenybezzlavy a vysa jednotkova tak nemam celkovuzoc ceny
                            If lpriceVAT IsNot Nothing And lpolF("typ:priceSum").InnerText = lpolF("typ:unitPrice").InnerText Then
                                lpolozkaFS.CenaBezDph = lpolozkaFS.CenaDph - Convert.ToDecimal(ChrTran(lCenaDPH, ".", ","))
                            End If

                        Else

                            If lpolF("typ:price") IsNot Nothing Then
                                lCenaBezDPH = lpolF("typ:price").InnerText
                            End If

                            If lpolF("typ:priceVAT") IsNot Nothing Then
                                lCmCenaDPH = lpolF("typ:priceVAT").InnerText
                            Else
                                lCmCenaDPH = "0"
                            End If

                            If lpolozkaFS.Prijem <> 0 Then
                                lpolozkaFS.CenaDph = (Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) + Convert.ToDecimal(ChrTran(lCmCenaDPH, ".", ","))) / lpolozkaFS.Prijem
                                lpolozkaFS.CenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) / lpolozkaFS.Prijem
                            Else
                                lpolozkaFS.CenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) + Convert.ToDecimal(ChrTran(lCmCenaDPH, ".", ","))
                                lpolozkaFS.CenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                            End If
                        End If
                    End If
                End If

                'cisla su v tuzkach a ciarkach

                lpolF = lpolozka.SelectSingleNode("inv:foreignCurrency", NS)
                ' Foreign-currency block. It fills only the Cm* prices, using the same rules as
                ' the home block without the discount step. Here typ:unitPrice, typ:price and
                ' typ:priceVAT are all read directly and must exist.
                If lpolF IsNot Nothing Then
                    lpolF = lpolozka.SelectSingleNode("inv:foreignCurrency", NS)
                    lCenaBezDPH = lpolF("typ:unitPrice").InnerText

                    lCmCenaBezDPH = lpolF("typ:price").InnerText
                    lCenaDPH = lpolF("typ:priceVAT").InnerText

                    lpolozkaFS.CmCenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))

                    If lpolF("typ:priceSum") IsNot Nothing Then
                        lCenaBezDPH = lpolF("typ:priceSum").InnerText
                        If lpolozkaFS.Prijem <> 0 Then
                            lpolozkaFS.CmCenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) / lpolozkaFS.Prijem
                        Else
                            lpolozkaFS.CmCenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                        End If
                        ' The same equal-text case as in the home block: CmCenaBezDph becomes
                        ' CmCenaDph minus the priceVAT text.
                        If lpolF("typ:unitPrice").InnerText = lpolF("typ:priceSum").InnerText Then
                            lpolozkaFS.CmCenaBezDph = lpolozkaFS.CmCenaDph - Convert.ToDecimal(ChrTran(lCenaDPH, ".", ","))
                        End If
                    Else
                        lCenaBezDPH = lpolF("typ:price").InnerText

                        If lpolF("typ:priceVAT") IsNot Nothing Then
                            lCmCenaDPH = lpolF("typ:priceVAT").InnerText
                        Else
                            lCmCenaDPH = "0"
                        End If


                        If lpolozkaFS.Prijem <> 0 Then
                            ' For example, price "50", priceVAT "10" and Prijem 2 give CmCenaDph
                            ' 30 and CmCenaBezDph 25.
                            lpolozkaFS.CmCenaDph = (Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) + Convert.ToDecimal(ChrTran(lCmCenaDPH, ".", ","))) / lpolozkaFS.Prijem
                            lpolozkaFS.CmCenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) / lpolozkaFS.Prijem
                        Else
                            lpolozkaFS.CmCenaDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ",")) + Convert.ToDecimal(ChrTran(lCmCenaDPH, ".", ","))
                            lpolozkaFS.CmCenaBezDph = Convert.ToDecimal(ChrTran(lCenaBezDPH, ".", ","))
                        End If
                    End If
                End If

                If lpolozka("inv:text") IsNot Nothing Then
                    lpolozkaFS.Poznamka = Text2Rtf(lpolozka("inv:text").InnerText)

                    ' Assigns a tHS by searching the item note for the first non-empty, trimmed
                    ' tHS name that is not "/". A name found only right after a "/" is skipped.
                    ' String.Contains stays ordinal and case-sensitive despite Option Compare
                    ' Text, and it searches the text produced by Text2Rtf.
                    If Me.BCheckHSpodlaSPZ.EditValue Then

                        Dim llstr As String = ""
                        Dim lcoll As New XPCollection(Of tHS)(luow)
                        For Each llHS As tHS In lcoll
                            If llHS.Nazov.IsEmpty Then
                                Continue For
                            End If
                            llstr = llHS.Nazov.Trim
                            If llstr <> "/" And lpolozkaFS.Poznamka.Contains(llstr) Then
                                If lpolozkaFS.Poznamka.Contains("/" & llstr) Then
                                    'nerob nic lebo je tam s lomkou
                                Else
                                    lpolozkaFS.HsFaPol = llHS
                                    Exit For
                                End If
                            End If
                        Next

                    End If

                End If

                ' A non-blank inv:centre replaces any tHS found by the name search, even with
                ' Nothing when no tHS has that Cislo.
                If lpolozka("inv:centre") IsNot Nothing Then
                    If lpolozka("inv:centre").InnerText.Trim.IsNotEmpty Then
                        lpolozkaFS.HsFaPol = DirectCast(luow, Session).FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), lpolozka("inv:centre").InnerText))
                    End If
                End If

                ' The account is looked up first with all "-" characters removed. Only if that
                ' finds nothing is the raw text tried: for example, "604-100" is tried as "604100"
                ' and then as "604-100".
                If lpolozka("inv:accounting") IsNot Nothing Then
                    lpolozkaFS.UcetFaPol = DirectCast(luow, Session).FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), ChrTran(lpolozka("inv:accounting").InnerText, "-", "")))
                    If lpolozkaFS.UcetFaPol Is Nothing Then
                        lpolozkaFS.UcetFaPol = DirectCast(luow, Session).FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), lpolozka("inv:accounting").InnerText))
                    End If
                End If

                ' Items that ended with no home net price take it from the foreign prices. For
                ' EUR, the foreign values are moved into the home fields and the Cm* fields are
                ' zeroed. Otherwise they are converted with the document's Kurz, or copied
                ' unchanged when Kurz is 0.
                If lpolozkaFS.CenaBezDph = 0 Then
                    If t_z = "EUR" Then
                        lpolozkaFS.CenaBezDph = lpolozkaFS.CmCenaBezDph
                        lpolozkaFS.CenaDph = lpolozkaFS.CmCenaDph
                        lpolozkaFS.CmCenaBezDph = 0
                        lpolozkaFS.CmCenaDph = 0
                    Else
                        ' DirectCast throws InvalidCastException if the document is not a
                        ' tDokladFenrevelShop.
                        If DirectCast(ldokladVe, tDokladFenrevelShop).Kurz <> 0 Then
                            lpolozkaFS.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(lpolozkaFS.CmCenaBezDph, DirectCast(ldokladVe, tDokladFenrevelShop).Kurz)
                            lpolozkaFS.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(lpolozkaFS.CmCenaDph, DirectCast(ldokladVe, tDokladFenrevelShop).Kurz)
                        Else
                            lpolozkaFS.CenaBezDph = lpolozkaFS.CmCenaBezDph
                            lpolozkaFS.CenaDph = lpolozkaFS.CmCenaDph
                        End If
                    End If
                End If
                ' On a credit note the original invoice number is copied to every item. In both
                ' branches a negative net price is moved onto the quantity: price -10 with Prijem
                ' 2 becomes Prijem -2 and price 10, while price -10 with Prijem -2 becomes Prijem
                ' 2 and price 10. Items with Prijem 0 or a non-negative price keep their signs.
                If ldokladVe.Dobropis Then
                    lpolozkaFS.CisloPovodnejFA = lCisloPovodnejFaktury
                    If lpolozkaFS.CenaBezDph < 0 And lpolozkaFS.Prijem < 0 Then
                        lpolozkaFS.Prijem = Math.Abs(lpolozkaFS.Prijem)
                        lpolozkaFS.Prijem_mj = Math.Abs(lpolozkaFS.Prijem_mj)
                        lpolozkaFS.CenaBezDph = Math.Abs(lpolozkaFS.CenaBezDph)
                        lpolozkaFS.CenaDph = Math.Abs(lpolozkaFS.CenaDph)
                        lpolozkaFS.CmCenaBezDph = Math.Abs(lpolozkaFS.CmCenaBezDph)
                        lpolozkaFS.CmCenaDph = Math.Abs(lpolozkaFS.CmCenaDph)
                    ElseIf lpolozkaFS.CenaBezDph < 0 And lpolozkaFS.Prijem > 0 Then
                        lpolozkaFS.Prijem = Math.Abs(lpolozkaFS.Prijem) * -1
                        lpolozkaFS.Prijem_mj = Math.Abs(lpolozkaFS.Prijem_mj) * -1
                        lpolozkaFS.CenaBezDph = Math.Abs(lpolozkaFS.CenaBezDph)
                        lpolozkaFS.CenaDph = Math.Abs(lpolozkaFS.CenaDph)
                        lpolozkaFS.CmCenaBezDph = Math.Abs(lpolozkaFS.CmCenaBezDph)
                        lpolozkaFS.CmCenaDph = Math.Abs(lpolozkaFS.CmCenaDph)
                    End If
                Else
                    If lpolozkaFS.CenaBezDph < 0 And lpolozkaFS.Prijem > 0 Then
                        lpolozkaFS.Prijem = Math.Abs(lpolozkaFS.Prijem) * -1
                        lpolozkaFS.Prijem_mj = Math.Abs(lpolozkaFS.Prijem_mj) * -1
                        lpolozkaFS.CenaBezDph = Math.Abs(lpolozkaFS.CenaBezDph)
                        lpolozkaFS.CenaDph = Math.Abs(lpolozkaFS.CenaDph)
                        lpolozkaFS.CmCenaBezDph = Math.Abs(lpolozkaFS.CmCenaBezDph)
                        lpolozkaFS.CmCenaDph = Math.Abs(lpolozkaFS.CmCenaDph)
                    ElseIf lpolozkaFS.CenaBezDph < 0 And lpolozkaFS.Prijem < 0 Then
                        lpolozkaFS.Prijem = Math.Abs(lpolozkaFS.Prijem)
                        lpolozkaFS.Prijem_mj = Math.Abs(lpolozkaFS.Prijem_mj)
                        lpolozkaFS.CenaBezDph = Math.Abs(lpolozkaFS.CenaBezDph)
                        lpolozkaFS.CenaDph = Math.Abs(lpolozkaFS.CenaDph)
                        lpolozkaFS.CmCenaBezDph = Math.Abs(lpolozkaFS.CmCenaBezDph)
                        lpolozkaFS.CmCenaDph = Math.Abs(lpolozkaFS.CmCenaDph)
                    End If
                End If

                ' The item joins the document only after all its fields are set. Typ.Kod must have
                ' at least three characters, or Substring throws ArgumentOutOfRangeException.
                ldokladVe.Polozky.Add(lpolozkaFS)
                If ldokladVe.Typ.Kod.Substring(0, 3) = "215" Then
                    lpolozkaFS.AplikacnaLogikaVypnuta = False
                End If
            End If

        Next
    End Sub

End Class
End Namespace
