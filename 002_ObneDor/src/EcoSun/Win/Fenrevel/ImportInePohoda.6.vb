Option Compare Text
Imports System.Reflection.Emit
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions.Regex
Imports System.Xml
Imports System.Xml.Schema
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf.Native.BouncyCastle.Asn1
Imports DevExpress.Pdf.Native.BouncyCastle.Asn1.Crmf
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Win.Hook
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraRichEdit.Forms.Dialogs
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraFilterEditor
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.My.Resources
Imports ObneDor.EcoSun.Data.My.Resources
Imports ObneDor.EcoSun.Data.My
Imports ObneDor.EcoSun.Data.FENREVEL

Imports DevExpress.Xpo.DB
Imports System.Linq.Expressions


Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "INVOICE"
    ''' <summary>
    ''' Imports one invoice node as a tDokladPE, unless a matching document already exists;
    ''' credit_dobropis marks it as a credit note.
    ''' </summary>
    Private Sub VytvorReceivedInvoice1(ByVal nodInvInvoice As XmlNode, ByVal NS As XmlNamespaceManager, ByVal credit_dobropis As Boolean)
        Dim lCisloFA As Long
        Dim lVarSymbol As Long
        Dim nodHead As XmlNode
        Dim nodDetail As XmlNode
        Dim nodSummary As XmlNode
        Dim nodSuma, nodChange As XmlNode
        Dim lodFÁ As tDokladPE
        nodHead = nodInvInvoice.Item("inv:invoiceHeader")

        lCisloFA = nodHead.Item("inv:number").Item("typ:numberRequested").InnerText.ToLong
        If lCisloFA = 0 Then Info.Zakaz("V XML chýba číslo FA")
        ' Field kept across calls; it is Nothing when the header has no originalDocument.
        lCisloPovodnejFaktury = nodHead.Item("inv:originalDocument")?.InnerText

        Dim celko_cudzia As Decimal = 0
        Dim lod As tDoklad
        Dim hladat_podla_Vs As Boolean = Not BCheckEditNehladatPodlaVS.Checked

        lVarSymbol = nodHead.Item("inv:symVar").InnerText.ToLong
        ' A missing or zero variable symbol falls back to the invoice number, so the lookup below
        ' and VS always have a value.
        If lVarSymbol = 0 Then lVarSymbol = lCisloFA
        lod = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ?", nameof(tDokladFS.CisloFa)), lCisloFA))


        ' When searching by VS, this query replaces the result above, and a document whose CisloFa
        ' equals either the invoice number or the variable symbol counts as already imported.
        If hladat_podla_Vs Then
            lod = (From d As tDokladPE In New XPQuery(Of tDokladPE)(luow) Where d.CisloFa = lCisloFA OrElse d.CisloFa = lVarSymbol Select d).FirstOrDefault
        End If
        If Not lod Is Nothing Then
            ' Skipped numbers are collected as "number (VS), ", with the VS part only when
            ' searching by VS.
            zoznamFAK &= lCisloFA.ToString & If(hladat_podla_Vs, $" ({lVarSymbol})", "") & ", "
            luow.CommitChanges()
            Exit Sub 'JE VYTVORENA
        End If
        lodFÁ = New tDokladPE(luow)
        lodFÁ.Oid = Guid.NewGuid
        lodFÁ.FA = True
        VytvorDokladPe(nodHead, lodFÁ, NS, lCisloFA)
        lodFÁ.Dobropis = credit_dobropis
        If lodFÁ.Organizacia Is Nothing Then Exit Sub

        nodDetail = nodInvInvoice.Item("inv:invoiceDetail")
        If nodDetail Is Nothing Then Exit Sub

        ' Stays "EUR" unless the summary names a foreign currency; EUR leaves the currency set by
        ' VytvorDokladPe unchanged.
        Dim mena As String = "EUR"
        nodSummary = nodInvInvoice.Item("inv:invoiceSummary")
        If nodSummary IsNot Nothing Then
            Dim nodForeign = nodSummary.Item("inv:foreignCurrency")

            If nodForeign IsNot Nothing Then
                nodSuma = nodForeign.Item("typ:currency")
                mena = nodSuma.InnerText

                Select Case mena
                    Case "EUR"

                    Case Else

                        Dim lmena As tMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", nameof(tMena.KodMeny)), mena))

                        If Not lmena Is Nothing Then
                            lodFÁ.Mena = lmena
                            lodFÁ.Kurz = lmena.DajKurzPreDatum(lodFÁ.DatumDanPln)
                            ' A zero rate becomes 1, and the VAT rate always equals the document
                            ' rate.
                            If lodFÁ.Kurz = 0 Then lodFÁ.Kurz = 1
                            lodFÁ.KurzDph = lodFÁ.Kurz
                        Else
                        End If
                End Select
            Else
                Select Case mena
                    Case "CZ1", "HU1", "RO1" '------->CZK, HUF, RON
                        Dim lZmena As tMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", nameof(tMena.KodMeny)), If(mena = "CZ1", "CZK", If(mena = "HU1", "HUF", "RON"))))
                        If Not lZmena Is Nothing Then
                            lodFÁ.Mena = lZmena
                            lodFÁ.Kurz = lZmena.DajKurzPreDatum(lodFÁ.DatumDanPln)
                            If lodFÁ.Kurz = 0 Then lodFÁ.Kurz = 1
                            lodFÁ.KurzDph = lodFÁ.Kurz
                        Else
                        End If
                End Select
            End If
            ' Lines are created only when the summary exists.
            VytvorPolFSPe(nodDetail, lodFÁ, NS, mena)
        End If
        ' Totals are recalculated before rounding so any rounding line is based on the imported
        ' lines.
        lodFÁ.Prepocet()
        If BCheckEditZaokruhlovat.Checked Then
            nodSummary = nodInvInvoice.Item("inv:invoiceSummary")
            If Not nodSummary Is Nothing Then

                Dim sposob As eZaokruhleniePohoda
                Dim Cislo As String
                Dim nodRoundDocument As XmlNode
                Dim priceRound, sumaZaokruhlit As Decimal?

                sposob = eZaokruhleniePohoda.none
                Cislo = nodSummary.Item("inv:roundingDocument")?.InnerText
                If Cislo.IsNotEmpty Then

                    Select Case Cislo
                        Case "none"
                            sposob = eZaokruhleniePohoda.none
                        Case "math5cent"
                            sposob = eZaokruhleniePohoda.math5cent
                        Case "math2one"
                            sposob = eZaokruhleniePohoda.math2one
                    End Select
                End If

                nodRoundDocument = nodSummary.SelectSingleNode("inv:homeCurrency", NS)
                If nodRoundDocument IsNot Nothing Then

                    priceRound = nodRoundDocument.SelectSingleNode("typ:round/typ:priceRound", NS)?.InnerText.ToDecimal
                    sumaZaokruhlit = nodRoundDocument.SelectSingleNode("typ:priceHighSum", NS)?.InnerText.ToDecimal

                    ' A nonzero priceRound overrides whatever roundingDocument selected and
                    ' becomes the rounding amount.
                    If priceRound IsNot Nothing AndAlso priceRound<>0 THen
                        sposob = eZaokruhleniePohoda.sumaOKtoruZaokruhlit
                        sumaZaokruhlit = priceRound.Value
                    End If

                    ' priceHighSum is used as a target total only when nothing else chose a
                    ' method.
                    If sposob=eZaokruhleniePohoda.none AndAlso sumaZaokruhlit   IsNot Nothing andalso sumaZaokruhlit<>0 Then
                        sposob = eZaokruhleniePohoda.sumaNaKtoruZaokruhlit
                        priceRound = sumaZaokruhlit.Value
                    end if

                End If

                Select Case sposob
                    Case eZaokruhleniePohoda.none

                    Case eZaokruhleniePohoda.math5cent
                        lodFÁ.ZaokruhliDokladNovouPolozkou(eSposobZaokruhleniaDokladu.RoundedSummaryto0_05)
                    Case eZaokruhleniePohoda.sumaOKtoruZaokruhlit
                        lodFÁ.ZaokruhliDokladNovouPolozkou(sumaZaokruhlit.Value, -9999, "", -9999, -9999, -9999, False, False, False, False)
                    Case eZaokruhleniePohoda.sumaNaKtoruZaokruhlit
                        lodFÁ.ZaokruhliDokladNovouPolozkou(-9999, -9999, "", -9999, -9999, priceRound.Value, False, False, False, False)
                End Select


                nodChange = nodSummary.SelectSingleNode("inv:foreignCurrency", NS)
                If Not nodChange Is Nothing Then
                    Dim cenaCudzia As Decimal?
                    cenaCudzia = nodChange.SelectSingleNode("typ:priceSum", NS)?.InnerText.ToDecimal
                    ' A zero priceSum falls back to the document total, which makes the correction
                    ' line below zero.
                    celko_cudzia = If(cenaCudzia.Value <> 0, cenaCudzia.Value, lodFÁ.CmCelkom)

                End If

            End If
        End If
        luow.CommitChanges()

        ' Number, VS and due date are written while AplikacnaLogikaVypnuta is True and it is reset
        ' right after.
        lodFÁ.AplikacnaLogikaVypnuta = True
        lodFÁ.CisloFa = lCisloFA
        lodFÁ.VS = lVarSymbol.ToString
        lodFÁ.CisloKV = lCisloFA.ToString

        ' Without dateDue, the document date is used as the due date.
        If nodHead.Item("inv:dateDue") IsNot Nothing Then
            lodFÁ.DatumSplatnosti = nodHead.Item("inv:dateDue").InnerText
        Else
            lodFÁ.DatumSplatnosti = nodHead.Item("inv:date").InnerText
        End If
        lodFÁ.AplikacnaLogikaVypnuta = False
        'PRIDAT POLOŽKU
        If BCheckEditZaokruhlovatCZK.Checked And lodFÁ.Typ.TypPohybu.Kod = 200 Then
            lodFÁ.AplikacnaLogikaVypnuta = True
            Dim lPol As New tPolFS(luow)
            lPol.SetDokladFenrevel(lodFÁ)
            lPol.Nazov = "korekcia 'CM Celkom'. "
            lPol.Poznamka = Retazce.Text2Rtf(lPol.Nazov)
            lPol.PoznamkaText = lPol.Nazov
            lPol.Vydaj = 1
            ' The foreign difference is converted at the document rate, with 1 when the rate is 0.
            ' Example: foreign total 1000.00, CmCelkom 998.50, Kurz 25 gives 1.50 / 25 = 0.06 with
            ' and without VAT.
            lPol.CenaBezDph = (celko_cudzia - lodFÁ.CmCelkom) / If(lodFÁ.Kurz <> 0, lodFÁ.Kurz, 1)
            lPol.CenaDph = (celko_cudzia - lodFÁ.CmCelkom) / If(lodFÁ.Kurz <> 0, lodFÁ.Kurz, 1)
            lPol.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", nameof(tMJ.Kod)), "ks"))
            lPol.SkladKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", nameof(tKarta.Oid)), BLookUpEditKarta.EditValue))
            lPol.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", nameof(tDphSadzba.Percento)), "0"))
            lPol.DphPlnenie = luow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", nameof(tDphPlnenie.Kod)), "N03"))
            ' The currency amounts carry the difference unconverted, e.g. 1.50.
            lPol.CmCenaDph = celko_cudzia - lodFÁ.CmCelkom
            lPol.CmCenaBezDph = celko_cudzia - lodFÁ.CmCelkom
            ' Appended after all existing lines.
            lPol.PoradieRiadku = lodFÁ.Polozky.Count + 1
            lodFÁ.Polozky.Add(lPol)
            lodFÁ.AplikacnaLogikaVypnuta = False
        End If
        ' Recalculated again so the totals include the correction line before saving.
        lodFÁ.Prepocet()
        luow.CommitChanges()

    End Sub


#End Region

End Class
End Namespace
