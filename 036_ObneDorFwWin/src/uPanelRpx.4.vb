' Exports the report shown in this panel to PDF, RTF, XLSX, HTML or PNG files, then either e-mails
' them or opens them locally, and records an e-mail or print event on each business object
' involved. ExportSend chooses the output folder and builds one file per report group, or one file
' for the whole document. It hands each file to UrobExportReportu, which writes the format and
' appends the extension to the caller's path. najdiVListe merges files going to the same recipient
' into one item before the send or open loop runs. robDuplikat is a separate path: it renders
' every page to a JPEG, places each image twice on a two-up page and previews the merged result,
' then deletes the temporary images.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI
Partial Public Class uPanelRpx
    Inherits System.Windows.Forms.UserControl

    Implements IPanelRozlozenia


    ''' <summary>
    ''' A Nothing export descriptor is ignored. editRtf is passed through to the mail sender
    ''' unchanged.
    ''' </summary>
    Private Sub ExportSend(lTypExportuRpt As TypExportuRpt, editRtf As Boolean)
        If lTypExportuRpt Is Nothing Then
            Exit Sub
        End If

        ZatvorInfoWind()

        Dim lrpt As rptData = Nothing

        If Not NemamReport Then
            If ReportSun IsNot Nothing Then
                lrpt = ReportSun
            End If
        End If

        Dim CestaReportRadEmail As String = ""

        ' Parameters come from the displayed report when there is one, otherwise from the
        ' remembered parameter object. Either may be Nothing, so every access below uses ?.
        Dim lReportParObj = If(lrpt?.oReportParObj, oMemoryParametreRpt?.oReportParObj)

        ' A fixed PDF folder is used only when it is set and the export must not be opened
        ' afterwards; the folder is created if it is missing. Otherwise the user's report folder
        ' is used.
        If (Not String.IsNullOrEmpty(lReportParObj?.CestaPreGenerovaniePDF) AndAlso lReportParObj?.NeotvaratExportTlace) Then
            CestaReportRadEmail = lReportParObj?.CestaPreGenerovaniePDF
            Subory.AdresarKontrolaVytvor(CestaReportRadEmail, True)
        Else
            CestaReportRadEmail = oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy
        End If

        ' With no usable folder the method ends silently, without the "cancelled" warning shown
        ' for an empty result.
        If String.IsNullOrEmpty(CestaReportRadEmail) OrElse Not IO.Directory.Exists(CestaReportRadEmail) Then
            Exit Sub
        End If

        Dim oGroupsReports As GroupsReports = Nothing
        Dim RsID As Integer = 0
        Dim MailsNeposlane As Boolean = False
        Dim NazovSuboru As String = ""
        Dim SubjektNeposlany As Boolean = False
        Dim CestaSuboru As String = ""
        Dim PocetStran As Integer = 1
        Dim ListPomExport As New List(Of ExportTlacObj)
        Dim Rozsah As String = ""
        Dim Pocstran As Integer = 0
        Dim NamePage = ""
        Dim AtrUdalostZaznamu As String = String.Empty
        ' Grouped path: one file per distinct group and its page range. The Else path exports the
        ' whole document in PrintControl1 as a single file.
        If Not NemamReport AndAlso lrpt IsNot Nothing AndAlso lrpt.Groups IsNot Nothing AndAlso lrpt.Groups.Count > 0 Then
            ' The identity Select plus Distinct keeps each group instance once, in report order.
            Dim ZoznamVybran = lrpt.Groups.Cast(Of GroupsReports)().Select(Function(g) g).Distinct.ToList

            ' This applies only to Welbenex, when e-mailing, and only if the first group is an
            ' invoice. Unapproved groups are dropped and their numbers are listed in a warning. If
            ' every group is unapproved, nothing is exported and the "cancelled" warning follows.
            If oAplikaciaData.SpolocneAppData.Welbenex Then
                'V Welbenex nie je možné poslať neschválenú faktúru na email
                If ZoznamVybran IsNot Nothing AndAlso ZoznamVybran.Count > 0 AndAlso ZoznamVybran(0).TypDokladu = eUdalostZaznamuTyp.Faktura AndAlso lTypExportuRpt.SendEmail Then
                    ZoznamVybran = lrpt.Groups.Cast(Of GroupsReports)().Select(Function(g) g).Where(Function(g) g.Schvaleny).Distinct.ToList
                    Dim Zoznamneschval = lrpt.Groups.Cast(Of GroupsReports)().Where(Function(g) Not g.Schvaleny).Select(Function(g) g.CisloDokladu).Distinct.ToList
                    ' strCisla collects the unapproved document numbers separated by spaces, and
                    ' the message is worded for one or for several documents.
                    Dim strCisla As String = ""
                    For Each sFaktura In Zoznamneschval
                        strCisla = strCisla & " " & sFaktura
                    Next
                    If Zoznamneschval.Count = 1 Then
                        Info.Zakaz("Faktúru s číslom " & strCisla & " nie je možné odoslať, nie je schválená.")
                    End If
                    If Zoznamneschval.Count > 1 Then
                        Info.Zakaz("Faktúry s číslami: " & strCisla & " nie je možné odoslať, nie sú schválené.")
                    End If
                End If
            End If

            PocetStran = ZoznamVybran.Count
            For j As Integer = 0 To PocetStran - 1
                SubjektNeposlany = False
                oGroupsReports = ZoznamVybran(j)
                ' CestaReportRadEmail is expected to end in a backslash, because the file name is
                ' appended directly. UrobExportReportu later adds the extension to CestaSuboru
                ' through ByRef.
                NazovSuboru = DajNazovPreSubor(lrpt, oGroupsReports, Nothing)
                CestaSuboru = CestaReportRadEmail & NazovSuboru
                ' StartPageIndex and EndPageIndex are zero-based, while the export range is
                ' one-based. For example, start 2 and end 4 give Pocstran 2 and range "3-5"; start
                ' and end both 2 give "3".
                Pocstran = oGroupsReports.EndPageIndex - oGroupsReports.StartPageIndex
                If Pocstran = 0 Then
                    Rozsah = (oGroupsReports.StartPageIndex + 1).ToString
                Else
                    Rozsah = (oGroupsReports.StartPageIndex + 1).ToString & "-" & (oGroupsReports.EndPageIndex + 1).ToString
                End If

                Try
                    UrobExportReportu(lTypExportuRpt, lrpt.PrintingSystem, CestaSuboru, Rozsah, True, Pocstran)

                    ' Runs after the export, so CestaSuboru already carries the ".pdf" extension
                    ' when attachments are merged into the file.
                    If lTypExportuRpt.TypExportTo = TypExportuRpt.eTypExportType.Pdf Then
                        lrpt.PripojPdfPrilohy(oGroupsReports.Objekt, CestaSuboru)
                    End If
                Catch ex As Exception
                    GlobalDataError.WriteErrorLog(ex, "ExportSend", oAplikaciaData)
                    ' A failed export is logged, but the item is still added below with its
                    ' failure flag set, so it still goes through the send or open loop.
                    SubjektNeposlany = True
                End Try
                ' Goes through najdiVListe, so groups with the same e-mail and organization end up
                ' in one ExportTlacObj holding several files.
                najdiVListe(ListPomExport, New ExportTlacObj(oGroupsReports, New IO.FileInfo(CestaSuboru), SubjektNeposlany))
            Next
        Else
            ' With no caller-supplied group, an empty one is created so NamePage and the event
            ' object can be stored on it.
            If lTypExportuRpt.oGroupsReports Is Nothing Then
                lTypExportuRpt.oGroupsReports = New GroupsReports
            End If

            ' A directory given on the descriptor overrides the folder chosen above; AddBs makes
            ' sure the path can be joined with the file name.
            If Not String.IsNullOrEmpty(lTypExportuRpt.Adresar) Then
                CestaReportRadEmail = Retazce.AddBs(lTypExportuRpt.Adresar)
            End If

            NazovSuboru = DajNazovPreSubor(lrpt, Nothing, lTypExportuRpt)

            CestaSuboru = CestaReportRadEmail & NazovSuboru

            lTypExportuRpt.oGroupsReports.NamePage = NazovSuboru
            oGroupsReports = lTypExportuRpt.oGroupsReports
            ' The first XPObjectObneDor in the data source stands in as the group's object, so
            ' send or print events can still be recorded against it.
            If oGroupsReports.Objekt Is Nothing AndAlso lrpt IsNot Nothing Then
                Dim xpObjektSample As XPObjectObneDor = Nothing
                Dim enumerableSource = TryCast(lrpt.DataSource, Collections.IEnumerable)
                If enumerableSource IsNot Nothing Then
                    For Each itm As Object In enumerableSource
                        xpObjektSample = TryCast(itm, XPObjectObneDor)
                        If xpObjektSample IsNot Nothing Then
                            Exit For
                        End If
                    Next
                End If
                If xpObjektSample IsNot Nothing Then
                    oGroupsReports.Objekt = xpObjektSample
                    oGroupsReports.TypObjektu = xpObjektSample.GetType
                    oGroupsReports.Oid = xpObjektSample.Oid.ToString
                End If
            End If

            Try
                ' An empty range with zGrupy False exports every page of the print control's
                ' document.
                UrobExportReportu(lTypExportuRpt, PrintControl1.PrintingSystem, CestaSuboru, "", False, 0)
                If lTypExportuRpt.TypExportTo = TypExportuRpt.eTypExportType.Pdf Then
                    lrpt?.PripojPdfPrilohy(oGroupsReports.Objekt, CestaSuboru)
                End If
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, "ExportSend", oAplikaciaData)
                SubjektNeposlany = True
            End Try
            najdiVListe(ListPomExport, New ExportTlacObj(oGroupsReports, New IO.FileInfo(CestaSuboru), SubjektNeposlany))
        End If
        ' Each entry is one mail or one set of files to open, after merging by recipient.
        Dim PocetMailovNaPosl As Integer = ListPomExport.Count

        Dim posliOknoEmail As Boolean = False
        Dim IndexMailu As Integer = 1
        Dim TextPocetMailov As String = ""

        If PocetMailovNaPosl > 0 Then
            ' Hands the exported list to the caller-side overview object; the same flag also stops
            ' files from being opened after export below.
            If lTypExportuRpt.ParametrezVonka Then
                oReportPrehladBase.ListExportovanychSuborov = ListPomExport
            End If

            If lTypExportuRpt.SendEmail Then
                If PocetMailovNaPosl > 1 Then
                    ' A progress and result list is created only for bulk e-mailing.
                    oInfoList = New InfoList(oAplikaciaWin)
                End If
            End If

            posliOknoEmail = False
            ' A single mail always shows the mail window. For bulk sending, the user setting
            ' decides whether every mail window is skipped.
            If PocetMailovNaPosl = 1 Then
                posliOknoEmail = True
            Else
                If oAplikaciaData.NastaveniaFw.Uzivatel.NeotvaraEamilPrihromadPosielani Then
                    posliOknoEmail = False
                Else
                    posliOknoEmail = True
                End If
            End If

            Dim lPosliatPrilohu As Boolean = False
            For Each Mail In ListPomExport
                If lTypExportuRpt.SendEmail Then
                    TextPocetMailov = ""
                    If PocetMailovNaPosl > 1 Then
                        ' Shows a position such as "2 / 5" during bulk sending, and nothing for a
                        ' single mail.
                        TextPocetMailov = String.Format("{0} / {1}", IndexMailu, PocetMailovNaPosl)
                    End If

                    If oMemoryParametreRpt?.oReportParObj IsNot Nothing AndAlso oMemoryParametreRpt.oReportParObj.PribalitAjPrilohyKariet Then
                        lPosliatPrilohu = True
                    End If

                    ' AtrUdalostZaznamu is passed ByRef-style into the sender and then stored on
                    ' the events. A False result counts as an unsent mail in RsID.
                    Dim lposliEmail = oAplikaciaWin.SpolocneAppWin.posliSubor(Mail, posliOknoEmail, oInfoList, TextPocetMailov, editRtf, AtrUdalostZaznamu, lPosliatPrilohu)
                    If lposliEmail Then
                        ' After merging, a mail can list the same object more than once, so
                        ' objects are deduplicated here to create one Email event per object.
                        Dim listOfObjekty As New List(Of XPObjectObneDor)
                        ' extrakcia objektov v liste popisov na udalost (moze obsahovat viacnasobne rovnake objekty)
                        For Each popOb As XPObjectObneDor In Mail.XpObjekty
                            If Not listOfObjekty.Contains(popOb) Then
                                listOfObjekty.Add(popOb)
                            End If
                        Next
                        ' vytvorenie udalosti pre odoslanie
                        For Each objekt As XPObjectObneDor In listOfObjekty
                            If objekt IsNot Nothing Then
                                objekt.VyrobUdalost(eUdalostZaznamu.Email, Mail.oGroupsReports.TypDokladu, AtrUdalostZaznamu)
                            End If
                            ' A log entry is written once for each distinct object in the mail.
                            ' The record count is read inside Try, and 0 is used if the collection
                            ' throws.
                            If ReportSun?.XpCollectionSun1 IsNot Nothing Then
                                Dim PocetZaznamov As Integer
                                Try
                                    PocetZaznamov = ReportSun.XpCollectionSun1.Count
                                Catch ex As Exception
                                    PocetZaznamov = 0
                                End Try
                                DataSpolFun.ZapisLog(oAplikaciaData, "Tlač", ReportSun?.XpCollectionSun1?.GetObjectClassInfo()?.ClassType?.Name,
                                         $"Tlač do mailu ({GetReportName()}, {PocetZaznamov.ToString} záznamov))", "", Nothing)
                            End If
                        Next
                    Else
                        RsID = RsID + 1
                    End If
                Else
                    If Not lTypExportuRpt.ParametrezVonka Then
                        ' If there is no report, or its flag is unset, lOtvaratPoExporte is
                        ' Nothing or False, so the files are opened, unless the user setting
                        ' forbids it.
                        Dim lOtvaratPoExporte = If(lrpt Is Nothing, Nothing, lrpt.oReportParObj?.NeotvaratExportTlace)
                        Dim pomOtvaratPoExporte As Boolean
                        If lOtvaratPoExporte Then
                            pomOtvaratPoExporte = False
                        Else
                            pomOtvaratPoExporte = True
                        End If

                        If Not oAplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte AndAlso pomOtvaratPoExporte Then
                            For Each loSubor As IO.FileInfo In Mail.Subory
                                ' Files whose full path contains this fixed name are never opened
                                ' automatically.
                                If Not loSubor.FullName.Contains("Krabicový dodací list") Then
                                    otvorSubor(loSubor)
                                End If
                            Next
                        End If
                    End If

                    ' Print events are created for every non-Nothing object in the list, repeats
                    ' included, and no deduplication is done on this path.
                    For Each objekt As XPObjectObneDor In Mail.XpObjekty
                        If objekt Is Nothing Then
                            Continue For
                        End If
                        objekt.VyrobUdalost(eUdalostZaznamu.Tlac, Mail.oGroupsReports.TypDokladu, AtrUdalostZaznamu)
                    Next

                    If ReportSun?.XpCollectionSun1 IsNot Nothing Then
                        Dim PocetZaznamov As Integer
                        Try
                            PocetZaznamov = ReportSun.XpCollectionSun1.Count
                        Catch ex As Exception
                            PocetZaznamov = 0
                        End Try
                        DataSpolFun.ZapisLog(oAplikaciaData, "Tlač", ReportSun?.XpCollectionSun1?.GetObjectClassInfo()?.ClassType?.Name,
                                 $"Tlač - export ({GetReportName()}, {PocetZaznamov.ToString} záznamov)", "", Nothing)
                    End If
                End If
                IndexMailu += 1
            Next

            ' If no mail failed, the progress window is closed. Otherwise a line with the unsent
            ' count is added and the list is shown modally.
            If oInfoList IsNot Nothing Then
                If RsID = 0 Then
                    ZatvorInfoWind()
                Else
                    oInfoList.PridajRiadok(My.Resources.Počet_neposlaných & RsID.ToString, "", EnumObrazok.Prazdny)
                    oInfoList.ZobrazFilter(EnumObrazok.Prazdny)
                    oInfoList.ShowDialogWindow()
                End If
            End If
        Else
            ' Reached when no file was produced at all, for example when every group was filtered
            ' out.
            Info.Vystraha(My.Resources.Voľba_zrušená)
        End If
    End Sub

    ''' <summary>
    ''' Returns the display name, falls back to Name when that is empty, and returns "" when no
    ''' report is loaded.
    ''' </summary>
    Private Function GetReportName() As String
        If ReportSun Is Nothing Then
            Return ""
        End If

        If ReportSun.DisplayName.IsEmpty Then
            Return ReportSun?.Name
        End If

        Return ReportSun?.DisplayName
    End Function

    ''' <summary>
    ''' Merges loExporTlacObj into an existing entry with the same trimmed e-mail and the same
    ''' organization Oid. It adds the new item's first file, first object and page name to that
    ''' entry; if no entry matches, the item is appended as a new one. Items without a group are
    ''' never merged.
    ''' </summary>
    Private Sub najdiVListe(listZozn As List(Of ExportTlacObj), loExporTlacObj As ExportTlacObj)
        Dim Nasiel As Boolean = False
        For Each loDotaz As ExportTlacObj In listZozn
            If loDotaz.oGroupsReports IsNot Nothing AndAlso loExporTlacObj.oGroupsReports IsNot Nothing Then
                If RovnajuSaMaily(loDotaz.oGroupsReports.Email, loExporTlacObj.oGroupsReports.Email) AndAlso loDotaz.oGroupsReports.OidOrganizacie.Equals(loExporTlacObj.oGroupsReports.OidOrganizacie) Then
                    Nasiel = True
                    loDotaz.Subory.Add(loExporTlacObj.Subory(0))
                    loDotaz.XpObjekty.Add(loExporTlacObj.XpObjekty(0))
                    loDotaz.ListPopisov.Add(loExporTlacObj.oGroupsReports.NamePage)
                    loExporTlacObj = Nothing
                    Exit For
                End If
            End If
        Next
        If Not Nasiel Then
            listZozn.Add(loExporTlacObj)
        End If
    End Sub

    Private Function RovnajuSaMaily(pMail1 As String, pMail2 As String) As Boolean
        Dim lMail1 As String = If(pMail1, String.Empty)
        Dim lMail2 As String = If(pMail2, String.Empty)
        Return lMail1.Trim.Equals(lMail2.Trim)
    End Function

    ''' <summary>
    ''' lCestaSuboru is ByRef: each format appends its extension, and the caller uses the extended
    ''' path afterwards. An empty lrozsah exports all pages. A format not listed here writes nothing
    ''' and leaves the path unchanged.
    ''' </summary>
    Private Sub UrobExportReportu(lTypExportuRpt As TypExportuRpt, pomLink As PrintingSystemBase, ByRef lCestaSuboru As String, lrozsah As String, zGrupy As Boolean, lpocstran As Integer)
        Select Case lTypExportuRpt.TypExportTo
            Case TypExportuRpt.eTypExportType.Pdf
                lCestaSuboru = lCestaSuboru & ".pdf"
                Dim lpdfOptions As New DevExpress.XtraPrinting.PdfExportOptions
                lpdfOptions.ShowPrintDialogOnOpen = False
                ' PDF output allows changes except extracting pages and allows no printing. The
                ' file is signed only after it has been written, because signing works on the file
                ' on disk.
                lpdfOptions.PasswordSecurityOptions.PermissionsOptions.ChangingPermissions = DevExpress.XtraPrinting.ChangingPermissions.AnyExceptExtractingPages
                lpdfOptions.PasswordSecurityOptions.PermissionsOptions.PrintingPermissions = PrintingPermissions.None
                lpdfOptions.PageRange = lrozsah
                ' Cyralio needs PDF/A-2b output.
                If oAplikaciaData.SpolocneAppData.Cyralio Then
                    lpdfOptions.PdfACompatibility = PdfACompatibility.PdfA2b
                End If
                pomLink.ExportToPdf(lCestaSuboru, lpdfOptions)
                SpolFun.PodpisPdfCertifikatom(lCestaSuboru, oAplikaciaData)

            Case TypExportuRpt.eTypExportType.Rtf
                Dim lRtfOptions As New RtfExportOptions
                lRtfOptions.PageRange = lrozsah
                lCestaSuboru = lCestaSuboru & ".rtf"
                pomLink.ExportToRtf(lCestaSuboru, lRtfOptions)

            Case TypExportuRpt.eTypExportType.Xlsx
                lCestaSuboru = lCestaSuboru & ".xlsx"
                Dim lXLSXOptions As New XlsxExportOptions
                ' Both branches export a single file; only grouped exports restrict it to the
                ' group's page range.
                If zGrupy Then
                    lXLSXOptions.ExportMode = XlsxExportMode.SingleFile
                    lXLSXOptions.PageRange = lrozsah
                Else
                    lXLSXOptions.ExportMode = XlsxExportMode.SingleFile
                End If
                lXLSXOptions.TextExportMode = TextExportMode.Value
                lXLSXOptions.ExportHyperlinks = True
                lXLSXOptions.ShowGridLines = False
                lXLSXOptions.SheetName = My.Resources.Strana
                lXLSXOptions.RawDataMode = False
                pomLink.ExportToXlsx(lCestaSuboru, lXLSXOptions)
                ' Unless the global setting keeps empty rows, the workbook is reopened and rows
                ' without data are removed from the first sheet. The loop runs from the last used
                ' row upward, so a removal never shifts rows that are still to be checked.
                If Not oAplikaciaData.NastaveniaFw.Global.ZachovatPrazdneRiadky Then
                    Dim lwb As New DevExpress.Spreadsheet.Workbook
                    lwb.LoadDocument(lCestaSuboru)
                    Dim ls As DevExpress.Spreadsheet.Worksheet = lwb.Worksheets(0)
                    For j As Integer = ls.Rows.LastUsedIndex To 0 Step -1
                        Dim lr As DevExpress.Spreadsheet.Row = ls.Rows(j)
                        If Not lr.HasData Then
                            ls.Rows.Remove(j)
                        End If
                    Next
                    lwb.SaveDocument(lCestaSuboru)
                End If

            Case TypExportuRpt.eTypExportType.Html
                Dim lHtmlOptions As New HtmlExportOptions
                lCestaSuboru = lCestaSuboru & ".html"
                lHtmlOptions.EmbedImagesInHTML = True
                ' Images are embedded in the HTML, so the single output file stands alone.
                lHtmlOptions.ExportMode = HtmlExportMode.SingleFile
                lHtmlOptions.ExportWatermarks = False
                pomLink.ExportToHtml(lCestaSuboru, lHtmlOptions)

            Case TypExportuRpt.eTypExportType.Png
                Dim lHtmlOptions As New ImageExportOptions
                lCestaSuboru = lCestaSuboru & ".png"
                ' All pages go into one PNG file, page after page.
                lHtmlOptions.ExportMode = ImageExportMode.SingleFilePageByPage
                lHtmlOptions.Format = Drawing.Imaging.ImageFormat.Png
                pomLink.ExportToImage(lCestaSuboru, lHtmlOptions)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the file with the shell's associated program. Nothing happens in web-app mode or when
    ''' the file does not exist.
    ''' </summary>
    Private Sub otvorSubor(vysSubor As IO.FileInfo)
        If Not oAplikaciaData.SpolocneAppData.JeWebApp Then
            If vysSubor.Exists Then
                Dim myProcess As Process = New Process()
                myProcess.StartInfo.UseShellExecute = True
                myProcess.StartInfo.FileName = vysSubor.FullName
                myProcess.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the temporary page images and disposes the per-page reports built by robDuplikat.
    ''' Either argument may be Nothing, and Nothing or missing file names are skipped by the Exists
    ''' check.
    ''' </summary>
    Private Sub OdstranDocasneVeci(ZoznamReport As Dictionary(Of Integer, XtraReport), FilesNameImage As String())
        If FilesNameImage IsNot Nothing Then
            For Each ZmazPicture In FilesNameImage
                If IO.File.Exists(ZmazPicture) Then
                    IO.File.Delete(ZmazPicture)
                End If
            Next
        End If

        If ZoznamReport IsNot Nothing Then
            For Each loReport In ZoznamReport
                loReport.Value.Dispose()
            Next
        End If
    End Sub

    ''' <summary>
    ''' For each page of the print control's document, builds one Lezato or Stojato template page
    ''' showing that page's image twice. Those pages are collected into one report and previewed
    ''' modally. Temporary files are removed only after the preview is closed.
    ''' </summary>
    Private Sub robDuplikat(lTypStrany As enumTypStrany)
        Dim pomlink As PrintingSystemBase = PrintControl1.PrintingSystem

        Dim Zoznamreportjpg As New Dictionary(Of Integer, DevExpress.XtraReports.UI.XtraReport)
        Dim mergerReport As New DevExpress.XtraReports.UI.XtraReport
        mergerReport.Margins.Left = 10
        mergerReport.Margins.Top = 10
        mergerReport.Margins.Right = 10
        mergerReport.Margins.Bottom = 10
        ' CreateDocument gives the empty merge report a document, so pages from the template
        ' reports can be appended to it.
        mergerReport.CreateDocument()

        ' The array has Pages.Count + 1 slots because images are stored under one-based page
        ' numbers; slot 0 stays Nothing and is skipped during cleanup.
        Dim ZoznamNazovPictur(pomlink.Pages.Count) As String
        Dim Idx As Integer = 0
        Dim IdxPage As Integer
        Dim NazovPictureReport As String = ""

        For j As Integer = 0 To pomlink.Pages.Count - 1
            Idx = Idx + 1
            ' Idx is the one-based page number used as the export range. For example, the first
            ' pass exports page "1" to Temp_Picture001.jpg.
            NazovPictureReport = GetImageFromReport(pomlink, Idx)
            ZoznamNazovPictur(Idx) = NazovPictureReport
            IdxPage = IdxPage + 1
            If lTypStrany = enumTypStrany.Lezato Then
                Dim PomReportlezJpg As New RptA4Lezato2Strany
                PomReportlezJpg.XrPictureBox1.ImageUrl = NazovPictureReport
                PomReportlezJpg.XrPictureBox2.ImageUrl = NazovPictureReport
                PomReportlezJpg.CreateDocument()
                ' The template report is kept until cleanup, because its page is now part of the
                ' merged report.
                Zoznamreportjpg.Add(IdxPage, PomReportlezJpg)
                mergerReport.Pages.Add(PomReportlezJpg.Pages(0))
            Else
                Dim PomReportlezJpg As New RptA4Stojato2Strany
                PomReportlezJpg.XrPictureBox1.ImageUrl = NazovPictureReport
                PomReportlezJpg.XrPictureBox2.ImageUrl = NazovPictureReport
                PomReportlezJpg.CreateDocument()
                Zoznamreportjpg.Add(IdxPage, PomReportlezJpg)
                mergerReport.Pages.Add(PomReportlezJpg.Pages(0))
            End If
        Next

        Dim printTool As New ReportPrintTool(mergerReport, False)
        printTool.ShowPreviewDialog()

        mergerReport.Dispose()
        OdstranDocasneVeci(Zoznamreportjpg, ZoznamNazovPictur)
    End Sub

    ''' <summary>
    ''' Points to a MergeReports folder under the application's temp path and creates that folder
    ''' when it is missing. Its value is cached in _TempDirPict.
    ''' </summary>
    Private ReadOnly Property TempDirPict As String
        Get
            If String.IsNullOrEmpty(_TempDirPict) Or IO.Directory.Exists(_TempDirPict) Then
                _TempDirPict = Retazce.AddBs(oAplikaciaData.Cesty.Temp) & "MergeReports\"
                If Not IO.Directory.Exists(_TempDirPict) Then
                    IO.Directory.CreateDirectory(_TempDirPict)
                End If
            End If

            Return _TempDirPict
        End Get
    End Property

    ''' <summary>
    ''' Changes the printing system's shared image export options, so later image exports on it
    ''' start with this page range and 300 dpi. The page number is zero-padded to three digits; for
    ''' example, page 12 becomes Temp_Picture012.jpg.
    ''' </summary>
    Private Function GetImageFromReport(Pomreport As DevExpress.XtraPrinting.PrintingSystemBase, j As Integer) As String
        Dim FileNameImage As String = TempDirPict & "Temp_Picture" & j.ToString.PadLeft(3, "0"c) & ".jpg"

        Pomreport.ExportOptions.Image.ExportMode = ImageExportMode.SingleFilePageByPage
        Pomreport.ExportOptions.Image.PageRange = j.ToString
        Pomreport.ExportOptions.Image.PageBorderWidth = 0
        Pomreport.ExportOptions.Image.Resolution = 300
        Pomreport.ExportToImage(FileNameImage, System.Drawing.Imaging.ImageFormat.Jpeg)

        Return FileNameImage
    End Function

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        robDuplikat(enumTypStrany.Lezato)
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        robDuplikat(enumTypStrany.Stojato)
    End Sub
End Class
