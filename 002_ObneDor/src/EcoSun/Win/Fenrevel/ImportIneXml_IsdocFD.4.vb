' Builds one received-invoice document (tDokladPE), with its lines, from one invoice XML element,
' mixing values read from the XML with what the user picked on the form (document type, warehouse,
' date editors). The supplier is resolved first; without it the method logs to writerTXT and
' returns Nothing, and nothing else is read. After that the steps run in order: header numbers and
' dates, screen date overrides, currency and rate, delivery partner, order and delivery-note
' references, note, warehouse, invoice lines built by one of three line builders, and finally the
' bank account. Most elements are looked up with a d:-prefixed XPath through the shared nsMgr and,
' if that finds nothing, by scanning direct children by Name. Option Compare Text makes every =
' string comparison here case-insensitive, including those element-name checks.
Option Compare Text

Imports ObneDor.Fw.Win
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports Newtonsoft.Json
Imports ObneDor.NmvsApiClient
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports System.Xml
Imports System.IO
Imports DevExpress.XtraRichEdit.Model

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm

#Region " Private "
#End Region

#Region " Priemet hlavicku "
    ''' <summary>
    ''' lOrganizacia, when not Nothing, is used as the supplier and the XML supplier lookup is
    ''' skipped. lllDoklad is the invoice element; only its direct children and the paths below them
    ''' are read. Progress text goes to writerTXT, and the lines are attached to the returned
    ''' document's Polozky.
    ''' </summary>
    Private Function VytvorHlavickuXmlFaktura(ByVal louw As UnitOfWorkEcoSun, ByVal lllDoklad As XmlNode, ByVal lOrganizacia As tOrganizacia) As tDokladPE
        Dim retDoklad As tDokladPE = Nothing

        Dim pOrganizacia = lOrganizacia
        Dim i, xj As Integer

        Dim iIDlab As XmlNode

        Dim iDatumV As XmlNode

        Dim pSklad As tSklad

        Dim pPartner As tOrganizacia = Nothing

        ' SellerSupplierParty is preferred over AccountingSupplierParty, which is tried only when
        ' this block still leaves the supplier as Nothing. Child 11 is checked by position first;
        ' otherwise the first child with that name wins.
        If IsNothing(pOrganizacia) Then
            If lllDoklad.ChildNodes.Item(11).Name = "SellerSupplierParty" Then
                pOrganizacia = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(11))
            Else
                For i = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                    If lllDoklad.ChildNodes.Item(i).Name = "SellerSupplierParty" Then
                        pOrganizacia = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(i))
                        Exit For
                    End If
                Next
            End If
        End If

        If IsNothing(pOrganizacia) Then

            For xj = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                If lllDoklad.ChildNodes.Item(xj).Name = "AccountingSupplierParty" Then
                    pOrganizacia = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(xj))
                    Exit For
                End If
            Next
        End If


        If Not IsNothing(pOrganizacia) Then

            ' The document gets a fresh Guid, and the supplier's billing address is copied into
            ' both the billing and the delivery address.
            retDoklad = New ObneDor.EcoSun.Data.tDokladPE(louw)
            retDoklad.Oid = Guid.NewGuid

            retDoklad.Organizacia = pOrganizacia
            retDoklad.ICDPH = pOrganizacia.ICDPH
            retDoklad.FakturacnaAdresa = pOrganizacia.FakturacnaAdresa
            retDoklad.AdresaDorucenia = pOrganizacia.FakturacnaAdresa
            'Kodik typu
            Dim pOidTypuDokladu = DirectCast(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            ' The type chosen on the form is fetched again through louw by Oid, so the document
            ' refers to an object of the same unit of work. If no object is found, the type with
            ' Kod "100-00" is used.
            Dim pTypDokladu As tDokladTyp = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), pOidTypuDokladu))
            If (pTypDokladu Is Nothing) Then
                pTypDokladu = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "100-00"))
            End If
            retDoklad.Typ = pTypDokladu

            retDoklad.FA = True   'nastavujem, ze pri skupinovom priprade su ok datumy uctu a dph a splatnosti
            retDoklad.DL = True

            'Cisla dokladov
            iIDlab = lllDoklad.SelectSingleNode("d:ID", nsMgr)
            ' Without an ID element, VS and CisloKV are left as they are.
            If iIDlab IsNot Nothing Then
                If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                    'Variabilny symbol
                    retDoklad.CisloKV = iIDlab.InnerText
                    retDoklad.VS = iIDlab.InnerText
                    ' For ObrarelCentrala, CisloKV keeps the full ID and VS keeps only its digits,
                    ' for example "FV-12/034" gives "12034". An ID with no digits gives an empty
                    ' VS.
                    Dim jvstup As String = ""
                    For i = 0 To iIDlab.InnerText.Count - 1
                        jvstup = jvstup & If(Char.IsDigit(iIDlab.InnerText.Chars(i)), iIDlab.InnerText.Chars(i), "")
                    Next
                    retDoklad.VS = jvstup
                Else
                    'Variabilny symbol
                    retDoklad.VS = iIDlab.InnerText
                End If
            End If

            'datum a osoby

            iDatumV = lllDoklad.SelectSingleNode("d:IssueDate", nsMgr)
            If iDatumV IsNot Nothing Then
                'Datum vystavenia
                Dim ldValue As DateTime
                ' TryParse uses the current culture. A date that does not parse leaves Datum and
                ' DatumV unset, though the screen value below can still fill Datum.
                If (DateTime.TryParse(iDatumV.InnerText, ldValue)) Then
                    retDoklad.Datum = ldValue        'Datum prijatia
                    retDoklad.DatumV = ldValue       'Datum vystavenia
                End If

            End If

            Dim iDatumDph As XmlNode
            iDatumDph = lllDoklad.SelectSingleNode("d:TaxPointDate", nsMgr)
            If iDatumDph IsNot Nothing Then
                Dim ldValue As DateTime
                If (DateTime.TryParse(iDatumDph.InnerText, ldValue)) Then
                    retDoklad.DatumDanPln = ldValue       'Datum DPH
                End If

            End If

            'Upravene datumy z obrazovky
            If CDate(BDateEditDatumUctPlnenie.EditValue) > Nothing Then
                ' The test above compares with Nothing, which for a Date is DateTime.MinValue, and
                ' CDate of an empty editor value also gives MinValue. So an empty editor keeps the
                ' XML date, while any picked date replaces it. The three tests below work the same
                ' way. DatumSplatnosti and DatumP are set only from the screen.
                retDoklad.Datum = CDate(BDateEditDatumUctPlnenie.EditValue)

            End If
            ' These overrides run before the exchange rate is looked up, so the rate below is
            ' taken for the final DatumDanPln, whether it came from the screen or from
            ' TaxPointDate.
            If CDate(BDateEditDatumDanPlnenie.EditValue) > Nothing Then
                retDoklad.DatumDanPln = CDate(BDateEditDatumDanPlnenie.EditValue)
            End If
            If CDate(BDateEditDatumSplatnost.EditValue) > Nothing Then
                retDoklad.DatumSplatnosti = CDate(BDateEditDatumSplatnost.EditValue)
            End If

            If CDate(BDateEditDatumPrichod.EditValue) > Nothing Then
                retDoklad.DatumP = CDate(BDateEditDatumPrichod.EditValue)
            End If


            Dim iIDMeno As XmlNode
            Dim iIDCudzieMena As XmlNode
            Dim pMena As tMena = Nothing

            iIDMeno = lllDoklad.SelectSingleNode("d:LocalCurrencyCode", nsMgr)
            If iIDMeno IsNot Nothing Then
                ' The currency is matched by the exact KodMeny text. An unknown code leaves pMena
                ' as Nothing.
                pMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", "KodMeny"), iIDMeno.InnerText))
            End If

            iIDCudzieMena = lllDoklad.SelectSingleNode("d:ForeignCurrencyCode", nsMgr)
            If iIDCudzieMena IsNot Nothing Then
                ' Because of Option Compare Text, "eur" matches too. The flag is only ever set
                ' here, never cleared.
                If iIDCudzieMena.InnerText = "EUR" Then
                    retDoklad.ZadavatVCudzejMene = True
                End If
            End If

            ' Only for movement types 115 and 118 does a missing currency fall back to EUR. For
            ' other types with no currency found, Mena, Kurz and KurzDph are left untouched.
            If (retDoklad.Typ.TypPohybu.Kod = 115 Or retDoklad.Typ.TypPohybu.Kod = 118) And (pMena Is Nothing) Then
                pMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", "KodMeny"), "EUR"))

            End If

            If pMena IsNot Nothing Then
                retDoklad.Mena = pMena
                ' The rate comes from the currency's table for the tax date, and the VAT rate
                ' mirrors it.
                retDoklad.Kurz = pMena.DajKurzPreDatum(retDoklad.DatumDanPln)
                retDoklad.KurzDph = retDoklad.Kurz
            Else
            End If

            Dim kurzE As Decimal = 0D

            Dim iKurz As XmlNode = lllDoklad.SelectSingleNode("d:CurrRate", nsMgr)
            If Not IsNothing(iKurz) Then
                ' A CurrRate element overrides the table rate, even when no currency was found.
                ' The text passes through Retazce.ChrTran with "." and "," before
                ' Convert.ToDecimal, which parses using the current culture. Text that still does
                ' not parse throws.
                retDoklad.Kurz = Convert.ToDecimal(Retazce.ChrTran(iKurz.InnerText, ".", ","))
                retDoklad.KurzDph = retDoklad.Kurz
            End If


        Else
            ' When no supplier is found, the method returns Nothing, so callers must check the
            ' result before using it.
            writerTXT.Write("   Nenašli organizáciu.")
            Return retDoklad
        End If


        If lllDoklad.SelectNodes("AccountingCustomerParty").Count = 1 Then


        End If

        Dim iBuyerCustomerParty As XmlNodeList

        iBuyerCustomerParty = lllDoklad.SelectNodes("BuyerCustomerParty")

        If iBuyerCustomerParty.Count = 1 Then

        End If


        Dim nDelivery As XmlNodeList

        nDelivery = lllDoklad.SelectNodes("Delivery")

        If nDelivery.Count = 1 Then


        End If

        ' pPartner is assigned only inside this block, so the Delivery scan runs on every call
        ' that gets this far.
        If IsNothing(pPartner) Then

            For i = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                If lllDoklad.ChildNodes.Item(i).Name = "Delivery" Then
                    Dim nDeliveryParty As XmlNode
                    ' Only the first Delivery child is examined, because of the Exit For below. A
                    ' Delivery element without a Party leaves Partner and Popis unchanged.
                    nDeliveryParty = lllDoklad.ChildNodes.Item(i).SelectSingleNode("d:Party", nsMgr)
                    If nDeliveryParty IsNot Nothing Then
                        Dim niID As XmlNode

                        niID = nDeliveryParty.SelectSingleNode("d:PartyIdentification/d:ID", nsMgr)
                        ' VytvorOrganizaciu receives the whole Delivery element, not the Party
                        ' node. It is called only when the party carries a non-empty
                        ' PartyIdentification/ID.
                        If Not IsNothing(niID) AndAlso niID.InnerText.IsNotEmpty Then
                            pPartner = VytvorOrganizaciu(lllDoklad.ChildNodes.Item(i))
                        End If
                    End If

                    'Kontrola, ci partner nie je moja organizacia
                    Dim pNastavenia As NastaveniaEcoSun = (CType(luow.AplikaciaData, AplikaciaDataEcosun)).Nastavenia
                    If Not IsNothing(pPartner) Then
                        ' If the ID resolves to our own organization (from the global settings),
                        ' that match is dropped in favour of an exact Nazov match on
                        ' PartyName/Name. When no organization has that name, Partner stays unset
                        ' and Popis just records the name.
                        If pPartner.Oid = pNastavenia.Global.VlastnaOrganizacia.VlastnaOrganizacia.Oid Then
                            If nDeliveryParty IsNot Nothing Then
                                Dim niID As XmlNode

                                niID = nDeliveryParty.SelectSingleNode("d:PartyName/d:Name", nsMgr)
                                If Not IsNothing(niID) AndAlso niID.InnerText.IsNotEmpty Then
                                    pPartner = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), niID.InnerText))
                                    If Not IsNothing(pPartner) Then
                                        retDoklad.Partner = pPartner
                                        retDoklad.Popis = "Partner nájdený podľa názvu :" & niID.InnerText.Trim
                                    Else
                                        retDoklad.Popis = "Partner : " & niID.InnerText.Trim
                                    End If
                                End If
                            End If
                        Else
                            ' A partner found by ID who is not our own organization is taken
                            ' directly, and Popis notes its ICO.
                            retDoklad.Partner = pPartner
                            retDoklad.Popis = "Partner nájdený podľa IČO :" & pPartner.ICO
                        End If
                    Else
                        If nDeliveryParty IsNot Nothing Then
                            Dim niID As XmlNode

                            ' With no usable ID, the partner is looked up by exact name only, with
                            ' the same Popis texts as in the own-organization case.
                            niID = nDeliveryParty.SelectSingleNode("d:PartyName/d:Name", nsMgr)
                            If Not IsNothing(niID) AndAlso niID.InnerText.IsNotEmpty Then
                                pPartner = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), niID.InnerText))
                                If Not IsNothing(pPartner) Then
                                    retDoklad.Partner = pPartner
                                    retDoklad.Popis = "Partner nájdený podľa názvu :" & niID.InnerText.Trim
                                Else
                                    retDoklad.Popis = "Partner : " & niID.InnerText.Trim
                                End If
                            End If
                        End If
                    End If

                    Exit For
                End If
            Next

        End If


        ' For ObrarelCentrala, order references are not read.
        If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then

        Else

            ' Order references are skipped for ObrarelCentrala.
            Dim iOrderReference As XmlNode
            iOrderReference = lllDoklad.SelectSingleNode("d:OrderReferences", nsMgr)

            If iOrderReference IsNot Nothing Then

                Dim jj As XmlNode

                jj = iOrderReference
                ' Every SalesOrderID grandchild under OrderReferences is written to
                ' CisloExternejOBJ, so the last one in document order wins.
                For k = 0 To iOrderReference.ChildNodes.Count - 1 Step 1

                    jj = iOrderReference.ChildNodes.Item(k)

                    For j = 0 To iOrderReference.ChildNodes.Item(k).ChildNodes.Count - 1 Step 1
                        If iOrderReference.ChildNodes.Item(k).ChildNodes.Item(j).Name = "SalesOrderID" Then
                            'Externe cislo obj.
                            retDoklad.CisloExternejOBJ = iOrderReference.ChildNodes.Item(k).ChildNodes.Item(j).InnerText
                        End If

                    Next


                Next
            Else
                ' This fallback takes the second child of the first child by position, without
                ' checking its name.
                For x = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                    If lllDoklad.ChildNodes.Item(x).Name = "OrderReferences" Then
                        retDoklad.CisloExternejOBJ = lllDoklad.ChildNodes.Item(x).ChildNodes.Item(0).ChildNodes.Item(1).InnerText
                        Exit For
                    End If
                Next
            End If
        End If

        Dim iIDDodLi As XmlNode


        ' The prefixed XPath finds only elements in the namespace that nsMgr maps to d. The name
        ' scan in the Else branch catches unprefixed elements the XPath missed. The same pattern
        ' is used for OrderReferences, InvoiceLines and PaymentMeans.
        iIDDodLi = lllDoklad.SelectSingleNode("d:DeliveryNoteReferences", nsMgr)


        If iIDDodLi IsNot Nothing Then

            retDoklad.DL = True
            ' VS_DL is read by position, from the first child of the first child. DL was already
            ' set True above.
            retDoklad.VS_DL = iIDDodLi.ChildNodes.Item(0).ChildNodes.Item(0).InnerText
        Else
            For x = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                If lllDoklad.ChildNodes.Item(x).Name = "DeliveryNoteReferences" Then
                    retDoklad.VS_DL = lllDoklad.ChildNodes.Item(x).ChildNodes.Item(0).ChildNodes.Item(0).InnerText
                    Exit For
                End If
            Next
        End If

        'Notes
        For x = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
            If lllDoklad.ChildNodes.Item(x).Name = "Note" Then
                ' Only the first Note is used, cut to 255 characters. A 300-character note keeps
                ' its first 255.
                retDoklad.Poznamka2 = If(lllDoklad.ChildNodes.Item(x).InnerText.Length > 255, lllDoklad.ChildNodes.Item(x).InnerText.Substring(0, 255), lllDoklad.ChildNodes.Item(x).InnerText)
                Exit For
            End If
        Next

        'Sklad
        Dim pOidSkladu = DirectCast(BLookUpEditSklad.EditValue, tSklad).Oid
        ' The warehouse chosen on the form is fetched again through louw by Oid. If no object is
        ' found, the warehouse with Cislo "00" is used.
        pSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), pOidSkladu))
        If (pSklad Is Nothing) Then
            pSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
        End If

        If retDoklad.Organizacia.IsDocHladanie = 0 Then

        Else
        End If
        Dim iNodeL As XmlNode

        iNodeL = lllDoklad.SelectSingleNode("d:InvoiceLines", nsMgr)

        If iNodeL IsNot Nothing Then

            Dim tNodeL As XmlNode
            Dim nPolPU As tPolFS
            Dim nodeRetazec As String = "Položka číslo "

            nPolPU = Nothing

            ' Line builder choice: VytvorPolozkuXmlFakturaE when the supplier has IsDocHladanie
            ' set and card or catalogue matching enabled, then VytvorPolozkuXmlFakturaOBRAREL for
            ' ObrarelCentrala, otherwise VytvorPolozkuXmlFaktura.
            tNodeL = iNodeL

            'Hladanie podla karty alebo katalogoveho cisla
            'Najprv hladam podla katalogoveho cisla plus dodavatel
            If retDoklad.Organizacia.IsDocHladanie <> 0 And (retDoklad.Organizacia.IsDocCisloKarty Or retDoklad.Organizacia.IsDocKatalogoveCislo) Then
                ' The header maps the supplier's IsDocHladanie to a label. Any other non-zero
                ' value logs "Nenastavené.".
                writerTXT.Write("Hľadanie podľa " & If(retDoklad.Organizacia.IsDocHladanie = eIsDocHladanie.KatalogoveCisloPlusDodavatel, "Katalógové číslo PLUS dodávateľ.", If(retDoklad.Organizacia.IsDocHladanie = eIsDocHladanie.KatalogoveCislo, "Katalógové číslo.", If(retDoklad.Organizacia.IsDocHladanie = eIsDocHladanie.CisloKarty, "Číslo karty.", "Nenastavené."))))
                writerTXT.WriteLine()

                ' Each direct child of InvoiceLines is one line and is logged with a 1-based
                ' number. When the builder returns Nothing, the line is skipped but still counted
                ' in the log.
                For x = 0 To tNodeL.ChildNodes.Count - 1 Step 1
                    iNodeL = tNodeL.ChildNodes.Item(x)
                    writerTXT.Write(nodeRetazec & (x + 1).ToString)
                    writerTXT.WriteLine()
                    nPolPU = VytvorPolozkuXmlFakturaE(louw, iNodeL, retDoklad, pSklad)
                    If Not IsNothing(nPolPU) Then
                        retDoklad.Polozky.Add(nPolPU)
                    End If
                Next

            Else
                ' Without card or catalogue matching, ObrarelCentrala uses its own line builder
                ' and everyone else uses VytvorPolozkuXmlFaktura. The same three-way choice is
                ' repeated in the name-scan fallback below.
                If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                    For x = 0 To tNodeL.ChildNodes.Count - 1 Step 1
                        iNodeL = tNodeL.ChildNodes.Item(x)
                        writerTXT.Write(nodeRetazec & (x + 1).ToString)
                        writerTXT.WriteLine()
                        nPolPU = VytvorPolozkuXmlFakturaOBRAREL(louw, iNodeL, retDoklad, pSklad)
                        If Not IsNothing(nPolPU) Then
                            retDoklad.Polozky.Add(nPolPU)
                        End If
                    Next
                Else
                    For x = 0 To tNodeL.ChildNodes.Count - 1 Step 1
                        iNodeL = tNodeL.ChildNodes.Item(x)
                        writerTXT.Write("Polozka cislo " & (x + 1).ToString)
                        writerTXT.WriteLine()
                        nPolPU = VytvorPolozkuXmlFaktura(louw, iNodeL, retDoklad, pSklad)
                        If Not IsNothing(nPolPU) Then
                            retDoklad.Polozky.Add(nPolPU)
                        End If
                    Next
                End If

            End If
        Else
            ' This fallback applies the same builder choice to the first child named InvoiceLines
            ' only.
            For i = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                If lllDoklad.ChildNodes.Item(i).Name = "InvoiceLines" Then
                    Dim iNodeLine As XmlNode
                    Dim nPolPU As tPolFS
                    Dim nodePoradaRetazec As String = "Položka číslo "

                    nPolPU = Nothing

                    iNodeLine = lllDoklad.ChildNodes.Item(i)

                    'Hladanie podla karty alebo katalogoveho cisla
                    'Najprv hladam podla katalogoveho cisla plus dodavatel
                    If retDoklad.Organizacia.IsDocHladanie <> 0 And (retDoklad.Organizacia.IsDocCisloKarty Or retDoklad.Organizacia.IsDocKatalogoveCislo) Then
                        writerTXT.Write("Hľadanie podľa " & If(retDoklad.Organizacia.IsDocHladanie = eIsDocHladanie.KatalogoveCisloPlusDodavatel, "Katalógové číslo PLUS dodávateľ.", If(retDoklad.Organizacia.IsDocHladanie = eIsDocHladanie.KatalogoveCislo, "Katalógové číslo.", If(retDoklad.Organizacia.IsDocHladanie = eIsDocHladanie.CisloKarty, "Číslo karty.", "Nenastavené."))))
                        writerTXT.WriteLine()

                        For x = 0 To iNodeLine.ChildNodes.Count - 1 Step 1
                            iNodeL = iNodeLine.ChildNodes.Item(x)
                            writerTXT.Write(nodePoradaRetazec & (x + 1).ToString)
                            writerTXT.WriteLine()
                            nPolPU = VytvorPolozkuXmlFakturaE(louw, iNodeL, retDoklad, pSklad)
                            If Not IsNothing(nPolPU) Then
                                retDoklad.Polozky.Add(nPolPU)
                            End If
                        Next
                    Else
                        If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                            For x = 0 To iNodeLine.ChildNodes.Count - 1 Step 1
                                iNodeL = iNodeLine.ChildNodes.Item(x)
                                writerTXT.Write(nodePoradaRetazec & (x + 1).ToString)
                                writerTXT.WriteLine()
                                nPolPU = VytvorPolozkuXmlFakturaOBRAREL(louw, iNodeL, retDoklad, pSklad)
                                If Not IsNothing(nPolPU) Then
                                    retDoklad.Polozky.Add(nPolPU)
                                End If
                            Next
                        Else
                            For x = 0 To iNodeLine.ChildNodes.Count - 1 Step 1
                                iNodeL = iNodeLine.ChildNodes.Item(x)
                                writerTXT.Write("Polozka cislo " & (x + 1).ToString)
                                writerTXT.WriteLine()
                                nPolPU = VytvorPolozkuXmlFaktura(louw, iNodeL, retDoklad, pSklad)
                                If Not IsNothing(nPolPU) Then
                                    retDoklad.Polozky.Add(nPolPU)
                                End If
                            Next
                        End If
                    End If
                    Exit For
                End If
            Next
        End If

        Dim iNodeT As XmlNodeList

        iNodeT = lllDoklad.SelectNodes("TaxTotal")

        If iNodeT.Count = 1 Then

        End If

        Dim iNodeM As XmlNodeList

        iNodeM = lllDoklad.SelectNodes("LegalMonetaryTotal")
        If iNodeM.Count = 1 Then

        End If


        If luow.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
            ' For ObrarelCentrala the supplier's main account is used, and PaymentMeans in the file
            ' is ignored.
            retDoklad.BankovyUcet = retDoklad.Organizacia.HlavnyUcet
        Else
            'Placement bankoveho uctu
            Dim iNodeP As XmlNode

            iNodeP = lllDoklad.SelectSingleNode("d:PaymentMeans", nsMgr)

            ' PaymentMeans is read by position. Its first child's third child must be named
            ' Details, and within Details child 1 is the account number, 2 the bank code, 3 the
            ' description, 4 the IBAN and 5 the SWIFT code.
            If iNodeP IsNot Nothing Then
                Dim jNodeP As XmlNode
                jNodeP = iNodeP.ChildNodes.Item(0)
                If jNodeP.ChildNodes.Item(2).Name = "Details" Then
                    Dim pIBANss As String
                    Dim btuctu As tBankovyUcet
                    pIBANss = jNodeP.ChildNodes.Item(2).ChildNodes.Item(4).InnerText
                    ' Spaces are removed before the lookup, so "SK31 1200 0000" is matched as
                    ' "SK3112000000". Only the space character is removed.
                    pIBANss = Regex.Replace(pIBANss, " ", String.Empty)
                    btuctu = louw.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0} = ?", "IBAN"), pIBANss))
                    ' An existing account with this IBAN is reused without changing the supplier.
                    ' A new one is added to the supplier's accounts and becomes its main account.
                    If IsNothing(btuctu) Then
                        btuctu = New tBankovyUcet(luow)
                        btuctu.Oid = Guid.NewGuid
                        btuctu.IBAN = pIBANss
                        btuctu.Swift = jNodeP.ChildNodes.Item(2).ChildNodes.Item(5).InnerText
                        btuctu.CisloUctu = jNodeP.ChildNodes.Item(2).ChildNodes.Item(1).InnerText
                        btuctu.KodBanky = jNodeP.ChildNodes.Item(2).ChildNodes.Item(2).InnerText
                        btuctu.Popis = jNodeP.ChildNodes.Item(2).ChildNodes.Item(3).InnerText
                        pOrganizacia.BankoveUcty.Add(btuctu)
                        pOrganizacia.HlavnyUcet = btuctu
                    End If
                    retDoklad.BankovyUcet = btuctu

                End If

            Else
                ' This name-scan fallback handles only the first PaymentMeans child, with the same
                ' positional reading.
                For i = 0 To lllDoklad.ChildNodes.Count - 1 Step 1
                    If lllDoklad.ChildNodes.Item(i).Name = "PaymentMeans" Then
                        Dim jNodeP As XmlNode
                        jNodeP = lllDoklad.ChildNodes.Item(i).ChildNodes.Item(0)
                        If jNodeP.ChildNodes.Item(2).Name = "Details" Then
                            Dim pIBANss As String
                            Dim btuctu As tBankovyUcet
                            pIBANss = jNodeP.ChildNodes.Item(2).ChildNodes.Item(4).InnerText
                            pIBANss = Regex.Replace(pIBANss, " ", String.Empty)
                            btuctu = louw.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0} = ?", "IBAN"), pIBANss))
                            If IsNothing(btuctu) Then
                                btuctu = New tBankovyUcet(luow)
                                btuctu.Oid = Guid.NewGuid
                                btuctu.IBAN = pIBANss
                                btuctu.Swift = jNodeP.ChildNodes.Item(2).ChildNodes.Item(5).InnerText
                                btuctu.CisloUctu = jNodeP.ChildNodes.Item(2).ChildNodes.Item(1).InnerText
                                btuctu.KodBanky = jNodeP.ChildNodes.Item(2).ChildNodes.Item(2).InnerText
                                btuctu.Popis = jNodeP.ChildNodes.Item(2).ChildNodes.Item(3).InnerText
                                pOrganizacia.BankoveUcty.Add(btuctu)
                                pOrganizacia.HlavnyUcet = btuctu
                            End If
                            retDoklad.BankovyUcet = btuctu

                        End If
                        Exit For
                    End If
                Next
            End If

        End If


        ' No CommitChanges is called here, so persisting the document and any new bank account is
        ' left to the caller.
        Return retDoklad

    End Function



#End Region

End Class
End Namespace
