' Imports one issued invoice from an invoice XML export into a tDokladVE document, or records its
' number in zoznamFAK when a matching document already exists. VytvorIssuedInvoice reads the
' invoice header and looks for an existing document. Otherwise it builds a new one through
' VytvorDokladVe and VytvorPolFS, sets the currency and exchange rate, applies optional rounding
' and a correction line, and commits through the form's unit of work luow. Check boxes on the form
' steer the search and both rounding steps. With Option Compare Text, string comparisons here
' ignore case, so currency codes, country codes and rounding modes in any case match.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits Fw.Win.bXtraForm

#Region "VytvorIssuedInvoice"
    ''' <summary>
    ''' credit_dobropis becomes the new document's Dobropis flag, and lImportSubor is written into
    ''' its note text at the end.
    ''' </summary>
    Private Sub VytvorIssuedInvoice(ByVal nodInvInvoice As System.Xml.XmlNode, ByVal NS As Xml.XmlNamespaceManager, ByVal credit_dobropis As Boolean, ByVal lImportSubor As String)
        Dim li As New ari
        '<invoice prefix="" invNumber="101" ldate="2015-09-18 13:10:00.0" lang="SK" version="1.0">
        '<invoice creditNote="false" invNumber="2022400002" ldate="2022-10-31 12:00:00.0" lang="SK" version="1.0">
        Dim lMenaKod As String = "EUR"
        Dim invoiceHeader As System.Xml.XmlNode = nodInvInvoice("inv:invoiceHeader")
        ' The requested number is the key used both to find an existing document and as CisloFa,
        ' VS fallback and CisloKV of a new one; a zero value is reported through Info.Zakaz.
        li.kbh = invoiceHeader("inv:number").Item("typ:numberRequested").InnerText.ToLong
        If li.kbh = 0 Then Info.Zakaz("V XML chýba číslo FA")

        ' Stored in a form field, not on the document, so other code of the form can read the
        ' original document number of the last invoice processed.
        lCisloPovodnejFaktury = invoiceHeader("inv:originalDocumentNumber")?.InnerText

        Dim cmCelkom As Decimal = 0

        ' The flag is the inverse of the check box: when the box is unchecked, the search below
        ' also matches the variable symbol.
        Dim lUhradaNehladatPodleVS = Not BCheckEditNehladatPodlaVS.Checked ' pri CZ prichadzaju doklady ku nim aj par uhrad a tie sa nasli v podstate nahodne, napr. hladal som O2_2023 a v nazve bol uz O2_2025

        li.kbi = invoiceHeader("inv:symVar").InnerText.ToLong
        ' Without a variable symbol the invoice number is used, so a later match on kbi falls back
        ' to the same number as kbh.
        If li.kbi = 0 Then li.kbi = li.kbh

        Dim lNumberOrder = invoiceHeader("inv:numberOrder")?.InnerText 'cislo obj

        Dim obj As EcoSun.Data.tDokladVE
        obj = luow.FindObject(Of EcoSun.Data.tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladFS.CisloFa)}= ?", li.kbh))
        ' This query replaces the result of the lookup above, matching CisloFa against either the
        ' invoice number or the variable symbol.
        If lUhradaNehladatPodleVS Then

            obj = (From d As EcoSun.Data.tDokladVE In New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tDokladVE)(luow)
                   Where d.CisloFa = li.kbh OrElse d.CisloFa = li.kbi).FirstOrDefault

        End If

        Dim poznamkaNode As System.Xml.XmlNode

        Dim kvMementoFayz As System.Xml.XmlNode
        Dim customerNode As System.Xml.XmlNode
        Dim cmSumaNaKtoruZaokruhlit As Decimal = 0, cmSumaOKtoruZaokruhlit As Decimal = 0
        If obj IsNot Nothing Then
            ' Existing documents are only listed, not changed; for example kbh 101 and kbi 555
            ' with the wider search append "101 (555), ".
            zoznamFAK &= $"{li.kbh.ToString}{If(lUhradaNehladatPodleVS, $" ({li.kbi})", "")}, "
            luow.CommitChanges()
        Else
            '-------------------------------------------------------------------------------------------------
            obj = New EcoSun.Data.tDokladVE(luow)
            obj.Oid = Guid.NewGuid
            obj.FA = True

            VytvorDokladVe(invoiceHeader, obj, NS, li.kbh, lMenaKod)

            obj.Dobropis = credit_dobropis

            ' For type code 219 a country-specific marker replaces EUR, and it later selects the
            ' currency when the XML has no foreign currency block.
            If obj.Typ.TypPohybu.Kod = 219 Then
                If obj.Typ.Stat.Skratka2 = "CZ" Then lMenaKod = "CZ1" Else If obj.Typ.Stat.Skratka2 = "HU" Then lMenaKod = "HU1" Else If obj.Typ.Stat.Skratka2 = "RO" Then lMenaKod = "RO1"
            End If
            If obj.Organizacia IsNot Nothing Then

                customerNode = nodInvInvoice("inv:invoiceDetail") ' ("inv:address")
                If customerNode IsNot Nothing Then
                    poznamkaNode = nodInvInvoice("inv:invoiceSummary") ' ("inv:note")
                    If poznamkaNode IsNot Nothing Then
                        kvMementoFayz = poznamkaNode("inv:foreignCurrency")
                        If kvMementoFayz IsNot Nothing Then
                            Dim tagNode2 As System.Xml.XmlNode
                            tagNode2 = kvMementoFayz("typ:currency")
                            ' The XML currency overwrites any marker set above, so the marker
                            ' checks further down see the XML code instead.
                            lMenaKod = tagNode2.InnerText
                            If lMenaKod = "EUR" Then
                            Else
                                Dim lMena = luow.FindObject(Of EcoSun.Data.tMena)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tMena.KodMeny)}= ?", lMenaKod))
                                If lMena IsNot Nothing Then
                                    CType(obj, EcoSun.Data.tDokladFenrevelShop).Mena = lMena
                                    ' The rate is taken for the tax date; a zero rate is replaced
                                    ' by 1 so later divisions by Kurz stay defined, and the VAT
                                    ' rate copies it.
                                    CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz = lMena.DajKurzPreDatum(obj.DatumDanPln)
                                    If CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz = 0 Then CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz = 1
                                    CType(obj, EcoSun.Data.tDokladFenrevelShop).KurzDph = CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz
                                End If
                            End If
                        Else 'zrejme su doklady CZK
                            If lMenaKod = "CZ1" Or lMenaKod = "HU1" Or lMenaKod = "RO1" Then
                                ' Markers map CZ1 to CZK, HU1 to HUF and RO1 to RON; if no tMena
                                ' has that code, the document keeps the currency VytvorDokladVe
                                ' gave it.
                                Dim lMena = luow.FindObject(Of EcoSun.Data.tMena)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tMena.KodMeny)}= ?", If(lMenaKod = "CZ1", "CZK", If(lMenaKod = "HU1", "HUF", "RON"))))
                                If lMena IsNot Nothing Then
                                    CType(obj, EcoSun.Data.tDokladFenrevelShop).Mena = lMena
                                    CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz = lMena.DajKurzPreDatum(obj.DatumDanPln)
                                    If CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz = 0 Then CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz = 1
                                    CType(obj, EcoSun.Data.tDokladFenrevelShop).KurzDph = CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz
                                End If
                            End If
                        End If
                    End If

                    ' Lines are built with the final currency code, after Mena and Kurz are
                    ' already set on the document.
                    VytvorPolFS(customerNode, obj, NS, lMenaKod)
                End If

                ' Totals are recalculated so rounding below works from the sums of the imported
                ' lines.
                CType(obj, EcoSun.Data.tDokladPEVE).Prepocet()

                'TU ZACINAM UPRAVU PRE ZAOKRUHLOVANIA NA FAKTURU
                If BCheckEditZaokruhlovat.Checked And Not (lMenaKod = "CZ1" Or lMenaKod = "HU1" Or lMenaKod = "RO1") Then
                    kvMementoFayz = nodInvInvoice("inv:invoiceSummary") ' ("inv:note")
                    If kvMementoFayz IsNot Nothing Then
                        Dim vVid = eZaokruhleniePohoda.none
                        Dim ccc As System.Xml.XmlNode
                        Dim roundingDoc = kvMementoFayz("inv:roundingDocument")?.InnerText
                        ' Any value other than the three listed leaves the mode at none.
                        If roundingDoc.IsNotEmpty Then
                            Select Case roundingDoc
                                Case "none"
                                    vVid = eZaokruhleniePohoda.none
                                Case "math5cent"
                                    vVid = eZaokruhleniePohoda.math5cent
                                Case "math2one"
                                    vVid = eZaokruhleniePohoda.math2one
                            End Select
                        End If

                        Dim invoiceSummaryHomeCurrencyNode = kvMementoFayz.SelectSingleNode("inv:homeCurrency", NS)
                        Dim lSumaZaokruhlit As Decimal?
                        Dim lSumaNaKtoruZaokruhlit As Decimal?
                        If invoiceSummaryHomeCurrencyNode IsNot Nothing Then
                            Dim lup = invoiceSummaryHomeCurrencyNode.SelectSingleNode("typ:round/typ:priceRound", NS)
                            lSumaZaokruhlit = If(lup Is Nothing, CType(Nothing, Decimal?), lup.InnerText.ToDecimal)
                            Dim lbo = invoiceSummaryHomeCurrencyNode.SelectSingleNode("typ:priceHighSum", NS)
                            lSumaNaKtoruZaokruhlit = If(lbo Is Nothing, CType(Nothing, Decimal?), lbo.InnerText.ToDecimal)
                            'pri faktureHUF som nasiel inv:roundingDocument/>
                            If lSumaZaokruhlit.HasValue AndAlso lSumaZaokruhlit.Value <> 0 Then
                                vVid = eZaokruhleniePohoda.sumaOKtoruZaokruhlit
                                cmSumaOKtoruZaokruhlit = lSumaZaokruhlit.Value
                            End If
                            If vVid = eZaokruhleniePohoda.none AndAlso lSumaNaKtoruZaokruhlit.HasValue AndAlso lSumaNaKtoruZaokruhlit.Value <> 0 Then
                                vVid = eZaokruhleniePohoda.sumaNaKtoruZaokruhlit
                                cmSumaNaKtoruZaokruhlit = lSumaNaKtoruZaokruhlit.Value
                            End If
                        End If

                        Select Case vVid
                            Case eZaokruhleniePohoda.none
                            Case eZaokruhleniePohoda.math5cent
                                obj.ZaokruhliDokladNovouPolozkou(EcoSun.Data.eSposobZaokruhleniaDokladu.Na5Centov)
                            Case eZaokruhleniePohoda.sumaOKtoruZaokruhlit
                                ' The rounding amount goes in the first argument here and in the
                                ' sixth for the target sum below; the other arguments are passed
                                ' the same in both calls.
                                obj.ZaokruhliDokladNovouPolozkou(cmSumaOKtoruZaokruhlit, -9999, "", -9999, -9999, -9999, False, False, False, False)
                            Case eZaokruhleniePohoda.sumaNaKtoruZaokruhlit
                                obj.ZaokruhliDokladNovouPolozkou(-9999, -9999, "", -9999, -9999, cmSumaNaKtoruZaokruhlit, False, False, False, False)
                        End Select

                        ccc = kvMementoFayz.SelectSingleNode("inv:foreignCurrency", NS)
                        If ccc IsNot Nothing Then
                            Dim lPriceSumNode = ccc.SelectSingleNode("typ:priceSum", NS)
                            Dim lPriceSum = If(lPriceSumNode Is Nothing, CType(Nothing, Decimal?), lPriceSumNode.InnerText.ToDecimal)
                            ' cmCelkom keeps the foreign-currency total from the XML, or the
                            ' document's own total when that total is zero; it feeds the
                            ' correction line further down.
                            cmCelkom = If(lPriceSum.Value <> 0, lPriceSum.Value, obj.CmCelkom)
                        End If

                    End If
                End If
                'TU UZ ZAOKRUHLOVANIA NA FAKTURU MAM UROBENE

                luow.CommitChanges()
                ' The numbering, order, VAT symbol and due date fields are set between switching
                ' AplikacnaLogikaVypnuta on and off, after the commit above.
                obj.AplikacnaLogikaVypnuta = True
                CType(obj, EcoSun.Data.tDokladFS).CisloFa = li.kbh

                CType(obj, EcoSun.Data.tDokladPEVE).VS = li.kbi.ToString

                obj.CisloExternejOBJ = lNumberOrder
                CType(obj, EcoSun.Data.tDokladPEVE).CisloKV = li.kbh.ToString

                If invoiceHeader("inv:dateDue") IsNot Nothing Then
                    ' The XML date text is converted with VB's CType String-to-Date conversion;
                    ' without a due date the invoice date is used.
                    CType(obj, EcoSun.Data.tDokladFS).DatumSplatnosti = CType(invoiceHeader("inv:dateDue").InnerText, Date)
                Else
                    CType(obj, EcoSun.Data.tDokladFS).DatumSplatnosti = CType(invoiceHeader("inv:date").InnerText, Date)
                End If
                obj.AplikacnaLogikaVypnuta = False

                ' The correction line is added only for type code 200 and when its check box is
                ' set, so the document total matches cmCelkom.
                If BCheckEditZaokruhlovatCZK.Checked And obj.Typ.TypPohybu.Kod = 200 Then
                    obj.AplikacnaLogikaVypnuta = True
                    Dim lPolCZK As New EcoSun.Data.tPolFS(luow)
                    lPolCZK.SetDokladFenrevel(obj)
                    lPolCZK.Nazov = "korekcia 'CM Celkom'. "
                    lPolCZK.Poznamka = Fw.Base.Retazce.Text2Rtf(lPolCZK.Nazov)
                    lPolCZK.PoznamkaText = lPolCZK.Nazov
                    lPolCZK.Vydaj = 1
                    ' The difference is in home currency and is divided by the rate for the line
                    ' prices; for example cmCelkom 1000.00, CmCelkom 999.60 and Kurz 25 give
                    ' CmCenaDph 0.40 and CenaDph 0.016.
                    lPolCZK.CenaBezDph = (cmCelkom - obj.CmCelkom) / If(CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz <> 0, CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz, 1)
                    lPolCZK.CenaDph = (cmCelkom - obj.CmCelkom) / If(CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz <> 0, CType(obj, EcoSun.Data.tDokladFenrevelShop).Kurz, 1)
                    lPolCZK.MJ = luow.FindObject(Of EcoSun.Data.tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tMJ.Kod)} = ?", "ks"))
                    lPolCZK.SkladKarta = luow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tKarta.Oid)} = ?", BLookUpEditKarta.EditValue))
                    lPolCZK.DphSadzba = luow.FindObject(Of EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDphSadzba.Percento)} = ?", "0"))
                    lPolCZK.DphPlnenie = luow.FindObject(Of EcoSun.Data.tDphPlnenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDphPlnenie.Kod)} = ?", "N03"))
                    lPolCZK.CmCenaDph = cmCelkom - obj.CmCelkom
                    lPolCZK.CmCenaBezDph = cmCelkom - obj.CmCelkom
                    ' Numbering from the current count places the correction after all imported
                    ' lines.
                    lPolCZK.PoradieRiadku = CType(obj, EcoSun.Data.tDokladFS).Polozky.Count + 1
                    CType(obj, EcoSun.Data.tDokladFS).Polozky.Add(lPolCZK)
                    obj.AplikacnaLogikaVypnuta = False
                End If

                ' The second recalculation takes the correction line and the new header values
                ' into the totals before the final commit.
                CType(obj, EcoSun.Data.tDokladPEVE).Prepocet()

                ' The note records a fixed prefix followed by the imported file name.
                obj.PoznamkaText = "Kováčová:" & lImportSubor
                luow.CommitChanges()
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
