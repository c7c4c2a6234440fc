' Adds toolbar actions to the uPanelRpx report panel that work on its current report, ReportSun:
' printing several preview pages on one sheet, generating a layout from a calling grid, copying
' older saved layouts into the current layout folder, and raising record events after the print
' job ends. Nested and companion types plug into DevExpress. A preview command handler can stop
' Print and PrintDirect, and a designer command handler takes over the save, save-as, open and
' new-report commands. There are also print-dialog helpers and two designer windows whose change
' flags the save handler clears. The save handler reads its owning panel from the public
' ReportPanel field, which its constructor does not set, so that field must be assigned before the
' designer sends commands.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UserDesigner
Imports ObneDor.Fw.Base
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Forms
Imports FastDirectoryEnumerator = ObneDor.Fw.Base.FastDirectoryEnumerator

Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

Partial Class uPanelRpx
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Builds one preview document in which each sheet holds PocNaStranu pages of the current
    ''' preview. Each page becomes an image string from GetImageFromReport and goes into a picture
    ''' box of a fixed A4 layout report chosen by orientation and count. Each layout report is
    ''' rendered on its own and only its first page is appended to the combined report. After the
    ''' modal preview closes, the layouts and image strings are handed to OdstranDocasneVeci.
    ''' </summary>
    Private Sub TlacViacStranNaJednu(ByVal lTypStrany As enumTypStrany, ByVal PocNaStranu As enumPocNaStranu)
        Dim printingSystem As PrintingSystemBase = PrintControl1.PrintingSystem

        Dim oReportLezato2Strany As RptA4Lezato2Strany = Nothing
        Dim oReportStojato2Strany As RptA4Stojato2Strany = Nothing
        Dim oReportLezato4Strany As RptA4Lezato4Strany = Nothing
        Dim oReportStojato4Strany As RptA4Stojato4Strany = Nothing
        ' The combined report has no bands of its own; it only collects pages taken from the
        ' layout reports, with 10-unit margins.
        Dim report As New DevExpress.XtraReports.UI.XtraReport

        report.Margins.Left = 10.0!
        report.Margins.Top = 10.0!
        report.Margins.Right = 10.0!
        report.Margins.Bottom = 10.0!

        ' Creating the empty document first gives the combined report a page collection to which
        ' the composed sheets are appended below.
        report.CreateDocument()

        Dim pageIndex As Integer = 0
        ' Number of output sheets, rounded up so a partial last sheet is kept; e.g. 5 preview
        ' pages at two per sheet give Ceiling(2.5) = 3 sheets, the third showing only page 5.
        Dim cisloStrany As Integer = Math.Ceiling((printingSystem.Pages.Count / CInt(PocNaStranu)))
        Dim imageTag As String = ""

        ' Indexed by the 1-based preview page number, so the array has Count + 1 slots and slot 0
        ' stays empty.
        Dim pole As String() = New String(printingSystem.Pages.Count) {}
        ' Keyed by the 1-based sheet number in aktIndex, which rises by one per sheet, so Add
        ' never meets a duplicate key within one run.
        Dim slovnik As New Dictionary(Of Integer, DevExpress.XtraReports.UI.XtraReport)
        Dim aktIndex As Integer

        For ipage As Integer = 1 To cisloStrany
            If pageIndex > printingSystem.Pages.Count Then
                Exit For
            End If

            ' A fresh layout report is made for each sheet, so picture boxes from an earlier sheet
            ' never carry over.
            If lTypStrany = enumTypStrany.Lezato Then
                If PocNaStranu = enumPocNaStranu.Dve Then
                    oReportLezato2Strany = New RptA4Lezato2Strany()
                ElseIf PocNaStranu = enumPocNaStranu.Styri Then
                    oReportLezato4Strany = New RptA4Lezato4Strany()
                End If
            Else
                If PocNaStranu = enumPocNaStranu.Dve Then
                    oReportStojato2Strany = New RptA4Stojato2Strany()
                ElseIf PocNaStranu = enumPocNaStranu.Styri Then
                    oReportStojato4Strany = New RptA4Stojato4Strany()
                End If
            End If

            aktIndex = aktIndex + 1

            ' The enum values 2 and 4 serve directly as the inner loop bound; pageIndex keeps
            ' counting across sheets, so sheet 2 at four per sheet receives pages 5 to 8.
            For i As Integer = 1 To PocNaStranu
                pageIndex += 1
                ' Stops filling on the last, partial sheet; its remaining picture boxes get no
                ' image.
                If pageIndex > printingSystem.Pages.Count Then
                    Exit For
                End If
                ' The returned string becomes the picture box ImageUrl and is also kept in pole
                ' under its page number for the final OdstranDocasneVeci call.
                imageTag = GetImageFromReport(printingSystem, pageIndex)
                pole(pageIndex) = imageTag
                If lTypStrany = enumTypStrany.Lezato Then
                    If PocNaStranu = enumPocNaStranu.Dve Then
                        Select Case i
                            Case 1
                                oReportLezato2Strany.XrPictureBox1.ImageUrl = imageTag
                            Case 2
                                oReportLezato2Strany.XrPictureBox2.ImageUrl = imageTag
                        End Select
                    ElseIf PocNaStranu = enumPocNaStranu.Styri Then
                        Select Case i
                            Case 1
                                oReportLezato4Strany.XrPictureBox1.ImageUrl = imageTag
                            Case 2
                                oReportLezato4Strany.XrPictureBox2.ImageUrl = imageTag
                            Case 3
                                oReportLezato4Strany.XrPictureBox3.ImageUrl = imageTag
                            Case 4
                                oReportLezato4Strany.XrPictureBox4.ImageUrl = imageTag
                        End Select
                    End If
                Else
                    If PocNaStranu = enumPocNaStranu.Dve Then
                        Select Case i
                            Case 1
                                oReportStojato2Strany.XrPictureBox1.ImageUrl = imageTag
                            Case 2
                                oReportStojato2Strany.XrPictureBox2.ImageUrl = imageTag
                        End Select
                    ElseIf PocNaStranu = enumPocNaStranu.Styri Then
                        Select Case i
                            Case 1
                                oReportStojato4Strany.XrPictureBox1.ImageUrl = imageTag
                            Case 2
                                oReportStojato4Strany.XrPictureBox2.ImageUrl = imageTag
                            Case 3
                                oReportStojato4Strany.XrPictureBox3.ImageUrl = imageTag
                            Case 4
                                oReportStojato4Strany.XrPictureBox4.ImageUrl = imageTag
                        End Select
                    End If
                End If
            Next

            ' Rendering the layout report here, after all its ImageUrl values are set, makes the
            ' sheet show the images; only Pages(0) is taken, so each layout is expected to fit on
            ' one page.
            If lTypStrany = enumTypStrany.Lezato Then
                If PocNaStranu = enumPocNaStranu.Dve Then
                    oReportLezato2Strany.CreateDocument()
                    report.Pages.Add(oReportLezato2Strany.Pages(0))
                    slovnik.Add(aktIndex, oReportLezato2Strany)
                ElseIf PocNaStranu = enumPocNaStranu.Styri Then
                    oReportLezato4Strany.CreateDocument()
                    report.Pages.Add(oReportLezato4Strany.Pages(0))
                    slovnik.Add(aktIndex, oReportLezato4Strany)
                End If
            Else
                If PocNaStranu = enumPocNaStranu.Dve Then
                    oReportStojato2Strany.CreateDocument()
                    report.Pages.Add(oReportStojato2Strany.Pages(0))
                    slovnik.Add(aktIndex, oReportStojato2Strany)
                ElseIf PocNaStranu = enumPocNaStranu.Styri Then
                    oReportStojato4Strany.CreateDocument()
                    report.Pages.Add(oReportStojato4Strany.Pages(0))
                    slovnik.Add(aktIndex, oReportStojato4Strany)
                End If
            End If
        Next
        ' ShowPreviewDialog blocks until the user closes the preview, so disposal and cleanup
        ' below run only after the combined document is no longer shown.
        Dim lReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report, False)
        lReportPrintTool.ShowPreviewDialog()
        report.Dispose()
        OdstranDocasneVeci(slovnik, pole)

    End Sub

    ''' <summary>
    ''' Each of the four buttons pairs one orientation with one page count: 5 and 7 are landscape
    ''' with two and four, 6 and 8 are portrait with two and four.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        TlacViacStranNaJednu(enumTypStrany.Lezato, enumPocNaStranu.Dve)
    End Sub


    ''' <summary>
    ''' Values are the page counts per sheet and are used as numbers, so a new member must carry its
    ''' real count and have a matching layout report.
    ''' </summary>
    Private Enum enumPocNaStranu
        Dve = 2
        Styri = 4
    End Enum

    Private Enum enumTypStrany
        Stojato
        Lezato
    End Enum

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        TlacViacStranNaJednu(enumTypStrany.Stojato, enumPocNaStranu.Dve)
    End Sub

    ''' <summary>
    ''' Picks a base file name by priority. With a group, it uses the group's NamePage. Without one,
    ''' it tries the report title from oReportHelperBase, then the report's DisplayName, then its
    ''' Name, and the export type's NazovSuboru replaces any of these when set. A file name on the
    ''' report's parameter object wins over all of them.
    ''' </summary>
    Private Function DajNazovPreSubor(ByVal rpt As rptData, ByVal lReportgroups As GroupsReports, ByVal lTypExportuRpt As TypExportuRpt) As String
        Dim lnazov As String = String.Empty
        If Not lReportgroups Is Nothing Then
            lnazov = lReportgroups.NamePage
        Else
            If Not oReportHelperBase Is Nothing AndAlso Not String.IsNullOrEmpty(oReportHelperBase.NadpisReportu) Then
                lnazov = oReportHelperBase.NadpisReportu
            Else
                If Not rpt Is Nothing Then
                    If Not String.IsNullOrEmpty(rpt.DisplayName) Then
                        lnazov = rpt.DisplayName
                    Else
                        lnazov = rpt.Name
                    End If
                End If
            End If
            ' Reached only when no group is given, so lTypExportuRpt must not be Nothing on this
            ' path; the group path never reads it.
            If Not String.IsNullOrEmpty(lTypExportuRpt.NazovSuboru) Then
                lnazov = lTypExportuRpt.NazovSuboru
            End If
        End If
        ' The null-conditional chain lets rpt or its parameter object be Nothing, in which case
        ' the earlier choice stays; e.g. group page "Orders" with parameter file name "X" returns
        ' the normalized form of "X".
        If Not String.IsNullOrEmpty(rpt?.oReportParObj?.NazovSuboru) Then
            lnazov = rpt.oReportParObj.NazovSuboru
        End If

        ' Every branch ends here, so even an empty name goes through Retazce.KorektnyNazovSuboru.
        Return ObneDor.Fw.Base.Retazce.KorektnyNazovSuboru(lnazov)
    End Function


    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        TlacViacStranNaJednu(enumTypStrany.Lezato, enumPocNaStranu.Styri)
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        TlacViacStranNaJednu(enumTypStrany.Stojato, enumPocNaStranu.Styri)
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        DajScriptText(Me.ReportSun)
    End Sub

    Private Sub BarButtonGenerRpt4Upanelgrid_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonGenerRpt4Upanelgrid.ItemClick
        ' Acts only when the print id is 100002 and a calling panel exists; otherwise the click
        ' does nothing.
        If Me.oReportHelperBase.idTlace = 100002 Then
            If Not Me.oReportHelperBase.VolanyPanel Is Nothing Then
                Dim lhod As Boolean = ObneDor.Fw.Win.Info.Yn(My.Resources.Resources.Vygenerovať_report_z_aktuálnéh, My.Resources.Resources.Pozor_všetky_aktuálne_prvky_z_)
                If lhod Then
                    Dim opgo As New DevExpress.XtraReports.ReportGeneration.ReportGenerationOptions()
                    ' DevExpress builds a new report from the grid view; the confirmation above
                    ' guards this because the layout loaded next replaces ReportSun's current
                    ' layout.
                    Dim opg As DevExpress.XtraReports.UI.XtraReport = DevExpress.XtraReports.ReportGeneration.ReportGenerator.GenerateReport(Me.oReportHelperBase.VolanyPanel.GridView, opgo)
                    ' The generated layout travels through a memory stream into ReportSun, so the
                    ' existing ReportSun object that the rest of the panel refers to keeps its
                    ' identity while taking the new layout.
                    Using stream As New System.IO.MemoryStream()
                        opg.SaveLayout(stream)
                        Me.ReportSun.LoadLayout(stream)
                        Me.ReportSun.CreateDocument()
                        ' Persists the new layout to the layout manager's current XML file, so it
                        ' becomes the stored definition for this report.
                        Me.ReportSun.SaveLayout(Me.SpravcaRozlozeni.AktualnyXmlSubor)
                    End Using
                    ' opg is only the layout source and is disposed once ReportSun has loaded it.
                    opg.Dispose()
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        ' The print tool wraps ReportSun without creating its document; it only carries the
        ' printer settings that UrobSave edits and saves.
        Dim lPrintSettings As New printSettingsSun
        Dim PrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(Me.ReportSun, False)
        lPrintSettings.UrobSave(PrintTool)
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        ' Copies old layout files whose names end in ".{NazovPracovnehoPrvku}.repx" from the
        ' shared and the current user's frmReportPreview_TlacUni folders into the folders the
        ' layout manager now uses, then reports the outcome.
        Dim lnazov As String = Me.NazovPracovnehoPrvku
        Dim lDestination As String
        Dim lPocPreloz, lCelkovo, lPoc, lIdu As Integer
        Dim coprelozil As String = ""

        ' First pass covers the shared folder (True flag, no login) and copies into the folder of
        ' the shared destination path.
        Dim files As String() = FastDirectoryEnumerator.GetFilesArray(ObneDor.Fw.Base.Retazce.AddBs(Me.oAplikaciaData.Cesty.UsersDir("frmReportPreview_TlacUni", True, "", "", False)), String.Format("*.{0}.repx", lnazov), System.IO.SearchOption.TopDirectoryOnly)
        If files.Length > 0 Then
            lCelkovo = files.Length
            lDestination = Me.SpravcaRozlozeni.DajNazovSuboru("pokus", True)
            PrelozZOlduDoNew(lDestination, files, lPocPreloz, coprelozil, True, lIdu)
        End If

        ' Second pass covers the folder for the current login; the counters and the log text are
        ' ByRef and keep accumulating from the first pass.
        files = FastDirectoryEnumerator.GetFilesArray(ObneDor.Fw.Base.Retazce.AddBs(Me.oAplikaciaData.Cesty.UsersDir("frmReportPreview_TlacUni", False, Me.oAplikaciaData.AktualnyUzivatel.LoginMeno, "", False)), String.Format("*.{0}.repx", lnazov), System.IO.SearchOption.TopDirectoryOnly)
        If files.Length > 0 Then
            lCelkovo = lCelkovo + files.Length
            lDestination = Me.SpravcaRozlozeni.DajNazovSuboru("pokus", False)
            PrelozZOlduDoNew(lDestination, files, lPocPreloz, coprelozil, False, lIdu)
        End If

        ' Take 3 shared and 2 user files, with 1 already present in the target. That gives
        ' lPocPreloz 4, lIdu 1 and lCelkovo 5, so the copy message shows 4 of 5 with the log. The
        ' not-copied message appears only when nothing was copied but something was skipped, and
        ' the warning only when both counts are zero.
        If lPocPreloz > 0 Or lIdu > 0 Then
            If lPocPreloz > 0 Then
                Info.Oznam(String.Format(My.Resources.Resources.Preložil_som_0_z_celkuoveho_po, lPocPreloz, lCelkovo), $"{coprelozil}")
                Info.Oznam(My.Resources.Resources.Po_vypnuti_tohto_okna_a_navrat)
            ElseIf lIdu > 0 Then
                Info.Oznam(String.Format(My.Resources.Resources.Nepreložil_som_0_z_celkuoveho_, lIdu, lCelkovo), $"{coprelozil}")
            End If
        Else
            Info.Vystraha(String.Format(My.Resources.Resources.Nenašiel_som_žiadne_stare_klon, lnazov))
        End If

    End Sub

    ''' <summary>
    ''' Only the directory of lnejakacesta matters, and each source file keeps its own name in that
    ''' directory. Existing targets are never overwritten but counted in lneidu, while copies are
    ''' counted in lpocetpralozenych. Both cases add a line to coprelozil, tagged ALL or USER by
    ''' spolocny.
    ''' </summary>
    Private Shared Sub PrelozZOlduDoNew(ByVal lnejakacesta As String, ByVal files As String(), ByRef lpocetpralozenych As Integer, ByRef coprelozil As String, ByVal spolocny As Boolean, ByRef lneidu As Integer)
        Dim nfile As New System.IO.FileInfo(lnejakacesta)
        Dim newpath As String = ObneDor.Fw.Base.Retazce.AddBs(nfile.DirectoryName)

        Dim oldfile As System.IO.FileInfo
        Dim newfile As System.IO.FileInfo
        Dim newstringname As String
        For Each filt In files
            oldfile = New System.IO.FileInfo(filt)
            ' A listed file that no longer exists is skipped without being counted.
            If oldfile.Exists Then
                newstringname = ObneDor.Fw.Base.Retazce.AddBs(nfile.DirectoryName) & oldfile.Name
                newfile = New System.IO.FileInfo(newstringname)
                ' Checking first keeps CopyFile from failing on an existing target, since this
                ' overload does not overwrite.
                If Not newfile.Exists Then
                    My.Computer.FileSystem.CopyFile(oldfile.FullName, newfile.FullName)
                    lpocetpralozenych = lpocetpralozenych + 1
                    coprelozil = coprelozil & String.Format("{0} - {1} - {2} {3}", lpocetpralozenych, IIf(spolocny, "ALL", "USER").ToString, oldfile.Name, vbCrLf)
                Else
                    lneidu = lneidu + 1
                    coprelozil = coprelozil & String.Format("??? neprekladam už existuje - {0} - {1} {2}", IIf(spolocny, "ALL", "USER").ToString, oldfile.FullName, vbCrLf)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' After the print job ends, each distinct group of ReportSun raises a print event on its
    ''' record with its document type. While ReportSun has a data collection, a print log entry
    ''' naming the collection's class and the report is written once per group.
    ''' </summary>
    Private Sub oPrintingSystem_EndPrint(ByVal sender As Object, ByVal e As EventArgs) Handles oPrintingSystem.EndPrint
        If Not Me.ReportSun Is Nothing AndAlso Not Me.ReportSun.Groups Is Nothing Then
            ' Groups repeated in ReportSun.Groups are reduced to one entry, so a group listed
            ' twice raises its event and log entry once.
            Dim listreportov As New List(Of GroupsReports)
            For Each loGr As GroupsReports In Me.ReportSun.Groups
                If Not listreportov.Contains(loGr) Then listreportov.Add(loGr)
            Next

            For Each dk As GroupsReports In listreportov
                If Not dk.Objekt Is Nothing Then
                    dk.Objekt.VyrobUdalost(eUdalostZaznamu.Tlac, dk.TypDokladu, String.Empty)
                End If
                If Not ReportSun?.XpCollectionSun1 Is Nothing Then
                    DataSpolFun.ZapisLog(Me.oAplikaciaData, "Tlač", ReportSun?.XpCollectionSun1?.GetObjectClassInfo()?.ClassType?.Name, $"Tlač na tlačiareň ({GetReportName()})", "", Guid.Empty)
                End If
            Next
            ' Runs once after the per-group loop, not once per group.
            VyrobUdalostPreSpecifickeReporty()
        End If
    End Sub

    ''' <summary>
    ''' Adds a print event for one report kind. When the data collection's class is
    ''' tGenerovanieZakazky, the first object's KartaStavPripad and then that card's Pripad are
    ''' followed, and the Pripad raises a print event of type GenerovanieKartyPripadu. A missing
    ''' link at any step ends it silently.
    ''' </summary>
    Private Sub VyrobUdalostPreSpecifickeReporty()

        If Not ReportSun?.XpCollectionSun1 Is Nothing Then

            If ReportSun?.XpCollectionSun1?.GetObjectClassInfo()?.ClassType?.Name = "tGenerovanieZakazky" Then
                ' Only the first object is used, even if the collection holds several.
                If ReportSun.XpCollectionSun1.Count > 0 Then
                    Dim lKarta As XPObjectObneDor = CType(ReportSun.XpCollectionSun1.Object(0), XPObjectObneDor).GetMemberValue("KartaStavPripad")
                    If Not lKarta Is Nothing Then
                        Dim lpripad As XPObjectObneDor = lKarta.GetMemberValue("Pripad")
                        If Not lpripad Is Nothing Then
                            lpripad.VyrobUdalost(eUdalostZaznamu.Tlac, eUdalostZaznamuTyp.GenerovanieKartyPripadu, String.Empty)
                        End If
                    End If
                End If


            End If

        End If
    End Sub

    Private Sub BarButtonItemSendAllRtf_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSendAllRtf.ItemClick
        VyrobPDFposielanie(True)
    End Sub
    ''' <summary>
    ''' Preview command handler that can veto printing. For Print and PrintDirect, unless the
    ''' panel's PreskocitKontroluVyskladnovaciehoListu is set, it asks MozemTlacitVyskladnovaciList
    ''' and marks the command handled when that returns False, so the preview does not run its own
    ''' print.
    ''' </summary>
    Private Class VyskladnovaciListCommandHandler
        Implements DevExpress.XtraPrinting.ICommandHandler

        Private ReadOnly PanelRpx As uPanelRpx
        Public Sub New(panel As uPanelRpx)
            Me.PanelRpx = panel
        End Sub

        Private Sub ICommandHandler_HandleCommand(command As PrintingSystemCommand, args() As Object, printControl As IPrintControl, ByRef handled As Boolean) Implements DevExpress.XtraPrinting.ICommandHandler.HandleCommand
            ' When the check passes, handled stays False and the default print proceeds; every
            ' other command is left alone.
            If CanHandleCommand(command, printControl) AndAlso Not PanelRpx.MozemTlacitVyskladnovaciList() Then
                handled = True
            End If
        End Sub

        Private Function CanHandleCommand(command As PrintingSystemCommand, printControl As IPrintControl) As Boolean Implements DevExpress.XtraPrinting.ICommandHandler.CanHandleCommand
            Return Not PanelRpx.PreskocitKontroluVyskladnovaciehoListu AndAlso (command = PrintingSystemCommand.Print OrElse command = PrintingSystemCommand.PrintDirect)
        End Function
    End Class
End Class

''' <summary>
''' Designer command handler that takes over the save, save-as, open and new-report commands.
''' RepxFile and panel come from the constructor, but ReportPanel is a public field that must be set
''' separately before any command arrives, since Save and HandleCommand dereference it.
''' </summary>
Public Class SaveCommandHandler
    Implements DevExpress.XtraReports.UserDesigner.ICommandHandler
    Public RepxFile As String
    Public panel As XRDesignPanel
    Public ReportPanel As uPanelRpx
    Public oAplikaciaData As AplikaciaData

    Sub New(ByVal panel As XRDesignPanel, ByVal SaveRepxFile As String, ByVal lAplikaciaData As AplikaciaData)
        Me.panel = panel
        Me.RepxFile = SaveRepxFile
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Writes the layout to RepxFile, marks the design panel saved and clears the change flags of
    ''' the designer window in use, which also refreshes its title through GetTextOkna.
    ''' </summary>
    Sub Save()
        Dim lPrevCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        panel.Report.SaveLayout(Me.RepxFile)

        Cursor.Current = lPrevCursor
        panel.ReportState = ReportState.Saved
        ReportPanel.ReportDefinitionSaved = True
        ' The ribbon designer is preferred; when it is Nothing, the classic designer is assumed to
        ' exist.
        If Not ReportPanel.RptDesignerRibbon Is Nothing Then
            ReportPanel.RptDesignerRibbon.bolizmeny = False
            ReportPanel.RptDesignerRibbon.jezmena = False
            ReportPanel.RptDesignerRibbon.GetTextOkna()
        Else
            ReportPanel.RptDesignerClasic.bolizmeny = False
            ReportPanel.RptDesignerClasic.jezmena = False
            ReportPanel.RptDesignerClasic.GetTextOkna()
        End If
    End Sub

    ''' <summary>
    ''' Save-as through a file dialog that opens in the reports folder: the chosen name must contain
    ''' the report's type name, otherwise nothing is saved and an error names the required type
    ''' name.
    ''' </summary>
    Private Sub SaveAs(ByVal Co As Boolean)

        Dim sfd As New SaveFileDialog
        sfd.InitialDirectory = oAplikaciaData.Cesty.ReportsFolder
        sfd.RestoreDirectory = True
        sfd.FileName = ReportPanel.ReportSun.GetType.Name
        sfd.DefaultExt = "repx"
        sfd.AddExtension = True
        sfd.Filter = My.Resources.Resources.Definície_tlačových_zostáv_rep
        Dim dg As Windows.Forms.DialogResult = sfd.ShowDialog



        If dg = Windows.Forms.DialogResult.OK Then
            ' This is a substring test, so any path containing the type name passes, including one
            ' where it appears only in a folder name.
            If sfd.FileName.Contains(ReportPanel.ReportSun.GetType.Name) Then
                panel.Report.SaveLayout(sfd.FileName)
                panel.FileName = sfd.FileName
                panel.ReportState = ReportState.Saved
            Else
                XtraMessageBox.Show(My.Resources.Resources.Názov_súboru_definície_tlačove & ReportPanel.ReportSun.GetType.Name, My.Resources.Resources.Pozor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save-as as routed by HandleCommand: the layout manager first saves its current definition to
    ''' its shared location, then the design panel's layout is written to the manager's current XML
    ''' file and the panel takes that file as its name.
    ''' </summary>
    Private Sub SaveAs()
        ReportPanel.SpravcaRozlozeni.SaveLayout(ReportPanel.SpravcaRozlozeni.AktualnyDefinicnySubor.Spolocne, True, False)
        ' Unlike Save, this chooses the designer by the manager's RRD_FORM flag, not by which
        ' designer reference is set.
        If ReportPanel.SpravcaRozlozeni.RRD_FORM Then
            ReportPanel.RptDesignerRibbon.Text = ReportPanel.SpravcaRozlozeni.AktualnyXmlSubor
            ReportPanel.RptDesignerRibbon.bolizmeny = False
            ReportPanel.RptDesignerRibbon.jezmena = False
            ReportPanel.RptDesignerRibbon.GetTextOkna()
        Else
            ReportPanel.RptDesignerClasic.Text = ReportPanel.SpravcaRozlozeni.AktualnyXmlSubor
            ReportPanel.RptDesignerClasic.bolizmeny = False
            ReportPanel.RptDesignerClasic.jezmena = False
            ReportPanel.RptDesignerClasic.GetTextOkna()
        End If
        panel.Report.SaveLayout(ReportPanel.SpravcaRozlozeni.AktualnyXmlSubor)
        panel.FileName = ReportPanel.SpravcaRozlozeni.AktualnyXmlSubor
        panel.ReportState = ReportState.Saved

    End Sub

    Private Sub OpenFile()
    End Sub

    ''' <summary>
    ''' Claims exactly five commands: for them useNextHandler becomes False and the result True; for
    ''' any other command the result is False and the next handler in the chain runs.
    ''' </summary>
    Public Function CanHandleCommand(command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.CanHandleCommand


        useNextHandler = Not (command = ReportCommand.SaveFile Or command = ReportCommand.SaveFileAs Or command = ReportCommand.OpenFile Or
                              command = ReportCommand.NewReport Or command = ReportCommand.NewReportWizard)
        Return Not useNextHandler
    End Function

    Public Sub HandleCommand(command As ReportCommand, args() As Object) Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.HandleCommand
        ' The literal passed as useNextHandler only fills the ByRef slot; the check repeats the
        ' filter for direct calls.
        If Not CanHandleCommand(command, True) Then Return
        ' A read-only designer blocks every claimed command with a warning and leaves the
        ' BarButtonNavrhar button untouched.
        If Not ReportPanel.RptDesignerRibbon Is Nothing Then
            If ReportPanel.RptDesignerRibbon.jeReadOnly Then
                ObneDor.Fw.Win.Info.Vystraha(My.Resources.Resources.Definícia_tlačovej_zostavy_je_)
                Return
            End If
        Else
            If ReportPanel.RptDesignerClasic.jeReadOnly Then
                ObneDor.Fw.Win.Info.Vystraha(My.Resources.Resources.Definícia_tlačovej_zostavy_je_)
                Return
            End If
        End If


        Select Case command
            Case ReportCommand.NewReport,
                 ReportCommand.NewReportWizard
                ' New reports are refused in this mode with a message, but the command still
                ' counts as handled.
                ObneDor.Fw.Win.Info.Zakaz(My.Resources.Resources.V_tomto_režime_nie_je_možné_vy)

            Case ReportCommand.OpenFile
                OpenFile()

            Case ReportCommand.SaveFile
                Save()
            Case ReportCommand.SaveFileAs
                SaveAs()
        End Select
        ' Re-enabled after every claimed command that passed the read-only check, including
        ' refused ones.
        ReportPanel.BarButtonNavrhar.Enabled = True
    End Sub

End Class

''' <summary>
''' Settings object that adds an integer chart type to the Nastavenia base.
''' </summary>
Public Class OdkladaciObjektRpx
    Inherits Nastavenia

    Public Property TypGraf As Integer

End Class

''' <summary>
''' Print dialog runner that keeps the default dialog but gives it a shadow border and relabels its
''' accept button as "Save settings".
''' </summary>
Public Class CustomSystemPrintDialogRunner
    Inherits DevExpress.XtraPrinting.Preview.DefaultPrintDialogRunner
    Public Sub New()
    End Sub
    Protected Overrides Function CreatePrintDialog(ByVal document As PrintDocument, ByVal lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel, ByVal flags As DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags) As DevExpress.XtraPrinting.Preview.PrintEditorForm
        Dim dialog As DevExpress.XtraPrinting.Preview.PrintEditorForm = MyBase.CreatePrintDialog(document, lookAndFeel, flags)
        dialog.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        ' CType assumes the accept button is a DevExpress SimpleButton; any other type raises an
        ' InvalidCastException here.
        CType(dialog.AcceptButton, DevExpress.XtraEditors.SimpleButton).Text = "Save settings"
        Return dialog
    End Function
End Class

Public Class printSettingsSun

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Shows a print editor dialog on a new PrintDocument that carries the tool's printer settings.
    ''' On OK the settings are saved to a fixed XML file, and the tool then reloads from that file
    ''' whether the dialog was accepted or not.
    ''' </summary>
    Public Sub UrobSave(ByVal lReportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool)
        Dim printEditorDlg As New DevExpress.XtraPrinting.Preview.PrintEditorForm
        TryCast(printEditorDlg.AcceptButton, DevExpress.XtraEditors.SimpleButton).Text = "Save settings"
        printEditorDlg.Document = New PrintDocument()
        printEditorDlg.Document.PrinterSettings = lReportPrintTool.PrinterSettings


        If printEditorDlg.ShowDialog() = DialogResult.OK Then
            lReportPrintTool.SavePrinterSettings("C:\prac\uzivatel1.xml")
        End If
        ' Runs after Cancel as well, so the tool ends up with whatever the file holds at this
        ' point.
        lReportPrintTool.LoadPrinterSettings("C:\prac\uzivatel1.xml")
        printEditorDlg.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a print editor around the given document and turns each PrintDialogAllowFlags bit
    ''' into the matching Allow property; e.g. AllowAllPages Or AllowCurrentPage enables only those
    ''' two of the five choices.
    ''' </summary>
    Protected Overridable Function CreatePrintDialog(ByVal document As PrintDocument, ByVal lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel, ByVal flags As DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags) As DevExpress.XtraPrinting.Preview.PrintEditorForm
        Dim dialog As New DevExpress.XtraPrinting.Preview.PrintEditorForm() With {.Document = document, .AllowAllPages = flags.HasFlag(DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags.AllowAllPages), .AllowSomePages = flags.HasFlag(DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags.AllowSomePages), .AllowCurrentPage = flags.HasFlag(DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags.AllowCurrentPage), .AllowSelection = flags.HasFlag(DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags.AllowSelection), .AllowPrintToFile = flags.HasFlag(DevExpress.XtraPrinting.Preview.PrintDialogAllowFlags.AllowPrintToFile)}
        ' Parenting the look-and-feel makes the dialog follow the caller's skin.
        dialog.LookAndFeel.ParentLookAndFeel = lookAndFeel
        Return dialog
    End Function
End Class

''' <summary>
''' The report designer window in its ribbon form: one design panel (through its MDI controller) that edits
''' the opened report. jeReadOnly forbids saving, jezmena/bolizmeny track unsaved changes, and the window's
''' title (GetTextOkna) shows the layout file and a change mark.
''' </summary>
Public Class RRD_MainForm
    Inherits DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm

    Public WithEvents xrDesignMdiController1 As New DevExpress.XtraReports.UserDesigner.XRDesignMdiController
    Public Property jeReadOnly As Boolean
    Public Property jezmena As Boolean
    Public Property bolizmeny As Boolean
    Private ReadOnly oAplikaciaWin As AplikaciaWin

    ''' <summary>
    ''' The controller is pointed at the form's own DesignPanel, so the Panel property and
    ''' GetTextOkna work with the panel the form shows.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
        xrDesignMdiController1.ActiveDesignPanel = DesignPanel
        AddHandler DesignPanel.ReportStateChanged, AddressOf PanelReportStateChanged
    End Sub

    Public ReadOnly Property Panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel
        Get
            Return xrDesignMdiController1.ActiveDesignPanel
        End Get
    End Property

    ''' <summary>
    ''' Only the Changed state sets the flags; nothing here clears them, which is left to the save
    ''' code in SaveCommandHandler.
    ''' </summary>
    Private Sub PanelReportStateChanged(sender As Object, e As EventArgs)
        If Panel.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Changed Then
            jezmena = True
            bolizmeny = True
            GetTextOkna()
        End If
    End Sub

    Public Sub GetTextOkna()
        ' Uses ReportDesignerSun.TextOkna so both designer windows format their titles alike.
        Text = ReportDesignerSun.TextOkna(Panel.FileName, jeReadOnly, jezmena)
    End Sub

End Class

''' <summary>
''' The classic report designer window: its design panel edits the opened report; the same read-only and
''' change tracking as the ribbon designer.
''' </summary>
Public Class ReportDesignerSun
    Inherits DevExpress.XtraReports.UserDesigner.XRDesignFormEx

    Public Property jeReadOnly As Boolean
    Public Property jezmena As Boolean
    Public Property bolizmeny As Boolean
    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private ReadOnly oMemoryParametreRpt As MemoryParametreRpt

    Public Sub New(lAplikaciaWin As AplikaciaWin, lMemoryParametreRpt As MemoryParametreRpt)
        oAplikaciaWin = lAplikaciaWin
        oMemoryParametreRpt = lMemoryParametreRpt
        ' Unlike the ribbon form, no MDI controller is involved; the form's DesignPanel is used
        ' directly.
        AddHandler DesignPanel.ReportStateChanged, AddressOf PanelReportStateChanged
    End Sub

    Public ReadOnly Property panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel
        Get
            Return DesignPanel
        End Get
    End Property

    ''' <summary>
    ''' Same rule as the ribbon designer: the Changed state sets both flags and refreshes the title.
    ''' </summary>
    Private Sub PanelReportStateChanged(sender As Object, e As EventArgs)
        If DesignPanel.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Changed Then
            jezmena = True
            bolizmeny = True
            GetTextOkna()
        End If
    End Sub

    Public Sub GetTextOkna()
        Text = TextOkna(DesignPanel.FileName, jeReadOnly, jezmena)
    End Sub

    ''' <summary>The designer's title: the layout file, with "*" while changes are unsaved.</summary>
    Friend Shared Function TextOkna(lSubor As String, lReadOnly As Boolean, lZmena As Boolean) As String
        ' E.g. ("Orders.repx", False, True) gives "Orders.repx *", and a Nothing file with no
        ' changes gives an empty title.
        Return If(lSubor, "") & If(lZmena, " *", "")
    End Function

End Class
