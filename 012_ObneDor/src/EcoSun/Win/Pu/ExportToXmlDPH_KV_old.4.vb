' Builds one B32 element under Transakcie for each distinct ICDPH among the row's VAT items,
' filling in that supplier's summed amounts and reporting progress as it goes. Elements are
' written at the shared running index pocetFA, which this routine advances but never resets.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Security.Cryptography

Namespace EcoSun.Win.Pu
Partial Public Class ExportToXmlDPH_KV_old
  Inherits ExportToXML

#Region " Private Methods "

  ''' <summary>
  ''' Naplní Element B32
  ''' </summary>
  Private Sub NaplnB32(itemRiadok As tKontrolnyVykazRiadok)
    ''********************************************************
    Dim pos As Integer = 0

    Dim polozkyDph = GetVsetkyDphPolozky(itemRiadok)

    ''********************************************************
    ''Dodavatelia
    Dim dodavatelia = polozkyDph.GroupBy(Function(dph) dph.ICDPH,
                                         Function(ICDPH, d1) New With {ICDPH, .dphg = d1}).
                                         Select(Function(d1) New With {.icdph = d1.ICDPH}).ToList()

    GetFW.AktualizujProgress("Riadok B32", String.Empty, dodavatelia.Count.ToString)

    ' Grouping by ICDPH and keeping only the key yields each supplier once. Each supplier's sums
    ' rescan the whole item list, so the work grows with suppliers times items.
    For Each itemDodavatel In dodavatelia
      pos += 1
      GetFW.AktualizujProgress(String.Format("({0}/{1})  ICDPH {2}", pos, dodavatelia.Count, itemDodavatel.icdph), String.Empty, String.Empty, pos, CBool(itemDodavatel.icdph.ToString))

      ''Spracovanie dodavatela
      Dim SumaB32Z = (From x In polozkyDph Where x.ICDPH = itemDodavatel.icdph Select x.DphVykaz).Sum
      Dim SumaB32KV = (From x In polozkyDph Where x.ICDPH = itemDodavatel.icdph Select x.DphKV).Sum
      Dim SumaB32O = (From x In polozkyDph Where x.ICDPH = itemDodavatel.icdph Select x.Dph).Sum
      Dim SumaB32D = (From x In polozkyDph Where x.ICDPH = itemDodavatel.icdph Select x.ZakladVykaz).Sum

      ' With pocetFA at 5 and three suppliers, elements land at indexes 5, 6 and 7, and pocetFA
      ' ends at 8.
      lXml.AddElementByParentIndex("Transakcie", "B32", pocetFA)
      lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Dod", itemDodavatel.icdph)
      ' Z takes the summed ZakladVykaz, D the summed Dph and O the summed DphKV, each formatted to
      ' two decimals.
      lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Z", SumaB32D.ToString("0.00"))
      lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "D", SumaB32O.ToString("0.00"))
      lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "O", SumaB32KV.ToString("0.00"))

      pocetFA += 1
    Next


    GetFW.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
  End Sub


#End Region

End Class
End Namespace
