' Builds the C.1 rows of the XML export from a report row. For each detail, its VAT items are
' grouped by buyer VAT ID, document numbers, report date, unit, customs tariff, original invoice
' and VAT rate, and their base, tax and quantity are summed per group. Each group becomes one C1
' element under Transakcie. That element is addressed by the shared index pocetFA, which grows
' with every written row, so positions keep rising across details and across calls that share
' lXml.
#Region "Imports"
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
#End Region

Namespace EcoSun.Win.Pu

    Partial Public Class ExportToXmlDPH_KV_old
        Inherits ExportToXML


#Region "Riadok C.1"

        ''' <summary>
        ''' Naplni a doda dane do noveho riadka pre C.1
        ''' </summary>
        Private Sub NaplnC1(ByVal itemRiadok As tKontrolnyVykazRiadok)
            ' Declared outside the detail loop, so progress numbering continues across details.
            ' For example, if the first detail has 3 groups, the second detail starts at 4, while
            ' the total shown is that detail's own count.
            Dim counter As Integer
            For Each itemDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
                'add DPH ICO ramci KV PN
                Dim q = From dph In itemDetail.DphPolozky Group By dph.ICDPH, dph.CisloDokladu, dph.CisloKV, dph.DatumVykaz.Date, dph.MJ, dph.ColnySadzobnik, dph.CisloPovodnejFA, dph.DphSadzba Into dphg = Group
                Dim r = (From a In q Select a.ICDPH,
                  mj = a.MJ,
                  a.ColnySadzobnik,
                  a.CisloPovodnejFA,
                  a.CisloDokladu,
                  a.CisloKV,
                  a.DphSadzba,
                  DatumVykaz = a.Date,
                  ZakladVykaz = CDec(a.dphg.Sum(Function(x) x.ZakladVykaz)),
                  DphVykaz = CDec(a.dphg.Sum(Function(x) x.DphVykaz)),
                  Vydaj_mj = CDec(a.dphg.Sum(Function(x) x.Vydaj_mj))).ToList
                'add DSV ICO ramci KV PN
                Dim q2 = From dph In itemDetail.DphPolozky Group By dph.ICDPH, dph.CisloDokladu, dph.CisloKV, dph.DatumVykaz.Date, dph.MJ, dph.ColnySadzobnik, dph.CisloPovodnejFA, dph.DphSadzba Into dphg = Group
                ' The tax amount here is summed from DphKV, while the base and quantity come from
                ' the same fields as the query above.
                Dim r2 = (From a In q2 Select a.ICDPH,
                  mj = a.MJ,
                  a.ColnySadzobnik,
                  a.CisloPovodnejFA,
                  a.CisloDokladu,
                  a.CisloKV,
                  a.DphSadzba,
                  DatumVykaz = a.Date,
                  ZakladVykaz = CDec(a.dphg.Sum(Function(x) x.ZakladVykaz)),
                  DphVykaz = CDec(a.dphg.Sum(Function(x) x.DphKV)),
                  Vydaj_mj = CDec(a.dphg.Sum(Function(x) x.Vydaj_mj))).ToList

                AplikaciaWin.AktualizujProgress("Riadok C.1", String.Empty, r2.Count.ToString, -1, False, False)
                For Each vr In r2
                    counter += 1
                    AplikaciaWin.AktualizujProgress(String.Format("({0}/{1})  Doklad {2}", counter, r2.Count, vr.CisloKV), String.Empty, String.Empty, counter, CBool(vr.CisloKV.ToString), False)
                    ' This appends a new C1 element; the setters below find it by the same
                    ' pocetFA, so the index must not change until the row is complete.
                    lXml.AddElementByParentIndex("Transakcie", "C1", pocetFA)
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "Odb", vr.ICDPH)
                    ' When there is no CisloKV, FO is filled from CisloDokladu instead.
                    If vr.CisloKV Is Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "FO", CStr(vr.CisloDokladu))
                    Else
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "FO", vr.CisloKV)
                    End If
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "FP", vr.CisloPovodnejFA)
                    ' Amounts are written with two decimals, e.g. 1234.5 becomes "1234.50".
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "ZR", vr.ZakladVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "DR", vr.DphVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "TD", String.Empty)
                    ' TK, MJ and S are set only when the related object is present.
                    If vr.ColnySadzobnik IsNot Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "TK", vr.ColnySadzobnik.Kod)
                    End If
                    ' The quantity goes through CStr with no fixed format, unlike the amounts.
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "Mn", CStr(vr.Vydaj_mj))
                    If vr.mj IsNot Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "MJ", vr.mj.Kod)
                    End If
                    If vr.DphSadzba IsNot Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "S", CStr(vr.DphSadzba.Percento))
                    End If
                    ' Advancing the index keeps the next row from overwriting this one.
                    pocetFA += 1
                Next
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            Next

        End Sub

#End Region

    End Class

End Namespace
