' Writes the C2 transactions of a control-statement row into the XML export held in lXml. For each
' detail of the row, its VAT items are grouped and summed, and each group becomes one C2 element
' under Transakcie. A progress display is updated for every element. The pocetFA counter supplies
' the element indexes and is not reset here, so numbering continues from whatever value it holds
' on entry.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu

    Partial Public Class ExportToXmlDPH_KV_old
        Inherits ExportToXML

        ''' <summary>
        ''' iProgress is set to zero once per call, so it keeps counting across all details of the
        ''' row, while total is taken per detail.
        ''' </summary>
        Private Sub NaplnC2(ByVal itemRiadok As tKontrolnyVykazRiadok)
            Dim iProgress As Integer
            iProgress = 0
            For Each itemTkvDetail As tKontrolnyVykazDetail In itemRiadok.Detaily

                Dim dphgvyst = itemTkvDetail.DphPolozky.GroupBy(Function(dph) New With {Key dph.ICDPH, Key dph.CisloDokladu, Key dph.CisloKV, Key .Date = dph.DatumVykaz.Date, Key dph.MJ, Key dph.ColnySadzobnik, Key dph.CisloPovodnejFA, Key dph.DphSadzba},
                                                                Function(d, dphg) New With {d.ICDPH, d.CisloDokladu, d.CisloKV, d.Date, d.MJ, d.ColnySadzobnik, d.CisloPovodnejFA, d.DphSadzba, Key .dphg = dphg}).
                    Select(Function(d) New With {d.ICDPH, .mj = d.MJ, d.ColnySadzobnik, d.CisloPovodnejFA, d.CisloDokladu, d.CisloKV, d.DphSadzba, .DatumVykaz = d.Date, .ZakladVykaz = d.dphg.Sum(Function(x) x.ZakladVykaz), .DphVykaz = d.dphg.Sum(Function(x) x.DphVykaz), .Dph = d.dphg.Sum(Function(x) x.Dph)}).ToList


                ' Items fall into one group only when all eight keys match. The date key drops the
                ' time of day, so two items of 100 and 50 dated the same day at different hours
                ' give one group with ZakladVykaz 150. The reported VAT in this grouping is summed
                ' from DphKV.
                Dim dphgvst = itemTkvDetail.DphPolozky.GroupBy(Function(dph) New With {Key dph.ICDPH, Key dph.CisloDokladu, Key dph.CisloKV, Key .Date = dph.DatumVykaz.Date, Key dph.MJ, Key dph.ColnySadzobnik, Key dph.CisloPovodnejFA, Key dph.DphSadzba},
                                                               Function(d, dphg) New With {d.ICDPH, d.CisloDokladu, d.CisloKV, d.Date, d.MJ, d.ColnySadzobnik, d.CisloPovodnejFA, d.DphSadzba, Key .dphg = dphg}).
                  Select(Function(d) New With {d.ICDPH, .mj = d.MJ, d.ColnySadzobnik, d.CisloPovodnejFA, d.CisloDokladu, d.CisloKV, d.DphSadzba, .DatumVykaz = d.Date, .ZakladVykaz = d.dphg.Sum(Function(x) x.ZakladVykaz), .DphVykaz = d.dphg.Sum(Function(x) x.DphKV), .Dph = d.dphg.Sum(Function(x) x.Dph)}).ToList

                Dim total As Integer = dphgvst.Count()
                AplikaciaWin.AktualizujProgress("Riadok C.2", String.Empty, total.ToString(), -1, False, False)
                For Each dpfa In dphgvst

                    iProgress += 1
                    AplikaciaWin.AktualizujProgress(String.Format("Doklad {0}/{1}", iProgress, total), String.Empty, String.Empty, iProgress, False, False)

                    ' The new element gets index pocetFA, and the setters below address it by that
                    ' same index, so pocetFA must stay unchanged until all attributes are set.
                    lXml.AddElementByParentIndex("Transakcie", "C2", pocetFA)
                    lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "Dod", dpfa.ICDPH)
                    ' FO takes the control-statement number when one is present and falls back to
                    ' the document number otherwise.
                    If dpfa.CisloKV Is Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "FO", CStr(dpfa.CisloDokladu))
                    Else
                        lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "FO", dpfa.CisloKV)
                    End If

                    lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "FP", dpfa.CisloPovodnejFA)
                    ' Amounts are written with exactly two decimals, so 150 becomes 150.00; S
                    ' receives the rate's percentage.
                    lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "ZR", dpfa.ZakladVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "DR", dpfa.Dph.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "OR", dpfa.DphVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "S", CStr(dpfa.DphSadzba.Percento))
                    ' Advancing the counter after the attributes are set gives the next group a
                    ' fresh index instead of overwriting this element.
                    pocetFA += 1
                Next
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            Next
        End Sub

    End Class

End Namespace
