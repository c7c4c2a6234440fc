' Fills the A2 and B1 sections of the XML held in lXml, one element per grouped set of the row's
' items. Each method walks the row's details. For each detail it groups the items by partner ID,
' document number, KV number and calendar day (plus unit and tariff for A2, or rate for B1), then
' sums their amounts. It appends each group under "Transakcie" at position pocetFA. pocetFA is a
' shared counter that only grows, so the A2 and B1 elements from every call share one running
' index.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class ExportToXmlDPH_KV_old

    Inherits ExportToXML

    Private Sub NaplnA2(itemRiadok As tKontrolnyVykazRiadok)
        Dim i As Integer = 0
        For Each itemDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            ' Grouping on DatumVykaz.Date ignores the time of day. Two items for the same partner,
            ' document, day and unit with bases 100.00 and 50.50 become one A2 element with Z
            ' "150.50".
            Dim frkov = (From dph In itemDetail.DphPolozky
                         Group By dph.ICDPH, dph.CisloDokladu, dph.CisloKV, [Date] = dph.DatumVykaz.Date, dph.MJ, dph.ColnySadzobnik Into dphg = Group
                         Select ICDPH, mj = MJ, ColnySadzobnik, CisloDokladu, CisloKV, DatumVykaz = [Date],
                                ZakladVykaz = dphg.Sum(Function(x) x.ZakladVykaz), Vydaj_mj = dphg.Sum(Function(x) x.Vydaj_mj)).ToList

            ' The -1 call carries the group count of this detail. The -3 call below follows the
            ' detail's last element.
            AplikaciaWin.AktualizujProgress("Riadok A.2", String.Empty, frkov.Count.ToString, -1, False, False)

            For Each rkov In frkov
                ' i is not reset per detail, so the progress position keeps counting across all
                ' details of the row.
                i += 1
                AplikaciaWin.AktualizujProgress($"({i}/{frkov.Count})  Doklad {rkov.CisloKV}", String.Empty, String.Empty, i, False, False)

                'nastavime hodnoty riadku A.2
                lXml.AddElementByParentIndex("Transakcie", "A2", pocetFA)
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Odb", rkov.ICDPH)
                ' F takes the KV number when there is one, otherwise the document number as text.
                If rkov.CisloKV Is Nothing Then
                    lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "F", CStr(rkov.CisloDokladu))
                Else
                    lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "F", rkov.CisloKV)
                End If
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Den", rkov.DatumVykaz.ToString("yyyy-MM-dd"))
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Z", rkov.ZakladVykaz.ToString("0.00"))
                ' MJ and TK are written only when a unit or tariff exists. TD is always written,
                ' as an empty value.
                If rkov.mj IsNot Nothing Then lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "MJ", rkov.mj?.Kod)
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Mn", CStr(rkov.Vydaj_mj))
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "TD", "")
                If rkov.ColnySadzobnik IsNot Nothing Then lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "TK", rkov.ColnySadzobnik?.Kod)
                pocetFA += 1
            Next

            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Next
    End Sub

    Private Sub NaplnB1(itemRiadok As tKontrolnyVykazRiadok)
        Dim i As Integer = 0
        For Each itemDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            ' Unlike A2, groups split by VAT rate, so one document with two rates yields two B1
            ' elements.
            Dim frkov1 = (From dph In itemDetail.DphPolozky
                          Group By dph.ICDPH, dph.CisloDokladu, dph.CisloKV, [Date] = dph.DatumVykaz.Date, dph.DphSadzba Into dphg = Group
                          Select ICDPH, CisloDokladu, CisloKV, DatumVykaz = [Date], DphSadzba,
                                 ZakladVykaz = dphg.Sum(Function(x) x.ZakladVykaz), DphVykaz = dphg.Sum(Function(x) x.DphKV), Dph = dphg.Sum(Function(x) x.Dph)).ToList

            AplikaciaWin.AktualizujProgress("Riadok B.1", String.Empty, frkov1.Count.ToString, -1, False, False)
            For Each rkov In frkov1
                i += 1
                AplikaciaWin.AktualizujProgress($"Doklad {i}/{frkov1.Count}", String.Empty, String.Empty, i, False, False)

                lXml.AddElementByParentIndex("Transakcie", "B1", pocetFA)
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Dod", rkov.ICDPH)
                If rkov.CisloKV Is Nothing Then
                    lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "F", CStr(rkov.CisloDokladu))
                Else
                    lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "F", rkov.CisloKV)
                End If
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Den", rkov.DatumVykaz.ToString("yyyy-MM-dd"))
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Z", rkov.ZakladVykaz.ToString("0.00"))
                ' D is the summed Dph, while O is the summed DphKV.
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "D", rkov.Dph.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "O", rkov.DphVykaz.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "S", CStr(rkov.DphSadzba.Percento))
                pocetFA += 1
            Next

            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        Next
    End Sub

End Class
End Namespace
