' Turns the invoice-item children of an XML invoice node into tPolFS lines on a tDokladFS
' document, all inside the form's unit of work luow. For each item it fills in the text, the
' quantity, the unit, the stock card, the VAT rate, the home-currency and foreign-currency prices,
' the cost centre and the account. It then reconciles the prices: missing home prices come from
' the foreign ones through the document rate, and for some currency codes in t_z the two sets swap
' roles. Finally it moves a negative price sign onto the quantity and adds the line to the
' document. Option Compare Text makes every = and Select Case string comparison here
' case-insensitive, but not String.Contains.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Reads form state as well as its arguments: lodkial picks issue or receipt quantities,
    ''' lCisloPovodnejFaktury fills credit-note lines, and the BLookUpEditKarta and BCheckHSpodlaSPZ
    ''' controls steer card and cost-centre choice. NS resolves prefixes only for the
    ''' SelectSingleNode calls. The string indexers on each node match child elements by their
    ''' qualified name.
    ''' </summary>
    Private Sub VytvorPolFS(polozky As Xml.XmlNode, ldokladVe As tDokladFS, NS As Xml.XmlNamespaceManager, t_z As String)
        Dim lvytv As tPolFS

        Dim pocet_pol_v_dokv As Integer = 33 'pocet pol v dokumente kt. budeme realne vytvarat
        Dim m As Integer = 22 'premenna slucky

        ' Fixed search keys used to look up the fallback card. lHospod is the store number and
        ' lsklad is the catalogue number.
        Dim lHospod As String = "00"
        Dim lsklad As String = "ab"
        Dim lsklad_karta As tSklad = luow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), lHospod))
        ' Fallback card: the one whose catalogue number is lsklad and whose store number is
        ' lHospod. It is looked up once, so every item without a chosen card shares it.
        Dim lKartaCislo As tKarta = luow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lsklad, lHospod))
        ' The card picked in the import window, found by Oid. When it exists it is used for every
        ' item instead of lKartaCislo.
        Dim lKartaZvolena As tKarta = luow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tKarta.Oid)), BLookUpEditKarta.EditValue))

        ' The loop runs m from 0 to Count-1. A node with no children creates nothing.
        pocet_pol_v_dokv = polozky.ChildNodes.Count
        Dim pn As Integer = pocet_pol_v_dokv - 1
        m = 0

        While m <= pn
            'citanie zdrojovej polozky
            Dim zdrojova_polozka As Xml.XmlNode = polozky.ChildNodes.Item(m)
            ' Only inv:invoiceItem children become lines. Other child nodes are skipped without
            ' advancing anything but m.
            If zdrojova_polozka IsNot Nothing And zdrojova_polozka.Name = "inv:invoiceItem" Then
                'citanie ciselnika z XML polozky

                lvytv = New tPolFS(luow)

                If ldokladVe.Typ.Kod.Substring(0, 3) = "215" Then

                End If
                ' Attaches the line to the document before its fields are set. It enters
                ' ldokladVe.Polozky only near the end of the iteration.
                lvytv.SetDokladFenrevel(ldokladVe)

                ' Each item must carry inv:text, because this and the next two lines read its
                ' InnerText without a null check.
                lvytv.Nazov = zdrojova_polozka("inv:text").InnerText
                lvytv.Poznamka = Retazce.Text2Rtf(zdrojova_polozka("inv:text").InnerText)
                lvytv.PoznamkaText = zdrojova_polozka("inv:text").InnerText

                Dim cm_datasum As String
                Dim cm_datasum_vat As String

                ' Decimal points become commas before Convert.ToDecimal, so parsing expects a
                ' culture with a comma separator. For example, "2.5" becomes "2,5" and then 2.5.
                cm_datasum = zdrojova_polozka("inv:quantity").InnerText

                ' With lodkial "VE" the quantity goes to Vydaj. Otherwise it goes to Prijem, which
                ' the later price and sign steps never divide by or flip.
                If lodkial = "VE" Then
                    lvytv.Vydaj = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                    lvytv.Vydaj_mj = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                Else
                    lvytv.Prijem = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                    lvytv.Prijem_mj = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                End If
                ' The unit is matched by code. It defaults to "ks" when the item names none. If no
                ' tMJ has the code, MJ is left Nothing.
                If zdrojova_polozka("inv:unit") IsNot Nothing Then
                    lvytv.MJ = luow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), zdrojova_polozka("inv:unit").InnerText))
                Else
                    lvytv.MJ = luow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))
                End If

                Dim rozklad_data_sum As Nullable(Of Decimal) = zdrojova_polozka("inv:discountPercentage")?.InnerText.ToDecimal 'precital zadanu polozku z XML 

                If lKartaZvolena IsNot Nothing Then
                    lvytv.SkladKarta = lKartaZvolena 'vyberie sprvu danu kartu z okna importu
                Else
                    lvytv.SkladKarta = lKartaCislo
                End If

                ' Stops the whole import with a message flagged for display as a warning. Lines
                ' already added to the document stay in it.
                If lvytv.SkladKarta Is Nothing Then
                    Dim toto As String = "Karta použitá v XML nebola nájdená"
                    If BLookUpEditKarta.EditValue Is Nothing Then
                        toto = toto & " a v okne importu nie je zvolená záložná neskladová karta ktorá by sa v tomto prípade použila"
                    End If
                    toto = toto & vbCrLf & String.Format("Karta: {0} na doklade {1}", zdrojova_polozka("inv:text").InnerText, ldokladVe.CisloFa)
                    Throw New Exception(Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & toto)
                End If

                ' Only the last assignment in each case sets the rate: "high" uses the
                ' application's base rate, "low" the reduced rate, "third" the rate with Percento
                ' 5 and "none" Percento 0. Any other value uses inv:percentVAT or falls back to
                ' the base rate. An item without inv:rateVAT gets Percento 0.
                If zdrojova_polozka("inv:rateVAT") IsNot Nothing Then 'podla polozky

                    Select Case zdrojova_polozka("inv:rateVAT").InnerText
                        Case "high"
                            lvytv.DphSadzba = lvytv.SkladKarta.DphSadzba
                            lvytv.DphSadzba = lvytv.SkladKarta.Katalog.DphSadzba
                            lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), luow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                        Case "low"
                            lvytv.DphSadzba = lvytv.SkladKarta.DphSadzba
                            lvytv.DphSadzba = lvytv.SkladKarta.Katalog.DphSadzba
                            lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), luow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH))
                        Case "third"
                            lvytv.DphSadzba = lvytv.SkladKarta.DphSadzba
                            lvytv.DphSadzba = lvytv.SkladKarta.Katalog.DphSadzba
                            lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 5))
                        Case "none"
                            lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0))
                        Case Else
                            If zdrojova_polozka("inv:percentVAT") IsNot Nothing Then
                                lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), zdrojova_polozka("inv:percentVAT").InnerText))
                            Else
                                lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), luow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                            End If
                    End Select

                Else
                    lvytv.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0))
                End If


                ' Only the first inv:homeCurrency node is used. Its typ:unitPrice and typ:priceVAT
                ' must exist, because they are read without checks.
                Dim xmlprve As Xml.XmlNode = zdrojova_polozka.SelectSingleNode("inv:homeCurrency", NS)
                If xmlprve IsNot Nothing Then 'Pouzijem len jedno, bude to znamena EUR , viac typov faktur eurovych neberiem do uvahy

                    cm_datasum = xmlprve.Item("typ:unitPrice").InnerText
                    cm_datasum_vat = xmlprve.Item("typ:priceVAT").InnerText
                    Dim cm_price_before As Decimal


                    ' With a nonzero discount and a positive unit price, the net price is the unit
                    ' price reduced through VypocitajZlavuNaCene. Otherwise the next branch takes
                    ' the unit price as it stands.
                    If rozklad_data_sum <> 0 AndAlso cm_datasum.ToDecimal > 0 Then
                        cm_price_before = PrepoctyOasis.VypocitajZlavuNaCene(cm_datasum.ToDecimal, rozklad_data_sum.Value, 4) 'pod-obchod nam uz posiela cenu bez DPH
                        lvytv.CenaBezDph = cm_price_before
                        ' typ:priceSum is a gross total. A larger positive typ:priceVAT replaces
                        ' it, and the result is divided by Vydaj. For example, priceSum 120 with
                        ' Vydaj 2 gives CenaDph 60. With Vydaj 0 the total is stored undivided.
                        If xmlprve.Item("typ:priceSum") IsNot Nothing Then
                            cm_datasum = xmlprve.Item("typ:priceSum").InnerText
                            Dim cm_datasum__s_dph As Decimal? = xmlprve.Item("typ:priceVAT")?.InnerText.ToDecimal
                            If cm_datasum__s_dph IsNot Nothing AndAlso cm_datasum__s_dph > cm_datasum.ToDecimal AndAlso cm_datasum__s_dph > 0 Then
                                cm_datasum = cm_datasum__s_dph.ToString

                            End If
                            If lvytv.Vydaj <> 0 Then
                                lvytv.CenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) / lvytv.Vydaj
                            Else
                                lvytv.CenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                            End If

                        Else
                            ' Without priceSum, typ:price is the net total and typ:priceVAT the
                            ' VAT amount. This overwrites the discounted CenaBezDph set above. For
                            ' example, price 100, VAT 20 and Vydaj 4 give CenaDph 30 and
                            ' CenaBezDph 25.
                            If xmlprve.Item("typ:price") IsNot Nothing Then
                                cm_datasum = xmlprve.Item("typ:price").InnerText
                            End If
                            If xmlprve.Item("typ:priceVAT") IsNot Nothing Then
                                cm_datasum_vat = xmlprve.Item("typ:priceVAT").InnerText
                            Else
                                cm_datasum_vat = "0"
                            End If


                            If lvytv.Vydaj <> 0 Then
                                lvytv.CenaDph = (Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) + Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))) / lvytv.Vydaj
                                lvytv.CenaBezDph = (Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))) / lvytv.Vydaj
                            Else
                                lvytv.CenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) + Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))
                                lvytv.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                            End If

                        End If

                    Else
                        ' The plain unit price is the net price unless the priceSum rule below
                        ' replaces it.
                        lvytv.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))


                        If xmlprve.Item("typ:priceSum") IsNot Nothing Then
                            cm_datasum = xmlprve.Item("typ:priceSum").InnerText
                            Dim cm_datasum__s_dph As Decimal? = xmlprve.Item("typ:priceVAT")?.InnerText.ToDecimal
                            If cm_datasum__s_dph IsNot Nothing AndAlso cm_datasum__s_dph > cm_datasum.ToDecimal AndAlso cm_datasum__s_dph > 0 Then
                                cm_datasum = cm_datasum__s_dph.ToString

                            End If
                            If lvytv.Vydaj <> 0 Then
                                lvytv.CenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) / lvytv.Vydaj
                            Else
                                lvytv.CenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                            End If
                            If cm_datasum__s_dph IsNot Nothing And xmlprve.Item("typ:priceSum").InnerText = xmlprve.Item("typ:unitPrice").InnerText Then
                                lvytv.CenaBezDph = lvytv.CenaDph - Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))
                            End If
                        Else
                            If xmlprve.Item("typ:price") IsNot Nothing Then
                                cm_datasum = xmlprve.Item("typ:price").InnerText
                            End If
                            If xmlprve.Item("typ:priceVAT") IsNot Nothing Then
                                cm_datasum_vat = xmlprve.Item("typ:priceVAT").InnerText
                            Else
                                cm_datasum_vat = "0"
                            End If


                            If lvytv.Vydaj <> 0 Then
                                lvytv.CenaDph = (Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) + Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))) / lvytv.Vydaj
                                lvytv.CenaBezDph = (Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))) / lvytv.Vydaj
                            Else
                                lvytv.CenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) + Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))
                                lvytv.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                            End If

                        End If

                    End If

                End If
                'zahranicna mena
                xmlprve = zdrojova_polozka.SelectSingleNode("inv:foreignCurrency", NS)
                ' Same price rules for the first inv:foreignCurrency node, written to the Cm
                ' fields. There is no discount path and no priceVAT override. typ:unitPrice,
                ' typ:price and typ:priceVAT must all exist.
                If xmlprve IsNot Nothing Then 'vyberie prvu, moze ich byt viac
                    xmlprve = zdrojova_polozka.SelectSingleNode("inv:foreignCurrency", NS)

                    cm_datasum = xmlprve.Item("typ:unitPrice").InnerText
                    Dim cm_datasum_sum As String = xmlprve.Item("typ:price").InnerText
                    cm_datasum_vat = xmlprve.Item("typ:priceVAT").InnerText

                    lvytv.CmCenaBezDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))

                    If xmlprve.Item("typ:priceSum") IsNot Nothing Then
                        cm_datasum = xmlprve.Item("typ:priceSum").InnerText
                        If lvytv.Vydaj <> 0 Then
                            lvytv.CmCenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) / lvytv.Vydaj
                        Else
                            lvytv.CmCenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                        End If
                        If xmlprve.Item("typ:unitPrice").InnerText = xmlprve.Item("typ:priceSum").InnerText Then
                            lvytv.CmCenaBezDph = lvytv.CmCenaDph - Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))
                        End If
                    Else
                        ' No priceSum: typ:price is the net total and the VAT amount is added to
                        ' it. Both are divided by Vydaj when it is nonzero.
                        cm_datasum = xmlprve.Item("typ:price").InnerText
                        If xmlprve.Item("typ:priceVAT") IsNot Nothing Then
                            cm_datasum_vat = xmlprve.Item("typ:priceVAT").InnerText
                        Else
                            cm_datasum_vat = "0"
                        End If
                        If lvytv.Vydaj <> 0 Then
                            lvytv.CmCenaDph = (Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) + Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))) / lvytv.Vydaj
                            lvytv.CmCenaBezDph = (Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))) / lvytv.Vydaj
                        Else
                            lvytv.CmCenaDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ",")) + Convert.ToDecimal(Retazce.ChrTran(cm_datasum_vat, ".", ","))
                            lvytv.CmCenaBezDph = Convert.ToDecimal(Retazce.ChrTran(cm_datasum, ".", ","))
                        End If

                    End If
                End If

                ' Resets Poznamka to the RTF form of the text. When the checkbox is set, it
                ' searches that RTF text for a cost-centre name.
                If zdrojova_polozka("inv:text") IsNot Nothing Then
                    lvytv.Poznamka = Retazce.Text2Rtf(zdrojova_polozka("inv:text").InnerText)
                    If CBool(BCheckHSpodlaSPZ.EditValue) Then
                        Dim sst As String = ""

                        ' Takes the first tHS in collection order whose trimmed, non-empty name is
                        ' not "/" and occurs in the note. A name is skipped if the note also
                        ' contains it preceded by "/". For example, with a name "AB", the note "x
                        ' AB" matches but "x /AB y AB" does not. The match is case-sensitive.
                        Dim listhh As New XPCollection(Of tHS)(luow)
                        For Each t As tHS In listhh
                            If t.Nazov.IsEmpty Then
                                Continue For
                            End If
                            sst = t.Nazov.Trim
                            If sst <> "/" And lvytv.Poznamka.Contains(sst) Then
                                If lvytv.Poznamka.Contains("/" & sst) Then
                                    Continue For
                                End If
                                lvytv.HsFaPol = t
                                Exit For
                            End If
                        Next
                    End If
                End If
                'kod hospodarskeho strediska fa
                If zdrojova_polozka("inv:centre") IsNot Nothing Then
                    ' A non-blank inv:centre number replaces any cost centre found from the text.
                    ' If no tHS has that number, HsFaPol becomes Nothing.
                    If zdrojova_polozka("inv:centre").InnerText.Trim.IsNotEmpty Then
                        lvytv.HsFaPol = luow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), zdrojova_polozka("inv:centre").InnerText))
                    End If
                End If

                ' Tries the account number first with hyphens removed, then exactly as written in
                ' the XML.
                If zdrojova_polozka("inv:accounting") IsNot Nothing Then
                    lvytv.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), Retazce.ChrTran(zdrojova_polozka("inv:accounting").InnerText, "-", "")))
                    'Kedze nemôžem v pohode pri zvolení hodnoty v číselníku pre účet meniť formát tak skúsim obidva formáty možnje 111-2220-100
                    If lvytv.UcetFaPol Is Nothing Then
                        lvytv.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), zdrojova_polozka("inv:accounting").InnerText))
                    End If
                End If


                ' A net home price that is still zero is filled from the foreign prices. For EUR
                ' the foreign values move into the home fields and the foreign fields are cleared.
                ' For other codes they are converted with the document rate and rounded to two
                ' decimals, or copied unchanged when the rate is 0.
                If lvytv.CenaBezDph = 0 Then
                    If t_z = "EUR" Then
                        lvytv.CenaBezDph = lvytv.CmCenaBezDph
                        lvytv.CenaDph = lvytv.CmCenaDph

                        lvytv.CmCenaBezDph = 0
                        lvytv.CmCenaDph = 0
                    Else
                        If ldokladVe.Kurz <> 0 Then
                            lvytv.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(lvytv.CmCenaBezDph, ldokladVe.Kurz, eZaokruhlenie.DvaDesatinne)
                            lvytv.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(lvytv.CmCenaDph, ldokladVe.Kurz, eZaokruhlenie.DvaDesatinne)
                        Else
                            lvytv.CenaBezDph = lvytv.CmCenaBezDph
                            lvytv.CenaDph = lvytv.CmCenaDph
                        End If
                    End If
                End If

                ' For these three codes the computed home prices are treated as foreign ones. The
                ' home prices are then recomputed from the rate, or copied back when the rate is
                ' 0. This runs after the step above, so it also sees prices filled there.
                If t_z = "CZ1" Or t_z = "HU1" Or t_z = "RO1" Then
                    lvytv.CmCenaBezDph = lvytv.CenaBezDph
                    lvytv.CmCenaDph = lvytv.CenaDph

                    lvytv.CenaBezDph = 0
                    lvytv.CenaDph = 0
                    If ldokladVe.Kurz <> 0 Then
                        lvytv.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(lvytv.CmCenaBezDph, ldokladVe.Kurz, eZaokruhlenie.DvaDesatinne)
                        lvytv.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(lvytv.CmCenaDph, ldokladVe.Kurz, eZaokruhlenie.DvaDesatinne)
                    Else
                        lvytv.CenaBezDph = lvytv.CmCenaBezDph
                        lvytv.CenaDph = lvytv.CmCenaDph
                    End If

                End If

                ' Credit notes also record the original invoice number. The sign handling below is
                ' the same in both branches.
                If ldokladVe.Dobropis Then ' 201521023 - ak je to dobropis tak mu nastav aj cislo povodnej fa lebo nemoze buz vstup
                    lvytv.CisloPovodnejFA = lCisloPovodnejFaktury
                    ' A negative net price is moved onto the quantity. For example, Vydaj 2 with
                    ' price -10 becomes Vydaj -2 with price 10, and Vydaj -3 with price -5 becomes
                    ' 3 and 5. With Vydaj 0 neither branch applies and the prices stay negative.
                    If lvytv.CenaBezDph < 0 And lvytv.Vydaj < 0 Then ' z toho je skratenka, nastav vsetko na plus
                        lvytv.Vydaj = Math.Abs(lvytv.Vydaj)
                        lvytv.Vydaj_mj = Math.Abs(lvytv.Vydaj_mj)
                        lvytv.CenaBezDph = Math.Abs(lvytv.CenaBezDph)
                        lvytv.CenaDph = Math.Abs(lvytv.CenaDph)
                        lvytv.CmCenaBezDph = Math.Abs(lvytv.CmCenaBezDph)
                        lvytv.CmCenaDph = Math.Abs(lvytv.CmCenaDph)
                    ElseIf lvytv.CenaBezDph < 0 And lvytv.Vydaj > 0 Then
                        lvytv.Vydaj = Math.Abs(lvytv.Vydaj) * -1
                        lvytv.Vydaj_mj = Math.Abs(lvytv.Vydaj_mj) * -1
                        lvytv.CenaBezDph = Math.Abs(lvytv.CenaBezDph)
                        lvytv.CenaDph = Math.Abs(lvytv.CenaDph)
                        lvytv.CmCenaBezDph = Math.Abs(lvytv.CmCenaBezDph)
                        lvytv.CmCenaDph = Math.Abs(lvytv.CmCenaDph)
                    End If
                Else
                    ' Same sign normalisation for ordinary invoices.
                    If lvytv.CenaBezDph < 0 And lvytv.Vydaj > 0 Then
                        lvytv.Vydaj = Math.Abs(lvytv.Vydaj) * -1
                        lvytv.Vydaj_mj = Math.Abs(lvytv.Vydaj_mj) * -1
                        lvytv.CenaBezDph = Math.Abs(lvytv.CenaBezDph)
                        lvytv.CenaDph = Math.Abs(lvytv.CenaDph)
                        lvytv.CmCenaBezDph = Math.Abs(lvytv.CmCenaBezDph)
                        lvytv.CmCenaDph = Math.Abs(lvytv.CmCenaDph)
                    ElseIf lvytv.CenaBezDph < 0 And lvytv.Vydaj < 0 Then
                        lvytv.Vydaj = Math.Abs(lvytv.Vydaj)
                        lvytv.Vydaj_mj = Math.Abs(lvytv.Vydaj_mj)
                        lvytv.CenaBezDph = Math.Abs(lvytv.CenaBezDph)
                        lvytv.CenaDph = Math.Abs(lvytv.CenaDph)
                        lvytv.CmCenaBezDph = Math.Abs(lvytv.CmCenaBezDph)
                        lvytv.CmCenaDph = Math.Abs(lvytv.CmCenaDph)
                    End If
                End If

                ' The line joins the document only after every field is set. An exception earlier
                ' in the iteration leaves it out.
                ldokladVe.Polozky.Add(lvytv)

                If ldokladVe.Typ.Kod.Substring(0, 3) = "215" Then
                    lvytv.AplikacnaLogikaVypnuta = False
                End If

            End If 'citanie z XML polozky

            m = m + 1

        End While
    End Sub

End Class
End Namespace
