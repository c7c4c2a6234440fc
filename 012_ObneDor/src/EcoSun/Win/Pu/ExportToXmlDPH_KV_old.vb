' Builds an XML export of a tKontrolnyVykaz on top of the ExportToXML base. RozhodniAkyXml keeps
' the source object in a field, chooses file and schema names by report type and initializes the
' base before writing. DanovePriznanie2XmlRiadky then goes through the report rows in sorted order
' and passes each known row code to its own filler. NaplnA1 groups the items of each detail and
' adds one A1 element per group, indexed by the shared pocetFA counter. RozhodniAkyXml must run
' first, because the row methods read the report it stores.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Partial Public Class ExportToXmlDPH_KV_old
        Inherits ExportToXML

        ''' <summary>
        ''' Passed as the directory argument to InicializujParametre for every supported report
        ''' type.
        ''' </summary>
        Private tempUserDirectory As String

        ''' <summary>
        ''' Set only by RozhodniAkyXml and read by DanovePriznanie2XmlRiadky, so the row export
        ''' depends on that call having run first.
        ''' </summary>
        Private lKontrolnyVykaz As tKontrolnyVykaz

        ''' <summary>
        ''' Running index of the next A1 element under Transakcie; it grows across all details of
        ''' the row and is reset to zero at the start of each row pass.
        ''' </summary>
        Private pocetFA As Integer

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
        End Sub

        Public Sub RozhodniAkyXml(ByVal lAke As Integer, lNeprepisuj As Boolean)
            ' Without a source object nothing is initialized or written.
            If Me.sourceObject Is Nothing Then Return
            lKontrolnyVykaz = CType(sourceObject, tKontrolnyVykaz)

            Dim DavkaId As String = String.Empty
            Dim DavkaId1 As String = String.Empty
            ' The 2014, 2016 and 2016v3 types all use the same DPHKontrolnyVykaz2016 xml/xsd names
            ' and the same 2016 writer.
            Select Case lKontrolnyVykaz.Definicia.TypVykazu
                Case eTypKontrolnyVykaz.KontrolnyVyk2014
                    DavkaId1 = "DPHKontrolnyVykaz2016"
                    Me.InicializujParametre("DPHDP", tempUserDirectory, DavkaId1 & ".xml", DavkaId1 & ".xsd", DavkaId1 & ".xml", DavkaId1 & ".xsd", lAke, lNeprepisuj)
                    Me.DanovePriznanie2Xml2016(lAke)


                Case eTypKontrolnyVykaz.KontrolnyVyk2016, eTypKontrolnyVykaz.KontrolnyVyk2016v3
                    DavkaId1 = "DPHKontrolnyVykaz2016"
                    Me.InicializujParametre("DPHDP", tempUserDirectory, DavkaId1 & ".xml", DavkaId1 & ".xsd", DavkaId1 & ".xml", DavkaId1 & ".xsd", lAke, lNeprepisuj)
                    Me.DanovePriznanie2Xml2016(lAke)

                ' Any other report type returns without initializing the base, so no file is
                ' produced.
                Case Else
                    Return
            End Select
        End Sub


        Protected Friend Sub DanovePriznanie2XmlRiadky()
            Dim DavkaId As String = String.Empty
            ' Element indices restart at zero, so a second pass does not continue the numbering of
            ' the first.
            pocetFA = 0

            Dim sorting As New SortingCollection()
            ' Sorting by row code makes rows be written in code order, whatever order the
            ' collection had before.
            sorting.Add(New SortProperty("Definicia.Riadok", DevExpress.Xpo.DB.SortingDirection.Ascending))
            lKontrolnyVykaz.Riadky.Sorting = sorting

            For Each xItem As tKontrolnyVykazRiadok In lKontrolnyVykaz.Riadky
                Dim itemRiadok As tKontrolnyVykazRiadok = DirectCast(xItem, tKontrolnyVykazRiadok)
                ' Row codes not listed here are skipped silently.
                Select Case xItem.Definicia.Riadok
                    Case "A.1"
                        NaplnA1(itemRiadok)
                    Case "A.2"
                        NaplnA2(itemRiadok)
                    Case "B.1"
                        NaplnB1(itemRiadok)
                    Case "B.2"
                        NaplnB2(itemRiadok)
                    Case "B.3"
                        NaplnB3(itemRiadok)
                    Case "B31"
                        NaplnB31(itemRiadok)
                    Case "B32"
                        NaplnB32(itemRiadok)
                    Case "C.1"
                        NaplnC1(itemRiadok)
                    Case "C.2"
                        NaplnC2(itemRiadok)
                    Case "D.1"
                        NaplnD1(itemRiadok)
                    Case "D.2"
                        NaplnD2(itemRiadok)

                End Select
            Next
        End Sub

        Private Sub NaplnA1(ByVal itemRiadok As tKontrolnyVykazRiadok)
            Dim pocitadlo As Integer = 0
            For Each itemVykaz As tKontrolnyVykazDetail In itemRiadok.Detaily
                ' Items that share buyer, document, KV number, calendar day and rate merge into
                ' one entry. Times of day are dropped, so two items with bases 100.00 and 50.50 on
                ' the same day give one entry with Z="150.50".
                Dim lList = (From dph In itemVykaz.DphPolozky
                            Group By dph.ICDPH, dph.CisloDokladu, dph.CisloKV, dph.DatumVykaz.Date, dph.DphSadzba
                                Into dphg = Group
                             Select ICDPH, CisloDokladu, CisloKV, DphSadzba, DatumVykaz = [Date],
                                    ZakladVykaz = dphg.Sum(Function(x) x.ZakladVykaz),
                                    DphVykaz = dphg.Sum(Function(x) x.DphVykaz)).ToList()
                Dim lList1 = (From dph In itemVykaz.DphPolozky
                                Group By dph.ICDPH, dph.CisloDokladu, dph.CisloKV, dph.DatumVykaz.Date, dph.DphSadzba
                                    Into dphg = Group
                                 Select ICDPH, CisloDokladu, CisloKV, DphSadzba, DatumVykaz = [Date],
                                        ZakladVykaz = dphg.Sum(Function(x) x.ZakladVykaz),
                                        DphVykaz = dphg.Sum(Function(x) x.DphKV)).ToList()

                ' Reports the number of groups for this detail before the per-group progress
                ' updates.
                AplikaciaWin.AktualizujProgress("Riadok A.1", String.Empty, lList.Count.ToString, -1, False, False)
                For Each lPolozka In lList
                    pocitadlo += 1
                    AplikaciaWin.AktualizujProgress($"({pocitadlo}/{lList.Count})  Doklad {If(lPolozka.CisloKV, "")}", String.Empty, String.Empty, pocitadlo, False, False)
                    lXml.AddElementByParentIndex("Transakcie", "A1", pocetFA)
                    lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Odb", lPolozka.ICDPH)
                    ' F takes CisloKV when it is set and falls back to CisloDokladu otherwise.
                    If lPolozka.CisloKV Is Nothing Then
                        lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "F", lPolozka.CisloDokladu)
                    Else
                        lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "F", If(lPolozka.CisloKV, ""))
                    End If
                    ' The date is written as yyyy-MM-dd, and amounts are rounded to two decimals.
                    lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Den", lPolozka.DatumVykaz.ToString("yyyy-MM-dd"))
                    lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Z", lPolozka.ZakladVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "D", lPolozka.DphVykaz.ToString("0.00"))
                    lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "S", lPolozka.DphSadzba.Percento)
                    pocetFA += 1
                Next
                ' Sends the closing progress update after every group of this detail is written.
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            Next

        End Sub

    End Class
End Namespace
