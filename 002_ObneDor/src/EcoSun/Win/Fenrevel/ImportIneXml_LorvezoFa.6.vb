' Builds one invoice line (tPolFS) from an XML item node and binds it to the given header
' document, all inside the caller's unit of work. It resolves the stock card, VAT rate, unit,
' quantity and prices from the item's child elements. It then picks the posting account and HS
' record from the shape of Cis_Fak, Zakazka, Sklad, Tj and Pol_Text. It can also write back to the
' header: Prepravky gets a model account, and a pairing symbol adds an order link and sets
' PriznakPF. Option Compare Text makes every = and Select Case string test here case-insensitive,
' but String.Contains still compares case-sensitively.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' Nothing in this method commits luow. Cis_Fak, Pol_Text, Dph_Proc, Tj, Mnozstvi and Cast_Kc
    ''' are read without a null check, so each must be present or the call throws.
    ''' </summary>
    Private Function VytvorPolozkuXmlFaktura(luow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, listDataPackPolozka0 As System.Xml.XmlNode, ByVal lOasisHlavicka As tDokladFS) As tPolFS
        Dim lSkladisko As String = "00"
        Dim lCisloPol As String = "."
        Dim lSklad As tSklad = Nothing

        If lSklad Is Nothing Then
            lSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), "00"))
            lSkladisko = "00"
        End If

        lCisloPol = If(listDataPackPolozka0.Item("Pol_Cislo") IsNot Nothing, listDataPackPolozka0.Item("Pol_Cislo").InnerText.ToString, ".")
        ' Matches the card by catalogue number and warehouse number together, so the same
        ' catalogue number in another warehouse is not found.
        Dim lKarta0 As ObneDor.EcoSun.Data.tKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lCisloPol, lSkladisko))
        If lKarta0 Is Nothing Then
            ' When the checkbox is ticked, a missing card is created from the item's text, VAT
            ' percentage and unit. Otherwise the line is tied to the shared card "." in warehouse
            ' "00".
            If CheckEditFajkaKatalog.Checked Then
                lKarta0 = ZalozKartuXML(luow, lCisloPol, lSklad, listDataPackPolozka0.Item("Pol_Text").InnerText, Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(listDataPackPolozka0.Item("Dph_Proc").InnerText, ".", ",")),
                                        listDataPackPolozka0.Item("Tj").InnerText)
            Else
                lKarta0 = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ".", "00"))

            End If

        End If

        Dim lPolozka As tPolFS = New tPolFS(luow)
        lPolozka.SetDokladFenrevel(lOasisHlavicka)
        lPolozka.SkladKarta = lKarta0
        ' Numeric fields go through ChrTran(text, ".", ",") before Convert.ToDecimal, which parses
        ' with the current culture. For example, "20.00" becomes "20,00" and reads as 20 under a
        ' comma-decimal culture. The VAT rate must match this percentage exactly.
        lPolozka.DphSadzba = luow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(ObneDor.EcoSun.Data.tDphSadzba.Percento)), Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(listDataPackPolozka0.Item("Dph_Proc").InnerText, ".", ","))))
        lPolozka.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), listDataPackPolozka0.Item("Tj").InnerText))

        lPolozka.Vydaj = Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(listDataPackPolozka0.Item("Mnozstvi").InnerText, ".", ","))
        If lPolozka.Vydaj = 0 Then
            lPolozka.Vydaj = 1
        End If

        ' A negative line total with a positive quantity turns the quantity negative. For example,
        ' Mnozstvi 2 with Cast_Kc -100 gives Vydaj -2.
        If Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(listDataPackPolozka0.Item("Cast_Kc").InnerText, ".", ",")) < 0 And lPolozka.Vydaj > 0 Then
            lPolozka.Vydaj = -1 * lPolozka.Vydaj
        End If
        ' Vydaj_mj copies Vydaj here. Later steps that zero the quantity set both fields.
        lPolozka.Vydaj_mj = lPolozka.Vydaj
        ' The unit price including VAT is the absolute line total per unit. For example, |-100 /
        ' -2| = 50, so this price is never negative.
        lPolozka.CenaDph = System.Math.Abs(Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(listDataPackPolozka0.Item("Cast_Kc").InnerText, ".", ",")) / lPolozka.Vydaj)


        ' Without Cena_Jed, the price without VAT that is kept is the one from the third
        ' assignment: CenaDph minus the absolute Cast_Dph, with a missing Cast_Dph read as "0".
        ' For example, 120 - 20 = 100.
        If listDataPackPolozka0.Item("Cena_Jed") Is Nothing Then
            lPolozka.CenaBezDph = (lPolozka.CenaDph * 100) / (100 + lPolozka.DphSadzba.Percento)
            lPolozka.CenaBezDph = Math.Round((lPolozka.CenaDph * 100) / (100 + lPolozka.DphSadzba.Percento), 2)
            lPolozka.CenaBezDph = lPolozka.CenaDph - System.Math.Abs(Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(If(listDataPackPolozka0.Item("Cast_Dph") IsNot Nothing, listDataPackPolozka0.Item("Cast_Dph").InnerText, "0"), ".", ",")))
        Else
            ' With Cena_Jed present, its absolute value is taken directly.
            lPolozka.CenaBezDph = System.Math.Abs(Convert.ToDecimal(ObneDor.Fw.Base.Retazce.ChrTran(If(listDataPackPolozka0.Item("Cena_Jed") IsNot Nothing, listDataPackPolozka0.Item("Cena_Jed").InnerText, ""), ".", ",")))
        End If

        ' Only the Cena_Jed-less path can yield a negative price. For example, CenaDph 5 and
        ' Cast_Dph 8 give -3, which flips the sign of Vydaj and stores both prices as positive.
        If lPolozka.CenaBezDph < 0 Then
            lPolozka.Vydaj = -1 * lPolozka.Vydaj
            lPolozka.CenaBezDph = System.Math.Abs(lPolozka.CenaBezDph)
            lPolozka.CenaDph = System.Math.Abs(lPolozka.CenaDph)
        End If

        ' The note text prefixes the item text with the catalogue number, for example "123
        ' Filter".
        lPolozka.PoznamkaText = lCisloPol + " " + listDataPackPolozka0.Item("Pol_Text").InnerText
        If listDataPackPolozka0.Item("Zakazka") IsNot Nothing Then
            lPolozka.Poznamka = listDataPackPolozka0.Item("Zakazka").InnerText
        End If
        lPolozka.Poznamka = listDataPackPolozka0.Item("Pol_Text").InnerText

        ' The account from Ucet_Pol is only a starting value. Most branches below replace it, but
        ' cases "3" and "9" keep it.
        If listDataPackPolozka0.Item("Ucet_Pol") IsNot Nothing Then
            lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), listDataPackPolozka0.Item("Ucet_Pol").InnerText))
        End If


        Dim lStaP As String = "A"
        Dim lCArkoDoPrep As String = "ABC"
        ' The fourth character (index 3) of Cis_Fak must be "9", and then the fifth character
        ' picks the branch. For example, "1239612" has "9" at index 3 and "6" at index 4, so it
        ' goes to Case "6".
        If listDataPackPolozka0.Item("Cis_Fak").InnerText.Length > 4 AndAlso listDataPackPolozka0.Item("Cis_Fak").InnerText.Substring(3, 1) = "9" Then
            lStaP = listDataPackPolozka0.Item("Cis_Fak").InnerText.Substring(4, 1)
            Select Case lStaP
                ' Cases "3" and "9" leave the account and HS exactly as set before the Select.
                Case "3", "9"
                ' Sets HS "0009", then tests Pol_Text against model names in order, and the first
                ' match wins. Because Contains is case-sensitive, " Ceed" and " CEED" are tested
                ' separately. For example, text "Rio 1.2" gives account 6049101 and records it for
                ' the header's Prepravky.
                Case "6" 'Montaznejem

                    lPolozka.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))

                    If listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Rio") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049101"))
                        lCArkoDoPrep = "6049101"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains(" Ceed") Or listDataPackPolozka0.Item("Pol_Text").InnerText.Contains(" CEED") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049102"))
                        lCArkoDoPrep = "6049102"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Sportage") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049103"))
                        lCArkoDoPrep = "6049103"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Sorento") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049104"))
                        lCArkoDoPrep = "6049104"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains(" Niro") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049105"))
                        lCArkoDoPrep = "6049105"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("e-Niro") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049106"))
                        lCArkoDoPrep = "6049106"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Stonic") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049107"))
                        lCArkoDoPrep = "6049107"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Soul") And Not listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Soul EV") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049108"))
                        lCArkoDoPrep = "6049108"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Xceed") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049109"))
                        lCArkoDoPrep = "6049109"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Soul EV") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049110"))
                        lCArkoDoPrep = "6049110"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Picanto") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049111"))
                        lCArkoDoPrep = "6049111"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("EV 6") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049112"))
                        lCArkoDoPrep = "6049112"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Stinger") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049113"))
                        lCArkoDoPrep = "6049113"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Proceed") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "6049102"))
                        lCArkoDoPrep = "6049102"
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Odpočet zálohy") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "31110"))
                        lPolozka.Vydaj = 0
                        lPolozka.Vydaj_mj = 0
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("platba k zálohovej") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "31110"))
                        lPolozka.Vydaj = 0
                        lPolozka.Vydaj_mj = 0
                    Else
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604101"))
                    End If

                ' Same deposit handling as Case "6", but with a fixed default account and no model
                ' lookup.
                Case "5"

                    lPolozka.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                    If listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("Odpočet zálohy") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "31110"))
                        lPolozka.Vydaj = 0
                        lPolozka.Vydaj_mj = 0
                    ElseIf listDataPackPolozka0.Item("Pol_Text").InnerText.Contains("platba k zálohovej") Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "31110"))
                        lPolozka.Vydaj = 0
                        lPolozka.Vydaj_mj = 0
                    Else
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "60492"))
                    End If

                ' Zakazka must be at least two characters long when present, because Substring(0,
                ' 2) is read in every sub-branch.
                Case "4"
                    If listDataPackPolozka0.Item("Zakazka") IsNot Nothing Then
                        lStaP = listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 1)
                        ' The presence of a Sklad element selects the 604 accounts; without it,
                        ' the parallel 602 accounts are used. A "K" prefix picks the x01 account,
                        ' and "KG" picks x201. Any other prefix picks x00, and "MG" or "OG" pick
                        ' x200.
                        If listDataPackPolozka0.Item("Sklad") IsNot Nothing Then
                            If lStaP = "K" Then
                                lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604101"))
                                If listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 2) = "KG" Then
                                    lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604201"))
                                End If
                            Else
                                lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604100"))
                                If listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 2) = "MG" Or listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 2) = "OG" Then
                                    lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604200"))
                                End If
                            End If
                        Else
                            If lStaP = "K" Then
                                lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602101"))
                                If listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 2) = "KG" Then
                                    lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602201"))
                                End If
                            Else
                                lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602100"))
                                If listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 2) = "MG" Or listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 2) = "OG" Then
                                    lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602200"))
                                End If
                            End If
                        End If
                    End If

                    ' HS defaults to "0010" here. lStaP is still "4" only when Zakazka is missing
                    ' or starts with "4", and in that case HS becomes "0009".
                    lPolozka.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                    If lStaP = "4" Then
                        lPolozka.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                    End If

                ' Any other fifth character of Cis_Fak gets HS "0009" and account 60493.
                Case Else
                    lPolozka.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                    lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "60493"))
            End Select
        Else

            ' Invoices without the "9" marker use the same Zakazka prefix rule as Case "4", but
            ' without the G variants. For example, Zakazka "K100" with a Sklad element gives
            ' 604101.
            If listDataPackPolozka0.Item("Zakazka") IsNot Nothing Then
                lStaP = listDataPackPolozka0.Item("Zakazka").InnerText.Substring(0, 1)
                If listDataPackPolozka0.Item("Sklad") IsNot Nothing Then
                    If lStaP = "K" Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604101"))
                    Else
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604100"))
                    End If
                Else
                    If lStaP = "K" Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602101"))
                    Else
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602100"))
                    End If
                End If

            Else
                ' Without Zakazka, the unit decides the account. Thanks to Option Compare Text,
                ' "ks" or "Ks" also counts as "KS" and gives 604201; any other unit, or no Tj,
                ' gives 602201.
                If listDataPackPolozka0.Item("Tj") IsNot Nothing Then


                    If listDataPackPolozka0.Item("Tj").InnerText = "KS" Then
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "604201"))
                    Else
                        lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602201"))
                    End If
                Else
                    lPolozka.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "602201"))
                End If


            End If
            ' Every line on this path gets HS "0010".
            lPolozka.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
        End If
        ' Only model matches in Case "6" change the marker, so the header keeps whichever model
        ' account the last such item wrote.
        If lCArkoDoPrep <> "ABC" Then
            lOasisHlavicka.Prepravky = lCArkoDoPrep
        End If

        ' A pairing symbol is matched to a document by its CisloFa. With no match, the line is
        ' left as built above.
        If listDataPackPolozka0.Item("Parov_Sym") IsNot Nothing Then
            Dim lDprefaktura As tDokladPDFV = luow.FindObject(Of tDokladPDFV)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladPDFV.CisloFa)), listDataPackPolozka0.Item("Parov_Sym").InnerText))
            ' A paired line carries no quantity and keeps the symbol in NazovScan2. It also adds a
            ' link record with a new Guid, pointing at the order whose Oid equals the matched
            ' document's OidZdroj, to the header's Objednavky.
            If Not lDprefaktura Is Nothing Then
                lPolozka.Vydaj = 0
                lPolozka.Vydaj_mj = 0
                lPolozka.NazovScan2 = listDataPackPolozka0.Item("Parov_Sym").InnerText

                Dim lVazbaFS As tDokladOPF2FS = New tDokladOPF2FS(luow)
                lVazbaFS.Oid = Guid.NewGuid
                lVazbaFS.DokladFS = lOasisHlavicka
                lVazbaFS.Objednavka = luow.FindObject(Of tDokladOPF)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladOPF.Oid)), lDprefaktura.OidZdroj))
                lOasisHlavicka.Objednavky.Add(lVazbaFS)
                ' This read requires the linked order to exist; the next line then sets the header
                ' flag to True in every paired case.
                lOasisHlavicka.PriznakPF = lVazbaFS.Objednavka.PriznakPF
                lOasisHlavicka.PriznakPF = True
            End If

        End If


        ' The line is returned already attached to the header via SetDokladFenrevel and created in
        ' luow.
        Return lPolozka

    End Function

End Class
End Namespace
