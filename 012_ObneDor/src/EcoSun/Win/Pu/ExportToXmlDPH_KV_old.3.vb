' Fills the Transakcie section of a control-statement XML with B2, B3 and B31 rows, one method per
' row type, each taking one tKontrolnyVykazRiadok. B2 writes one element per grouped invoice. B3
' and B31 collapse every item of the row into a single element of totals. Every element is
' addressed by the running index pocetFA, which each method increments after writing, so
' successive calls append new elements instead of overwriting earlier ones. Progress goes through
' AplikaciaWin.AktualizujProgress, opened with a label and count and closed by a final call.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.XPOS.Extensions
Imports ObneDor.Fw.XPOS.Extensions._DevExpress
Imports ObneDor.Fw.XPOS.Extensions.DevExpress

Namespace EcoSun.Win.Pu

    Partial Public Class ExportToXmlDPH_KV_old
        Inherits ExportToXML

#Region "Riadky"

        ''' <summary>
        ''' Walks each detail of the row separately, so the same invoice key appearing in two
        ''' details produces two B2 elements. pocetD is not reset between details and keeps counting
        ''' across them.
        ''' </summary>
        Private Sub NaplnB2(itemRiadok As tKontrolnyVykazRiadok)
            Dim pocetD As Integer = 0

            For Each detail As tKontrolnyVykazDetail In itemRiadok.Detaily

                Dim dphVykaz = detail.DphPolozky _
                        .GroupBy(Function(dph) New With {
                                Key .ICDPH = dph.ICDPH,
                                Key .CisloDokladu = dph.CisloDokladu,
                                Key .CisloKV = dph.CisloKV,
                                Key .Date = dph.DatumVykaz.Date,
                                Key .DphSadzba = dph.DphSadzba}) _
                        .Select(Function(dphg) New With {
                            Key .ICDPH = dphg.Key.ICDPH,
                            Key .CisloDokladu = dphg.Key.CisloDokladu,
                            Key .CisloKV = dphg.Key.CisloKV,
                            Key .DatumVykaz = dphg.Key.Date,
                            Key .DphSadzba = dphg.Key.DphSadzba,
                            Key .ZakladVykaz = dphg.Sum(Function(x) x.ZakladVykaz),
                            Key .DphVykaz = dphg.Sum(Function(x) x.DphVykaz),
                            Key .Dph = dphg.Sum(Function(x) x.Dph)}).ToList()

                ' Groups items by supplier ID, document number, KV number, calendar date with the
                ' time dropped, and rate. For example, two items of one invoice at the same rate
                ' with bases 100 and 50 merge into one element with Z 150.00. Here the O value is
                ' the sum of DphKV.
                Dim dphKV = detail.DphPolozky _
                        .GroupBy(Function(dph) New With {
                                Key .ICDPH = dph.ICDPH,
                                Key .CisloDokladu = dph.CisloDokladu,
                                Key .CisloKV = dph.CisloKV,
                                Key .Date = dph.DatumVykaz.Date,
                                Key .DphSadzba = dph.DphSadzba}) _
                        .Select(Function(dphg) New With {
                            Key .ICDPH = dphg.Key.ICDPH,
                            Key .CisloDokladu = dphg.Key.CisloDokladu,
                            Key .CisloKV = dphg.Key.CisloKV,
                            Key .DatumVykaz = dphg.Key.Date,
                            Key .DphSadzba = dphg.Key.DphSadzba,
                            Key .ZakladVykaz = dphg.Sum(Function(x) x.ZakladVykaz),
                            Key .DphVykaz = dphg.Sum(Function(x) x.DphKV),
                            Key .Dph = dphg.Sum(Function(x) x.Dph)}).ToList()

                ' Announces the number of groups for this detail before the per-group progress
                ' updates.
                AplikaciaWin.AktualizujProgress("Riadok B.2", String.Empty, dphKV.Count.ToString(), -1)

                For Each dph In dphKV
                    pocetD += 1
                    AplikaciaWin.AktualizujProgress(String.Format("Doklad {0}/{1}", pocetD, dphKV.Count), String.Empty, String.Empty, pocetD)

                    ' Creates the B2 element at index pocetFA; the following calls address that
                    ' same index to fill its attributes.
                    lXml.AddElementByParentIndex("Transakcie", "B2", pocetFA)
                    lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Dod", dph.ICDPH)

                    ' F uses CisloKV when present and falls back to the document number converted
                    ' to a string.
                    If dph.CisloKV Is Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "F", CStr(dph.CisloDokladu))
                    Else
                        lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "F", dph.CisloKV)
                    End If
                    ' The date comes from the grouping key, so it carries no time part.
                    lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Den", dph.DatumVykaz.ToString("yyyy-MM-dd"))

                    ' Amounts are written with exactly two decimals, using the current culture's
                    ' decimal separator.
                    lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Z", dph.ZakladVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "D", dph.Dph.ToString("0.00"))

                    lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "O", dph.DphVykaz.ToString("0.00"))


                    lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "S", CStr(dph.DphSadzba.Percento))
                    ' Incremented only after all attributes are set, so the next element gets a
                    ' fresh index.
                    pocetFA += 1
                Next

                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)

            Next
        End Sub

        ''' <summary>
        ''' Reports the detail count but writes one element only, so the progress counter reaches
        ''' just 1.
        ''' </summary>
        Private Sub NaplnB3(itemRiadok As tKontrolnyVykazRiadok)
            Dim pocetD As Integer = 0
            Dim pocetDPrehlad As Integer = 0
            pocetDPrehlad = itemRiadok.Detaily.Count
            AplikaciaWin.AktualizujProgress("Riadok B.3", String.Empty, pocetDPrehlad.ToString, -1)
            pocetD += 1
            AplikaciaWin.AktualizujProgress(String.Format("Doklad {0}/{1}", pocetD, pocetDPrehlad.ToString), String.Empty, String.Empty, pocetD)


            ' Sums over all DPH items of the row, across every detail, without any grouping.
            Dim dphPolozky = GetVsetkyDphPolozky(itemRiadok)
            Dim dph As Decimal = dphPolozky.Sum(Function(x) x.DphVykaz)
            Dim dphKV As Decimal = dphPolozky.Sum(Function(x) x.DphKV)
            Dim dphO As Decimal = dphPolozky.Sum(Function(x) x.Dph)
            Dim zaklad As Decimal = dphPolozky.Sum(Function(x) x.ZakladVykaz)

            lXml.AddElementByParentIndex("Transakcie", "B3", pocetFA)
            lXml.SetElementValueByIndexAndAttribute("B3", pocetFA, "Z", zaklad.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B3", pocetFA, "D", dphO.ToString("0.00"))
            ' D receives the Dph total and O the DphKV total, matching the attributes B2 writes.
            lXml.SetElementValueByIndexAndAttribute("B3", pocetFA, "O", dphKV.ToString("0.00"))
            pocetFA += 1

            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)

        End Sub

        ''' <summary>
        ''' Same computation as NaplnB3, differing only in the element name B31 and the progress
        ''' label.
        ''' </summary>
        Private Sub NaplnB31(itemRiadok As tKontrolnyVykazRiadok)
            Dim pocetD As Integer = 0
            Dim pocetDPrehlad As Integer = 0
            pocetDPrehlad = itemRiadok.Detaily.Count
            AplikaciaWin.AktualizujProgress("Riadok B31", String.Empty, pocetDPrehlad.ToString, -1)
            pocetD += 1
            AplikaciaWin.AktualizujProgress(String.Format("Doklad {0}/{1}", pocetD, pocetDPrehlad.ToString), String.Empty, String.Empty, pocetD)

            Dim dphPolozky = GetVsetkyDphPolozky(itemRiadok)
            Dim dph As Decimal = dphPolozky.Sum(Function(x) x.DphVykaz)
            Dim dphKV As Decimal = dphPolozky.Sum(Function(x) x.DphKV)
            Dim dphO As Decimal = dphPolozky.Sum(Function(x) x.Dph)
            Dim zaklad As Decimal = dphPolozky.Sum(Function(x) x.ZakladVykaz)

            lXml.AddElementByParentIndex("Transakcie", "B31", pocetFA)
            lXml.SetElementValueByIndexAndAttribute("B31", pocetFA, "Z", zaklad.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B31", pocetFA, "D", dphO.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B31", pocetFA, "O", dphKV.ToString("0.00"))
            ' Advances the shared index so a later row appends after this element.
            pocetFA += 1

            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
        End Sub



#End Region

    End Class

End Namespace
