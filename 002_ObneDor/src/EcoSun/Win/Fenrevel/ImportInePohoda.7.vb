' Imports one received invoice from an XML invoice node into a new tDokladPE, unless a matching
' document already exists. The invoice number and variable symbol are read first and used to look
' for an existing document; a match is only recorded in zoznamFAK. Otherwise the header is built
' by VytvorDokladPe and the items by vytvorPolFSPePelmevex or VytvorPolFSPe. Optional rounding
' follows, then a commit, the number fields and a second commit. All objects live in the unit of
' work luow, and the form's check boxes choose the lookup, rounding and correction behaviour.
' Option Compare Text makes the "EUR" and rounding-name comparisons case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Newtonsoft.Json.Linq
Imports ObneDor.Fw.Base
Imports System.Xml

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits bXtraForm

#Region " 0 DEKLARÁCIE PREMENNÝCH "

#End Region

    ''' <summary>
    ''' credit_dobropis only sets FAPE.Dobropis; the local credit flag below is unrelated and comes
    ''' from BCheckEditNehladatPodlaVS.
    ''' </summary>
    Private Sub VytvorReceivedInvoice(ByVal nodInvInvoice As XmlNode, ByVal NS As XmlNamespaceManager, ByVal credit_dobropis As Boolean)
        Dim rec As New ark
        Dim nodInvInvoiceHeader As XmlNode
        Dim nodInvInvoiceDetail As XmlNode
        Dim nodInvInvoiceSummary As XmlNode

        Dim Currency As String = "EUR"

        nodInvInvoiceHeader = nodInvInvoice("inv:invoiceHeader")
        ' When numberRequested yields 0 under Pelmevex, the raw text goes through Retazce.ChrTran
        ' with "FR" and an empty replacement, and then CLng, which throws if non-numeric text
        ' remains.
        rec.kbl = nodInvInvoiceHeader("inv:number")("typ:numberRequested").InnerText.ToLong
        If rec.kbl = 0 Then
            If luow.AplikaciaData.SpolocneAppData.Pelmevex Then
                Dim poradie As String
                poradie = nodInvInvoiceHeader("inv:number")("typ:numberRequested").InnerText
                rec.kbl = CLng(Retazce.ChrTran(poradie, "FR", ""))
            Else
                Info.Zakaz("V XML chýba číslo FA")
            End If
        End If

        ' The null-conditional leaves lCisloPovodnejFaktury as Nothing when the invoice has no
        ' originalDocument element.
        lCisloPovodnejFaktury = nodInvInvoiceHeader("inv:originalDocument")?.InnerText

        Dim iCmCelkom As Decimal = 0
        Dim credit As Boolean
        ' When the "do not search by VS" box is unchecked, the duplicate lookup matches either
        ' number, and the listed entry also shows kbm.
        credit = Not BCheckEditNehladatPodlaVS.Checked
        rec.kbm = nodInvInvoiceHeader("inv:symVar").InnerText.ToLong
        ' A missing or zero symVar falls back to kbl; under Pelmevex the reverse also holds, e.g.
        ' kbl 0 and symVar 123 give kbm 123 and then kbl 123.
        If rec.kbm = 0 Then
            rec.kbm = rec.kbl
        End If

        If luow.AplikaciaData.SpolocneAppData.Pelmevex Then
            If rec.kbl = 0 Then
                rec.kbl = rec.kbm
            End If
        End If
        ' With credit set, this result is replaced by a query matching either value, e.g. kbl 500
        ' and kbm 9001 find a document whose CisloFa is 500 or 9001.
        Dim FAPE As tDokladPE = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse("CisloFa= ?", rec.kbl))
        If credit Then
            FAPE = (From d In New XPQuery(Of tDokladPE)(luow) Where d.CisloFa = rec.kbl OrElse d.CisloFa = rec.kbm Select d).FirstOrDefault
        End If

        ' An existing document is left untouched: only "500 (9001), " is appended to zoznamFAK,
        ' and pending changes are committed before returning.
        If FAPE IsNot Nothing Then

            zoznamFAK += rec.kbl.ToString + If(credit, $" ({rec.kbm})", "") + ", "

            luow.CommitChanges()
            Exit Sub
        Else
            FAPE = New tDokladPE(luow)
            FAPE.Oid = Guid.NewGuid
            FAPE.FA = True

            VytvorDokladPe(nodInvInvoiceHeader, FAPE, NS, rec.kbl)
            FAPE.Dobropis = credit_dobropis

            ' Items, rounding and commits happen only if VytvorDokladPe set an organisation;
            ' otherwise the new document is not committed by this method.
            If FAPE.Organizacia IsNot Nothing Then
                If luow.AplikaciaData.SpolocneAppData.Pelmevex Then
                    vytvorPolFSPePelmevex(nodInvInvoice, FAPE, NS, Currency)
                Else
                    nodInvInvoiceDetail = nodInvInvoice("inv:invoiceDetail")
                    If nodInvInvoiceDetail IsNot Nothing Then

                        nodInvInvoiceSummary = nodInvInvoice("inv:invoiceSummary")
                        If nodInvInvoiceSummary IsNot Nothing Then
                            Dim nodeForeignCurrency As XmlNode
                            nodeForeignCurrency = nodInvInvoiceSummary("inv:foreignCurrency")
                            ' Currency stays "EUR" without a foreignCurrency node. A code with no
                            ' tMena leaves the document's currency unchanged, but the code is
                            ' still passed to VytvorPolFSPe.
                            If nodeForeignCurrency IsNot Nothing Then
                                Dim nodeCurrency As XmlNode
                                nodeCurrency = nodeForeignCurrency("typ:currency")
                                Currency = nodeCurrency.InnerText
                                If Currency = "EUR" Then
                                Else
                                    Dim Mena As tMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny= ?", Currency))
                                    If Mena IsNot Nothing Then
                                        FAPE.Mena = Mena
                                        FAPE.Kurz = Mena.DajKurzPreDatum(FAPE.DatumDanPln)
                                        ' A missing rate for DatumDanPln (0) is replaced by 1, and
                                        ' the VAT rate copies the document rate.
                                        If FAPE.Kurz = 0 Then
                                            FAPE.Kurz = 1
                                        End If
                                        FAPE.KurzDph = FAPE.Kurz
                                    Else

                                    End If
                                End If
                            End If
                        End If

                        VytvorPolFSPe(nodInvInvoiceDetail, FAPE, NS, Currency)
                    End If
                End If

                ' Totals are recalculated before rounding, and again at the end after any
                ' correction item.
                FAPE.Prepocet()

                If BCheckEditZaokruhlovat.Checked Then

                    nodInvInvoiceSummary = nodInvInvoice("inv:invoiceSummary")

                    If nodInvInvoiceSummary IsNot Nothing Then
                        Dim Sposob As eZaokruhleniePohoda = eZaokruhleniePohoda.none
                        Dim Sposob_Nazov As String = nodInvInvoiceSummary("inv:roundingDocument")?.InnerText

                        ' Names other than the three listed leave Sposob at none.
                        If Sposob_Nazov.IsNotEmpty Then
                            Select Case Sposob_Nazov
                                Case "none" : Sposob = eZaokruhleniePohoda.none
                                Case "math5cent" : Sposob = eZaokruhleniePohoda.math5cent
                                Case "math2one" : Sposob = eZaokruhleniePohoda.math2one
                            End Select
                        End If

                        Dim Zaukruhlenie_Suma_Vyssia As Decimal = 0
                        Dim Zaukruhlenie_Suma_Nizsia As Decimal = 0

                        Dim nodHomeCurrency As XmlNode = nodInvInvoiceSummary.SelectSingleNode($"inv:homeCurrency", NS)
                        If nodHomeCurrency IsNot Nothing Then
                            Dim SumaLOK As Decimal? = nodHomeCurrency.SelectSingleNode($"typ:round/typ:priceRound", NS)?.InnerText.ToDecimal
                            Dim SumaLOKVYSOKA As Decimal? = nodHomeCurrency.SelectSingleNode($"typ:priceHighSum", NS)?.InnerText.ToDecimal

                            ' A non-zero priceRound overrides any named method. priceHighSum is
                            ' used only when neither a name nor priceRound chose a method, e.g.
                            ' priceRound 0.03 gives sumaOKtoruZaokruhlit with 0.03.
                            If SumaLOK.HasValue AndAlso SumaLOK.Value <> 0 Then
                                Sposob = eZaokruhleniePohoda.sumaOKtoruZaokruhlit
                                Zaukruhlenie_Suma_Nizsia = SumaLOK.Value
                            End If
                            If Sposob = eZaokruhleniePohoda.none Then
                                If SumaLOKVYSOKA.HasValue AndAlso SumaLOKVYSOKA.Value <> 0 Then
                                    Sposob = eZaokruhleniePohoda.sumaNaKtoruZaokruhlit
                                    Zaukruhlenie_Suma_Vyssia = SumaLOKVYSOKA.Value
                                End If
                            End If
                        End If


                        Select Case Sposob
                            Case eZaokruhleniePohoda.none
                                'Nic nerobit
                            Case eZaokruhleniePohoda.math5cent
                                FAPE.ZaokruhliDokladNovouPolozkou(eSposobZaokruhleniaDokladu.matematickyNa5)
                            Case eZaokruhleniePohoda.sumaOKtoruZaokruhlit
                                ' The lower amount is passed first and the higher amount sixth;
                                ' the other numeric arguments are -9999D and the flags False.
                                FAPE.ZaokruhliDokladNovouPolozkou(Zaukruhlenie_Suma_Nizsia, -9999D, "", -9999D, -9999D, -9999D, False, False, False, False)
                            Case eZaokruhleniePohoda.sumaNaKtoruZaokruhlit
                                FAPE.ZaokruhliDokladNovouPolozkou(-9999D, -9999D, "", -9999D, -9999D, Zaukruhlenie_Suma_Vyssia, False, False, False, False)
                        End Select

                        Dim nodForeignCurrency As XmlNode = nodInvInvoiceSummary.SelectSingleNode($"inv:foreignCurrency", NS)
                        If nodForeignCurrency IsNot Nothing Then
                            Dim SumaCSD As Decimal? = nodForeignCurrency.SelectSingleNode($"typ:priceSum", NS)?.InnerText.ToDecimal
                            ' iCmCelkom takes the foreign-currency priceSum, or the recalculated
                            ' CmCelkom when that sum is 0; it is set only inside this rounding
                            ' branch, so it is 0 when rounding is unchecked.
                            iCmCelkom = If(SumaCSD.Value <> 0, SumaCSD.Value, FAPE.CmCelkom)
                        End If
                    End If
                End If

                ' The items and rounding are committed before the number fields are written.
                luow.CommitChanges()

                ' Application logic is switched off only while the number, VS, KV number and due
                ' date are assigned, then switched on again.
                FAPE.AplikacnaLogikaVypnuta = True

                FAPE.CisloFa = rec.kbl
                FAPE.VS = rec.kbm.ToString
                FAPE.CisloKV = rec.kbl.ToString

                ' Without dateDue, the invoice date is used; CDate parses with the current
                ' culture.
                If nodInvInvoiceHeader("inv:dateDue") IsNot Nothing Then
                    FAPE.DatumSplatnosti = CDate(nodInvInvoiceHeader("inv:dateDue").InnerText)
                Else
                    FAPE.DatumSplatnosti = CDate(nodInvInvoiceHeader("inv:date").InnerText)
                End If

                FAPE.AplikacnaLogikaVypnuta = False

                ' Applies only to movement type code 200. And evaluates both operands, so
                ' FAPE.Typ.TypPohybu is read even when the box is unchecked.
                If BCheckEditZaokruhlovatCZK.Checked And FAPE.Typ.TypPohybu.Kod = 200 Then
                    FAPE.AplikacnaLogikaVypnuta = True
                    Dim PolRozdiel As New tPolFS(luow)
                    PolRozdiel.SetDokladFenrevel(FAPE)
                    PolRozdiel.Nazov = "korekcia 'CM Celkom'. "
                    PolRozdiel.Poznamka = Retazce.Text2Rtf(PolRozdiel.Nazov)
                    PolRozdiel.PoznamkaText = PolRozdiel.Nazov
                    PolRozdiel.Vydaj = 1D
                    ' The difference is in home currency for CmCena and divided by the rate for
                    ' the prices, e.g. 1000 − 998.50 = 1.50 at rate 25 gives 0.06.
                    PolRozdiel.CenaBezDph = (iCmCelkom - FAPE.CmCelkom) / If(FAPE.Kurz <> 0, FAPE.Kurz, 1)
                    PolRozdiel.CenaDph = (iCmCelkom - FAPE.CmCelkom) / If(FAPE.Kurz <> 0, FAPE.Kurz, 1)
                    PolRozdiel.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod = ?", "ks"))
                    PolRozdiel.SkladKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", BLookUpEditKarta.EditValue))
                    ' The correction uses the 0 % VAT rate, VAT supply code N03, unit "ks" and the
                    ' card chosen in BLookUpEditKarta.
                    PolRozdiel.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", "0"))
                    PolRozdiel.DphPlnenie = luow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod = ?", "N03"))
                    PolRozdiel.CmCenaDph = iCmCelkom - FAPE.CmCelkom
                    PolRozdiel.CmCenaBezDph = iCmCelkom - FAPE.CmCelkom
                    ' The item is appended as the next row after the existing items.
                    PolRozdiel.PoradieRiadku = FAPE.Polozky.Count + 1
                    FAPE.Polozky.Add(PolRozdiel)

                    FAPE.AplikacnaLogikaVypnuta = False

                End If

                ' The final recalculation and commit include the correction item.
                FAPE.Prepocet()
                luow.CommitChanges()
            End If
        End If
    End Sub

End Class
End Namespace
