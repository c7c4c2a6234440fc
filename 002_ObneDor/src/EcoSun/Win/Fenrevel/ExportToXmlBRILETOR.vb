' Turns a list of BRILETOR warehouse card rows into one of two reports and writes it to the file
' path given at construction. Spustit and SpustitTXT only reject Nothing and hand the list to a
' private export, which builds the whole text in a StringWriter and writes it with one StrToFile
' call at the end. Both exports read the own organisation's settings through the unit of work,
' update progress per row, and return False as soon as the shared cancel flag is set, clearing
' that flag first. The month of Obdobie decides which of the stav00 to stav12 balance fields are
' read.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    ''' <summary>
    ''' Builds the excise XML report and the text balance summary for one month from BRILETOR warehouse
    ''' card rows, writing either to the single file given at construction.
    ''' </summary>
    Public Class ExportToXmlBRILETOR

        Private ReadOnly ADE As AplikaciaDataEcosun
        ''' <summary>
        ''' Created once per instance from ADE; both exports reach the settings only through its
        ''' AplikaciaData.
        ''' </summary>
        Private ReadOnly Uow As UnitOfWorkEcoSun
        ''' <summary>
        ''' Each export writes its whole generated text to this path in a single call after the loop
        ''' finishes.
        ''' </summary>
        Private ReadOnly Subor As IO.FileInfo

        ''' <summary>
        ''' Gives the report year and month, and in the text header the end of the date range; its
        ''' Month selects the stav field read for every row.
        ''' </summary>
        Private Obdobie As Date
        ''' <summary>
        ''' Read only by the text export, where it is printed as the start of the receipt and issue
        ''' range.
        ''' </summary>
        Private ObdobieK As Date

        ''' <summary>
        ''' Only stores its arguments; no settings or card data are read until an export runs.
        ''' </summary>
        Sub New(ByVal pAplikaciaDataEcoSun As AplikaciaDataEcosun, ByVal pCesta As String, ByVal lobdobie As Date, ByVal lObdobieK As Date)
            ADE = pAplikaciaDataEcoSun
            Uow = New UnitOfWorkEcoSun(ADE)
            Subor = New IO.FileInfo(pCesta)

            Obdobie = lobdobie
            ObdobieK = lObdobieK
        End Sub

        ''' <summary>
        ''' The argument is passed on as List(Of KartaBRILETOR), so any other non-Nothing object fails
        ''' that conversion at runtime.
        ''' </summary>
        Function Spustit(ByVal oznacene1 As Object) As Boolean

            ' Only Nothing is rejected; an empty list goes through and produces a file holding
            ' just the header parts.
            If oznacene1 Is Nothing Then
                Info.Oznam("Žiadne skladové karty do XML pre BRILETOR.")
                Return False
            End If

            Return SpustitExport(oznacene1)

        End Function

        Function SpustitTXT(ByVal oznacene1 As Object) As Boolean

            ' Same guard as Spustit; an empty list yields a header, column titles and a SPOLU line
            ' of zeros.
            If oznacene1 Is Nothing Then
                Info.Oznam("Žiadne skladové karty do TXT pre BRILETOR.")
                Return False
            End If

            Return SpustitExportTXT(oznacene1)

        End Function

        Private Function SpustitExport(ByVal oznacene2 As List(Of KartaBRILETOR)) As Boolean

            ' Taken before the loop as the denominator of the progress text, so it also counts
            ' Nothing rows.
            Dim pocet As Integer = oznacene2.Count
            Dim ciselnik As Integer

            Dim n = Uow.AplikaciaData.Nastavenia

            Dim vystup = New IO.StringWriter

            vystup.WriteLine("<?xml version=""1.0"" encoding=""ISO-8859-1"" ?>")
            vystup.WriteLine("<VFPDataSet>")
            vystup.WriteLine($"{vbTab}<subjekt>")
            ' Integer values such as Obdobie.Year are converted to String when passed to the
            ' String parameter.
            PridajVystupRiadok(vystup, "evcislo", n.Global.VlastnaOrganizacia.BriletorCislo, 3)
            PridajVystupRiadok(vystup, "rok", Obdobie.Year, 3)
            PridajVystupRiadok(vystup, "mesiac", Obdobie.Month, 3)
            ' A missing Mail or Telefon object produces an empty element instead of an exception.
            PridajVystupRiadok(vystup, "email", If(n.Global.VlastnaOrganizacia.Mail Is Nothing, "", n.Global.VlastnaOrganizacia.Mail.Cislo), 3)
            PridajVystupRiadok(vystup, "telefon", If(n.Global.VlastnaOrganizacia.Telefon Is Nothing, "", n.Global.VlastnaOrganizacia.Telefon.Cislo), 3)
            vystup.WriteLine($"{vbTab}<typspravy>1</typspravy>")
            vystup.WriteLine($"{vbTab}</subjekt>")

            ' This block is written with empty child elements whatever the input contains.
            vystup.WriteLine($"{vbTab}<eankody>")
            vystup.WriteLine($"{vbTab}<eankod/>")
            vystup.WriteLine($"{vbTab}<nazovsbl/>")
            vystup.WriteLine($"{vbTab}<objemsbl/>")
            vystup.WriteLine($"{vbTab}<koncentracia/>")
            vystup.WriteLine($"{vbTab}</eankody>")

            AplikaciaWin.AktualizujProgress("BRILETOR XML", String.Empty, oznacene2.Count.ToString, -1, True, False)

            Dim stav As Decimal = 0
            ' Sorting by EAN, then Tpoh, then BriletorCislo keeps all turnover rows of one barcode
            ' together and in a stable order.
            For Each karta As KartaBRILETOR In oznacene2.OrderBy(Function(x) x.EANKarty).ThenBy(Function(x) x.Tpoh).ThenBy(Function(x) x.BriletorCislo)
                ' The counter advances before the Nothing check, so skipped rows still move the
                ' progress display forward.
                ciselnik += 1
                If karta Is Nothing Then Continue For
                AplikaciaWin.AktualizujProgress($"BRILETOR {ciselnik}/{pocet}", String.Empty, String.Empty, ciselnik, True, False)
                ' The flag is reset before returning so the next export does not stop at once; no
                ' file is written on this path.
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
                    Return False
                End If

                ' Date.Month is always 1 to 12, so every row overwrites stav; for example an
                ' Obdobie in March reads stav03.
                Select Case Obdobie.Month
                    Case 1
                        stav = karta.stav01
                    Case 2
                        stav = karta.stav02
                    Case 3
                        stav = karta.stav03
                    Case 4
                        stav = karta.stav04
                    Case 5
                        stav = karta.stav05
                    Case 6
                        stav = karta.stav06
                    Case 7
                        stav = karta.stav07
                    Case 8
                        stav = karta.stav08
                    Case 9
                        stav = karta.stav09
                    Case 10
                        stav = karta.stav10
                    Case 11
                        stav = karta.stav11
                    Case 12
                        stav = karta.stav12
                End Select

                ' A row is left out when receipt, issue and balance add up to zero, e.g. Prijem 0,
                ' Vydaj 0, stav03 0 in March.
                If (karta.Prijem + karta.Vydaj + stav) = 0 Then Continue For

                vystup.WriteLine($"{vbTab}{vbTab}<obraty>")
                PridajVystupRiadok(vystup, "eankod", karta.EANKarty, 3)
                PridajVystupRiadok(vystup, "evcisloop", karta.BriletorCislo, 3)
                ' Receipts give code 1, issues 2, 3 or 4 by BriletorForma, both movement kinds 6, and
                ' any other Tpoh the month balance as code 5.
                Select Case karta.Tpoh
                    Case eTpoh.BRILETOR_Prijem
                        PridajVystupRiadok(vystup, "typobratov", "1", 3)
                        PridajVystupRiadok(vystup, "pocetsbl", karta.Prijem.ToString, 3)
                    Case eTpoh.BRILETOR_Vydaj
                        ' A BriletorForma other than the three listed writes no typobratov
                        ' element, only pocetsbl.
                        Select Case karta.BriletorForma
                            Case eBRILETOR.Kladna
                                PridajVystupRiadok(vystup, "typobratov", "2", 3)
                            Case eBRILETOR.Chybna
                                PridajVystupRiadok(vystup, "typobratov", "3", 3)
                            Case eBRILETOR.Nepouzitelny
                                PridajVystupRiadok(vystup, "typobratov", "4", 3)
                        End Select
                        PridajVystupRiadok(vystup, "pocetsbl", karta.Vydaj.ToString, 3)
                    Case eTpoh.BeznyPohyb
                        PridajVystupRiadok(vystup, "typobratov", "6", 3)
                        ' The amount is receipts minus issues, so Prijem 10 and Vydaj 4 give 6.
                        PridajVystupRiadok(vystup, "pocetsbl", (karta.Prijem + (-1 * karta.Vydaj)).ToString, 3)
                    Case eTpoh.ZlyPohyb
                        PridajVystupRiadok(vystup, "typobratov", "6", 3)
                        ' Only the issue amount is used, negated, so Vydaj 3 gives -3.
                        PridajVystupRiadok(vystup, "pocetsbl", (-1 * karta.Vydaj).ToString, 3)
                    Case Else
                        PridajVystupRiadok(vystup, "typobratov", "5", 3)
                        PridajVystupRiadok(vystup, "pocetsbl", stav.ToString, 3)
                End Select
                vystup.WriteLine($"{vbTab}{vbTab}</obraty>")

            Next karta

            vystup.WriteLine("</VFPDataSet>")

            ' The same progress call as on the cancel path, made once the loop has finished.
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            ' The export's result is whatever StrToFile reports.
            Return Subory.StrToFile(vystup.ToString(), Subor.FullName, False, "")

        End Function

        Private Function SpustitExportTXT(ByVal oznacene2 As List(Of KartaBRILETOR)) As Boolean

            Dim pocet As Integer = oznacene2.Count
            Dim ciselnik As Integer

            Dim oznacene3 As List(Of KartaBRILETOR) = Nothing
            ' Rows with the same EAN and name merge into one new card with summed amounts and
            ' balances. Two rows for one EAN with Prijem 5 and 7 become one line with Prijem 12.
            ' The same EAN under two different names stays as two lines.
            oznacene3 = (From k In oznacene2
                         Group By EANKarty = k.EANKarty, NazovKarty = k.NazovKarty Into g = Group
                         Select New KartaBRILETOR With {
                            .EANKarty = EANKarty,
                            .NazovKarty = NazovKarty,
                            .Prijem = g.Sum(Function(x) x.Prijem),
                            .Vydaj = g.Sum(Function(x) x.Vydaj),
                            .stav00 = g.Sum(Function(x) x.stav00),
                            .stav01 = g.Sum(Function(x) x.stav01),
                            .stav02 = g.Sum(Function(x) x.stav02),
                            .stav03 = g.Sum(Function(x) x.stav03),
                            .stav04 = g.Sum(Function(x) x.stav04),
                            .stav05 = g.Sum(Function(x) x.stav05),
                            .stav06 = g.Sum(Function(x) x.stav06),
                            .stav07 = g.Sum(Function(x) x.stav07),
                            .stav08 = g.Sum(Function(x) x.stav08),
                            .stav09 = g.Sum(Function(x) x.stav09),
                            .stav10 = g.Sum(Function(x) x.stav10),
                            .stav11 = g.Sum(Function(x) x.stav11),
                            .stav12 = g.Sum(Function(x) x.stav12)
                }).ToList

            Dim n = Uow.AplikaciaData.Nastavenia

            Dim vystup = New IO.StringWriter

            vystup.WriteLine($"Spotrebiteľské balenie liehu: zostatky na skladových kartách")
            vystup.WriteLine($"Povolenie/oprávnenie:{n.Global.VlastnaOrganizacia.BriletorCislo} Rok:{Obdobie.Year}")
            ' ToShortDateString formats both dates with the current culture.
            vystup.WriteLine($"Príjem a výdaj od {ObdobieK.ToShortDateString} do {Obdobie.ToShortDateString}.")
            vystup.WriteLine("           Počiatočný stav     Príjem      Výdaj   Zostatok")
            vystup.WriteLine($"EAN        v mesiaci {Obdobie.Month}                            v mesiaci {Obdobie.Month}")
            vystup.WriteLine("---        ---------------     ------      -----   --------")

            AplikaciaWin.AktualizujProgress("BRILETOR TXT", String.Empty, oznacene2.Count.ToString, -1, True, False)

            Dim substav As Decimal = 0
            Dim poc As Decimal = 0
            Dim prijem As Decimal = 0
            Dim vydaj As Decimal = 0
            Dim konec As Decimal = 0
            Dim pocspolu As Decimal = 0
            Dim koncetext As String = ""
            Dim pocetext As String = ""
            Dim pchtext As String = ""
            Dim vytext As String = ""

            ' Progress counts grouped cards against pocet, the ungrouped row count, so 10 rows
            ' merged into 4 EANs finish at 4/10.
            For Each karta As KartaBRILETOR In oznacene3.OrderBy(Function(x) x.EANKarty)
                ciselnik = ciselnik + 1
                If karta Is Nothing Then Continue For
                AplikaciaWin.AktualizujProgress($"BRILETOR {ciselnik}/{pocet}", String.Empty, String.Empty, ciselnik, True, False)
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
                    Return False
                End If

                ' poc is the balance at the end of the previous month and substav the balance at
                ' the end of the chosen month. For January, poc comes from stav00.
                Select Case Obdobie.Month
                    Case 1
                        poc = karta.stav00
                        substav = karta.stav01
                    Case 2
                        poc = karta.stav01
                        substav = karta.stav02
                    Case 3
                        poc = karta.stav02
                        substav = karta.stav03
                    Case 4
                        poc = karta.stav03
                        substav = karta.stav04
                    Case 5
                        poc = karta.stav04
                        substav = karta.stav05
                    Case 6
                        poc = karta.stav05
                        substav = karta.stav06
                    Case 7
                        poc = karta.stav06
                        substav = karta.stav07
                    Case 8
                        poc = karta.stav07
                        substav = karta.stav08
                    Case 9
                        poc = karta.stav08
                        substav = karta.stav09
                    Case 10
                        poc = karta.stav09
                        substav = karta.stav10
                    Case 11
                        poc = karta.stav10
                        substav = karta.stav11
                    Case 12
                        poc = karta.stav11
                        substav = karta.stav12
                End Select

                If (0 And (karta.Prijem + karta.Vydaj + poc + substav) = 0) Then Continue For

                ' Zero values print as blank columns, while the SPOLU totals below always print,
                ' zero included.
                koncetext = If(substav = 0, "", substav.ToString)
                pocetext = If(poc = 0, "", poc.ToString)
                pchtext = If(karta.Prijem = 0, "", karta.Prijem.ToString)
                vytext = If(karta.Vydaj = 0, "", karta.Vydaj.ToString)
                ' PadRight does not cut an EAN longer than 14 characters, so such a line is
                ' shifted right against the column titles.
                vystup.WriteLine($"{karta.EANKarty.PadRight(14)}  {pocetext.PadLeft(10)} {pchtext.PadLeft(10)} {vytext.PadLeft(10)} {koncetext.PadLeft(10)}   {karta.NazovKarty}")

                ' Totals add the raw decimals, so they match the printed columns even where a zero
                ' was shown as blank.
                pocspolu = pocspolu + poc
                prijem = prijem + karta.Prijem
                vydaj = vydaj + karta.Vydaj
                konec = konec + substav

            Next karta

            vystup.WriteLine("                   ---------- ---------- ---------- ----------")
            vystup.WriteLine($"   SPOLU:          {pocspolu.ToString.PadLeft(10)} {prijem.ToString.PadLeft(10)} {vydaj.ToString.PadLeft(10)} {konec.ToString.PadLeft(10)}")

            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            Return Subory.StrToFile(vystup.ToString(), Subor.FullName, False, "")

        End Function

        ''' <summary>
        ''' Writes one element on its own line, indented by pPocetTAB tabs, after swapping
        ''' characters that would break the markup. The ampersand is replaced first, so later
        ''' replacements leave the " and " text alone. For example "A&amp;B &lt;x&gt;" becomes "A
        ''' and B  lt x gt ".
        ''' </summary>
        Private Sub PridajVystupRiadok(ByRef pVystup As IO.StringWriter, ByVal pTag As String, ByVal pHodnota As String, Optional pPocetTAB As Integer = 3)
            pHodnota.IfEmpty(String.Empty)
            pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ")
            pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{pHodnota}</{pTag}>")
        End Sub

    End Class

End Namespace
