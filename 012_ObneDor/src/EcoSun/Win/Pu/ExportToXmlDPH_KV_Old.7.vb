' Fills the lXml document with header and transaction data for the statement in lKontrolnyVykaz,
' as a partial class that extends ExportToXML. NaplnD1 and NaplnD2 each take one statement row,
' collect its tDph items through GetVsetkyDphPolozky, total them per TypDph and add one D1 or D2
' element under Transakcie. Both use the shared pocetFA counter as the element index.
' DanovePriznanie2Xml2016 writes the Identifikacia and Obdobie values, calls
' DanovePriznanie2XmlRiadky for the rows, then saves the document and works out
' VyslednaCielovaCesta.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Partial Public Class ExportToXmlDPH_KV_old
        Inherits ExportToXML

        ''' <summary>
        ''' Adds one D1 element for the row. Only the Základná totals and the totals of type value
        ''' 200 reach the XML. Any type that is absent leaves its Decimal totals at zero, so the
        ''' attributes read "0.00".
        ''' </summary>
        Private Sub NaplnD1(itemRiadok As tKontrolnyVykazRiadok)

            Dim dphPolozky As XPCollectionSun(Of tDph) = Me.GetVsetkyDphPolozky(itemRiadok)

            ' The grouping serves only to find the distinct TypDph values. The sums below filter
            ' the whole dphPolozky collection again for each type.
            Dim dphGroup = dphPolozky.GroupBy(Function(dph As tDph)
                                                  Return dph.DphSadzba.TypDph
                                              End Function,
                                              Function(TypDph As eDphTyp, dphg As IEnumerable(Of tDph))
                                                  Return New With {Key TypDph, Key dphg}
                                              End Function)
            ' The count of distinct types sets the progress total, and the loop runs once per
            ' type.
            Dim dphGroupList = dphGroup.Select(Function(itemGroup) New With {Key itemGroup.TypDph}).ToList()

            Dim Dph24 As Decimal
            Dim Zaklad24 As Decimal

            Dim reverseDph24 As Decimal
            Dim reverseZaklad24 As Decimal

            Dim pocetDokladov As Integer = 0

            AplikaciaWin.AktualizujProgress("Riadok D.1", String.Empty, dphGroupList.Count.ToString(), -1, False, False)

            For Each itemKeyDoklad In dphGroupList
                pocetDokladov += 1

                AplikaciaWin.AktualizujProgress($"Doklad {pocetDokladov}/{dphGroupList.Count}", String.Empty, String.Empty, pocetDokladov, False, False)

                Dim dphItm = dphPolozky.Where(
                    Function(x) x.DphSadzba.TypDph = itemKeyDoklad.TypDph _
                   ).Sum(Function(x) x.DphVykaz)

                ' Each sum walks every item whose DphSadzba.TypDph equals the current key. The D
                ' attribute takes its value from DphKV, not from DphVykaz.
                Dim dphItmKV = dphPolozky.Where(
                    Function(x) x.DphSadzba.TypDph = itemKeyDoklad.TypDph _
                   ).Sum(Function(x) x.DphKV)

                Dim zakladItm = dphPolozky.Where(
                    Function(x) x.DphSadzba.TypDph = itemKeyDoklad.TypDph _
                   ).Sum(Function(x) x.ZakladVykaz)

                ' The two If blocks are separate tests of one key, so at most one of them fires
                ' per pass. Every other type is skipped.
                If itemKeyDoklad.TypDph = eDphTyp.Základná Then
                    Dph24 = dphItmKV
                    Zaklad24 = zakladItm
                End If
                If itemKeyDoklad.TypDph = 200 Then
                    reverseDph24 = dphItmKV
                    reverseZaklad24 = zakladItm
                End If
            Next
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            ' The element is placed at index pocetFA. The counter is raised after the attributes
            ' are set, so the next D1 or D2 gets a new index.
            lXml.AddElementByParentIndex("Transakcie", "D1", pocetFA)
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "Z", Zaklad24.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "D", Dph24.ToString("0.00"))
            ' Worked example: Základná items with ZakladVykaz 100 and 50 and DphKV 20 and 10 give
            ' Zaklad24 150 and Dph24 30. A type-200 item with base 40 and DphKV 8 then gives
            ' SumaObratov 8 + 40 + 30 + 150 = 228. This value is passed as a Decimal without the
            ' "0.00" format used for the others.
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "SumaObratov", (reverseDph24 + reverseZaklad24 + Dph24 + Zaklad24))
            ' ToString("0.00") always writes two decimals, and the separator follows the current
            ' culture.
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "ZZn", reverseZaklad24.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "DZn", reverseDph24.ToString("0.00"))
            pocetFA += 1

        End Sub

        ''' <summary>
        ''' Builds the D2 element in the same way as D1, but without SumaObratov.
        ''' </summary>
        Private Sub NaplnD2(itemRiadok As tKontrolnyVykazRiadok)

            Dim dphPolozky As XPCollectionSun(Of tDph) = Me.GetVsetkyDphPolozky(itemRiadok)

            Dim dphGroup = dphPolozky.GroupBy(Function(dph As tDph)
                                                  Return dph.DphSadzba.TypDph
                                              End Function,
                                              Function(TypDph As eDphTyp, dphg As IEnumerable(Of tDph))
                                                  Return New With {Key TypDph, Key dphg}
                                              End Function)
            Dim dphGroupList = dphGroup.Select(Function(itemGroup) New With {Key itemGroup.TypDph}).ToList()

            Dim Dph24 As Decimal
            Dim Zaklad24 As Decimal

            Dim reverseDph24 As Decimal
            Dim reverseZaklad24 As Decimal

            Dim pocetDokladov As Integer = 0

            AplikaciaWin.AktualizujProgress("Riadok D.2", String.Empty, dphGroupList.Count.ToString(), -1, False, False)

            For Each itemKeyDoklad In dphGroupList
                pocetDokladov += 1

                AplikaciaWin.AktualizujProgress($"Doklad {pocetDokladov}/{dphGroupList.Count}", String.Empty, String.Empty, pocetDokladov, False, False)

                Dim dphItm = dphPolozky.Where(
                    Function(x) x.DphSadzba.TypDph = itemKeyDoklad.TypDph _
                   ).Sum(Function(x) x.DphVykaz)

                Dim dphItmKV = dphPolozky.Where(
                    Function(x) x.DphSadzba.TypDph = itemKeyDoklad.TypDph _
                   ).Sum(Function(x) x.DphKV)

                Dim zakladItm = dphPolozky.Where(
                    Function(x) x.DphSadzba.TypDph = itemKeyDoklad.TypDph _
                   ).Sum(Function(x) x.ZakladVykaz)

                If itemKeyDoklad.TypDph = eDphTyp.Základná Then
                    Dph24 = dphItmKV
                    Zaklad24 = zakladItm
                End If
                If itemKeyDoklad.TypDph = 200 Then
                    reverseDph24 = dphItmKV
                    reverseZaklad24 = zakladItm
                End If

                ' Here pocetFA grows once per distinct type inside the loop. With a starting value
                ' of 0 and two types, the D2 element below lands at index 2.
                pocetFA += 1
            Next
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            ' The index used is the counter left after the loop. It is not incremented again after
            ' the element is added.
            lXml.AddElementByParentIndex("Transakcie", "D2", pocetFA)
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "Z", Zaklad24.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "D", Dph24.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "ZZn", reverseZaklad24.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "DZn", reverseDph24.ToString("0.00"))

        End Sub

        ''' <summary>
        ''' Flattens the tDph items of all details in the row into one collection bound to uow. A
        ''' row with no details yields an empty collection, and the callers then write only zero
        ''' totals.
        ''' </summary>
        Private Function GetVsetkyDphPolozky(itemRiadok As tKontrolnyVykazRiadok) As XPCollectionSun(Of tDph)
            Dim dphPolozky As New XPCollectionSun(Of tDph)(uow, False)

            For Each itemDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
                dphPolozky.AddRange(itemDetail.DphPolozky)
            Next

            Return dphPolozky
        End Function

        ''' <summary>
        ''' Writes the statement header into lXml and saves the document. It then sets
        ''' VyslednaCielovaCesta to the target file path, or to the marker "NeexistujeAdresar" when
        ''' no folder is known.
        ''' </summary>
        Friend Sub DanovePriznanie2Xml2016(lAke As Integer)


            ' A negative ChybaPriTvorbeXML ends the method at once, so neither XML content nor a
            ' path is produced.
            If ChybaPriTvorbeXML < 0 Then
                Return
            End If

            Dim nastaveniaEcoSun As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia

            Dim DanovyUradUher As tDanovyUrad = nastaveniaEcoSun.Global.VlastnaOrganizacia.DanovyUrad
            Dim VlastnaOrganizacia As tOrganizacia = nastaveniaEcoSun.Global.VlastnaOrganizacia

            Dim lIcDphPlatitela As String = VlastnaOrganizacia.ICDPH
            Dim dlzka As Integer = VlastnaOrganizacia.ICDPH.Length
            ' ICDPH must not be Nothing and must be at least two characters long. Otherwise the
            ' Length access or this Substring throws, and so does the Substring(0, 2) used for
            ' Stat.
            Dim lDruhZdrzania As String = VlastnaOrganizacia.ICDPH.Substring(2, dlzka - 2)
            Dim lParovanieDP As String

            lParovanieDP = String.Empty

            lXml.SetElementValueByParentIndex("Identifikacia", 0, "IcDphPlatitela", lIcDphPlatitela)

            ' Any StavDP other than these three leaves Druh unset.
            Select Case lKontrolnyVykaz.StavDP
                Case eKontrolnyVykazStav.Riadny
                    lXml.SetElementValueByParentIndex("Identifikacia", 0, "Druh", "R")
                Case eKontrolnyVykazStav.Opravný
                    lXml.SetElementValueByParentIndex("Identifikacia", 0, "Druh", "O")
                Case eKontrolnyVykazStav.Dodatočný
                    lXml.SetElementValueByParentIndex("Identifikacia", 0, "Druh", "D")
            End Select

            lXml.SetElementValueByParentIndex("Obdobie", 0, "Rok", lKontrolnyVykaz.Rok)

            ' A zero Mesiac or Kvartal is left out of Obdobie. If both are nonzero, both are
            ' written.
            If lKontrolnyVykaz.Mesiac = 0 Then
            Else
                lXml.SetElementValueByParentIndex("Obdobie", 0, "Mesiac", lKontrolnyVykaz.Mesiac)
            End If

            If lKontrolnyVykaz.Kvartal = 0 Then
            Else
                lXml.SetElementValueByParentIndex("Obdobie", 0, "Stvrtrok", lKontrolnyVykaz.Kvartal)
            End If

            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Nazov", VlastnaOrganizacia.Nazov)
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Stat", lIcDphPlatitela.Substring(0, 2))
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Obec", VlastnaOrganizacia.PostovaAdresa.Mesto)
            ' All spaces are removed from the postal code, so "811 01" becomes "81101".
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "PSC", VlastnaOrganizacia.PostovaAdresa.PSC.Replace(" ", ""))
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Ulica", VlastnaOrganizacia.PostovaAdresa.Ulica)
            ' The number is written as Supisne/Orientacne even when one part is empty.
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Cislo", VlastnaOrganizacia.PostovaAdresa.Supisne & "/" & VlastnaOrganizacia.PostovaAdresa.Orientacne)

            ' A missing phone or mail object writes an empty value instead of failing on Cislo.
            If VlastnaOrganizacia.Telefon Is Nothing Then
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Tel", String.Empty)
            Else
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Tel", VlastnaOrganizacia.Telefon.Cislo)
            End If

            If VlastnaOrganizacia.Mail Is Nothing Then
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Email", String.Empty)
            Else
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Email", VlastnaOrganizacia.Mail.Cislo)
            End If

            DanovePriznanie2XmlRiadky()

            ' Empty namespace attributes are removed before saving, so the saved file does not
            ' contain them.
            lXml.RemoveEmptyAttributesXmlns()

            lXml.SaveXML()

            Dim cestaNaulozenie As tDphVykaz
            ' A tDphVykaz whose VykazKV points to this statement must exist, or the next line
            ' fails on Nothing. The path is set only after SaveXML has been called.
            cestaNaulozenie = uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse("VykazKV.Oid=?", lKontrolnyVykaz.Oid))

            VyslednaCielovaCesta = cestaNaulozenie.CestaNaUlozenieDanPrehl

            Dim kvartal As String
            kvartal = String.Empty

            ' Month takes precedence over quarter. Mesiac 3 gives "_M03", and otherwise Kvartal 2
            ' gives "_Q2". With neither set, the name is just KvDPH_<Rok>.xml.
            If lKontrolnyVykaz.Mesiac <> 0 Then
                kvartal = "_M" & lKontrolnyVykaz.Mesiac.ToString("D2")
            Else
                If lKontrolnyVykaz.Kvartal <> 0 Then
                    kvartal = "_Q" & lKontrolnyVykaz.Kvartal.ToString
                Else
                    kvartal = String.Empty
                End If
            End If

            ' The folder of the tDphVykaz wins. Only when it is empty is the tax office's folder
            ' used. With no tax office, or one with an empty folder, the marker string is stored
            ' instead of a path.
            If VyslednaCielovaCesta = String.Empty Then
                If DanovyUradUher Is Nothing Then
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                Else
                    If DanovyUradUher.CestaNaUlozenieDanPrehl <> String.Empty Then
                        VyslednaCielovaCesta = DanovyUradUher.CestaNaUlozenieDanPrehl & "\KvDPH_" & lKontrolnyVykaz.Rok.ToString & kvartal & ".xml"
                    Else
                        VyslednaCielovaCesta = "NeexistujeAdresar"
                    End If
                End If
            Else
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\KvDPH_" & lKontrolnyVykaz.Rok.ToString & kvartal & ".xml"
            End If

        End Sub

    End Class
End Namespace
