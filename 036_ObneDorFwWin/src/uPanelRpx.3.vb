' Drives a report preview panel. It builds the printing system either from a grid print link or
' from the report object ReportSun, connects progress reporting and a dispatch-list command
' handler, and opens a ribbon or classic report designer, rebuilding the preview when that
' designer closes. Before a dispatch-list document is printed again, it asks the user to confirm.
' Most members share the same fields: ReportSun, SpravcaRozlozeni, oPrintingSystem, formProgress,
' reflectorBar, NemamReport, localreport and zvonka. The constructor creates the progress form and
' reflector, and uPanelReportInit must run next, before ShowDesigner or ObnovReport, because those
' use the layout manager and printing system it assigns; CloseAndSave persists the layout and
' releases the grid link.
Imports System.IO
Imports DevExpress.BarCodes
Imports DevExpress.Utils.Frames
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraReports.UserDesigner
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelRpx
    Inherits System.Windows.Forms.UserControl
    Implements IPanelRozlozenia


    ''' <summary>
    ''' Returns True when printing may go ahead. It asks the user only when a dispatch-list
    ''' document in the report already has a recorded print (Tlac) event of the dispatch-list type.
    ''' Without a report, its groups or application data, nothing is checked and True is
    ''' returned.
    ''' </summary>
    Private Function MozemTlacitVyskladnovaciList() As Boolean
        ' Each of the three objects must exist; if any is missing, the Else branch returns True
        ' without querying anything.
        If IsNothing(ReportSun) = False AndAlso IsNothing(ReportSun.Groups) = False AndAlso Not IsNothing(oAplikaciaData) Then
            ' Keeps groups that have an object and the dispatch-list document type, then one group
            ' per object Oid, so three groups that cover two documents give two entries.
            Dim Dokladyvyskl = ReportSun.Groups.Where(Function(x) Not IsNothing(x.Objekt) AndAlso x.TypDokladu = eUdalostZaznamuTyp.VyskladnovaciList).
                            GroupBy(Function(x) x.Objekt.Oid).
                            Select(Function(x) x.First()).
                            ToList()

            ' With no dispatch-list documents in the report there is nothing to confirm.
            If Not Dokladyvyskl.Any Then Return True

            Dim PomListDokladov As New List(Of GroupsReports)
            ' One unit of work serves every per-document query below and is disposed when the loop
            ' ends.
            Using lUoW = New UnitOfWorkSun(oAplikaciaData)
                For Each groupRep In Dokladyvyskl
                    Dim aDokOid = groupRep.Objekt.Oid
                    ' One query per distinct document: it matches when any event record has the
                    ' same DokladOid, the Tlac event and the dispatch-list type.
                    If (New XPQuery(Of tUdalostZaznam)(lUoW).Any(Function(udalost) udalost.DokladOid = aDokOid AndAlso udalost.Udalost = eUdalostZaznamu.Tlac AndAlso udalost.Typ = eUdalostZaznamuTyp.VyskladnovaciList)) Then
                        PomListDokladov.Add(groupRep)
                    End If
                Next
            End Using
            If Not PomListDokladov.Any Then Return True
            ' Each label is CisloDokladu, or NamePage when that is empty, or the Oid; Distinct
            ' drops repeats, so documents numbered A1, A1 and A2 show as "A1, A2".
            Dim stringDokladov As String = String.Join(", ", PomListDokladov.Select(Function(x) If(x.CisloDokladu.IsNotEmpty, x.CisloDokladu, If(x.NamePage.IsNotEmpty, x.NamePage, x.Oid))).Distinct)
            ' The dialog's answer is returned unchanged, so the caller's print goes ahead only
            ' when Info.Yn returns True.
            Dim rev As Boolean = Info.Yn(True, "Vyskladňovací list pre vybraný doklad už bol vytlačený.", $"Doklad: {stringDokladov}", "Naozaj chcete list vytlačiť znova?")
            Return rev
        Else
            Return True
        End If
    End Function

#Region "samotne premenne pre zostavu"

    Private PomObj As New OdkladaciObjektRpx

    ''' <summary>
    ''' Reset to False on every ObnovReport run.
    ''' </summary>
    Public ReportDefinitionSaved As Boolean = False
    Public Ticho As Boolean = False
    Public NerobZakladne As Boolean = True

    ''' <summary>
    ''' True when the preview shows grid-link output rather than a report; it then suppresses the
    ''' layout manager and the use of ReportSun's printing system.
    ''' </summary>
    Private NemamReport As Boolean = False

    ''' <summary>
    ''' Applies the copy count, collation and paper source from oMemoryParametreRpt to each print
    ''' job; without parameters it prints one collated copy.
    ''' </summary>
    Private Sub PrintingSystem_StartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs) Handles oPrintingSystem.StartPrint
        Dim pp As Short = 1
        Dim zz As Boolean = True

        If (oMemoryParametreRpt IsNot Nothing) Then
            pp = oMemoryParametreRpt.PocetKopii
            zz = oMemoryParametreRpt.ZjednotitKopie
        End If
        ' A stored copy count of 0 becomes 1, so a job never asks for zero copies.
        If (pp = 0) Then pp = 1
        e.PrintDocument.PrinterSettings.Copies = pp
        e.PrintDocument.PrinterSettings.Collate = zz

        ' The paper source is overridden only when parameters exist and carry a source.
        If (oMemoryParametreRpt IsNot Nothing AndAlso Not IsNothing(oMemoryParametreRpt.ZdrojPapiera)) Then
            e.PrintDocument.DefaultPageSettings.PaperSource = oMemoryParametreRpt.ZdrojPapiera
        End If
    End Sub

    ''' <summary>
    ''' Shows the report's NameTree as the progress form title, doing nothing if either object is
    ''' missing.
    ''' </summary>
    Public Sub DajNadpis()
        If (formProgress IsNot Nothing) Then
            If (oMemoryParametreRpt IsNot Nothing) Then
                formProgress.DajNazov(oMemoryParametreRpt.NameTree)
            End If
        End If
    End Sub

    Public Sub uPanelReportInit()

        If (oReportHelperBase IsNot Nothing) Then
            If (oReportHelperBase.idTlace = 100001) Then
                If (oReportHelperBase.VolanyPanel IsNot Nothing) Then
                    lLinkTlacZGridu = New LinkTlacZGridu(oReportHelperBase.VolanyPanel, oAplikaciaWin)
                    lLinkTlacZGridu.dajLinkGridu(False, oReportHelperBase.eAkeZaznamyGridu)
                    ' The print control receives the link's printing system before the document is
                    ' created, so the preview shows the generated pages.
                    Me.PrintControl1.PrintingSystem = lLinkTlacZGridu.link.PrintingSystem

                    lLinkTlacZGridu.link.CreateDocument()
                    oPrintingSystem = lLinkTlacZGridu.link.PrintingSystem
                    NemamReport = True
                End If
            End If
        End If
        If NemamReport = False Then

            ' A layout manager exists only in the report case, so later code checks it for
            ' Nothing.
            SpravcaRozlozeni = New SpravcaRozlozeniRepx(Me)

            SpravcaRozlozeni.RozlozenieReportu = Me.RozlozenieReportu
            If (oReportHelperBase IsNot Nothing) Then
                If oReportHelperBase.idTlace = 100002 Then
                    If oReportHelperBase.VolanyPanel IsNot Nothing Then
                        SpravcaRozlozeni.RobimVlastny = True
                        SpravcaRozlozeni.TypDefaultCesty = Cesty.eTypDefault.ZostavaSpisanie
                    End If
                End If
            End If

        Else
            ' In grid mode there is no report layout, so the layout selector is hidden and both
            ' designer buttons are disabled.
            BarEditItemRozlozenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            BarButtonNavrhar.Enabled = False
            BarButtonItem2.Enabled = False
        End If
        ' The caption is a send, save or open word plus the export type name; saving replaces
        ' opening when the user's NeotvaratPoExporte setting is on and no e-mail is sent.
        If (oTypExportuRpt IsNot Nothing) Then
            Dim vv As String = ""
            If (oTypExportuRpt.SendEmail) Then
                vv = My.Resources.Poslať
            Else
                If (oAplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte) Then
                    vv = My.Resources.Uložiť
                Else
                    vv = My.Resources.Otvoriť
                End If
            End If
            BarButtonItemSendAll.Caption = vv & " " & oTypExportuRpt.TypExportTo.ToString
        End If

        ' In grid mode the link's printing system assigned earlier is kept.
        If Not NemamReport Then oPrintingSystem = ReportSun.PrintingSystem
        oPrintingSystem.ProgressReflector = Me.reflectorBar
        oPrintingSystem.ShowPrintStatusDialog = True

        ' The handler is registered on whichever printing system is active, so both report and
        ' grid previews get it.
        VyskladnovaciListHandler = New VyskladnovaciListCommandHandler(Me)
        oPrintingSystem.AddCommandHandler(VyskladnovaciListHandler)

        ' Skipped in grid mode, where no layout manager was created.
        If (Me.SpravcaRozlozeni IsNot Nothing) Then
            Me.SpravcaRozlozeni.NastavLookUpRozlozeni(Me.RepositoryItemLookUpEditRepx, Me.BarEditLookupRepx)
            Me.BarCheckItem1.Checked = Me.SpravcaRozlozeni.RRD_FORM
        End If


        If NemamReport = False Then PrintControl1.PrintingSystem = ReportSun.PrintingSystem

        If (oReportHelperBase IsNot Nothing) Then
            If oReportHelperBase.idTlace = 100002 Then
                If (oReportHelperBase.VolanyPanel IsNot Nothing) Then
                    Me.BarButtonGenerRpt4Upanelgrid.Enabled = True
                End If
            End If

            For Each AkeID As eIDTlacitka In oReportHelperBase.ZoznamID

            Next

        End If
        ' Cleared after setup so the initialisation itself does not leave the panel marked as
        ' modified.
        IsModified = False
    End Sub

    Public Sub SaveControls(AkySubor As String)


    End Sub
    Public Sub RestoreControls(AkySubor As String)

    End Sub


    ''' <summary>
    ''' Closes the info window, detaches and disposes progress reporting, saves the current layout
    ''' XML and selection, and releases the grid link.
    ''' </summary>
    Public Sub CloseAndSave()

        ZatvorInfoWind()

        reflectorBar = Nothing

        ' The reflector is detached from the print control's printing system so it no longer
        ' reports into the progress form disposed below.
        Me.PrintControl1.PrintingSystem.ProgressReflector = Nothing

        If (formProgress IsNot Nothing) Then
            formProgress.Dispose()
        End If

        If (Me.SpravcaRozlozeni IsNot Nothing) Then
            Me.SpravcaRozlozeni.SaveToXml(Me.SpravcaRozlozeni.AktualnyXmlSubor, False)
            Me.SpravcaRozlozeni.SavetoVybranuHodnotu()
        End If

        ' The field is cleared after the link is released, so a second call skips this step.
        If lLinkTlacZGridu IsNot Nothing Then
            lLinkTlacZGridu.UkociLinkAVratPanel()
            lLinkTlacZGridu = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Appends the parameter to ReportSun's parameter collection.
    ''' </summary>
    Public Sub addParameter(param1 As DevExpress.XtraReports.Parameters.Parameter, PopisParam As String)
        ReportSun.Parameters.Add(param1)
    End Sub

    ''' <summary>
    ''' Adds a component under the desired name through the designer host of Panel; without a host
    ''' service nothing is added.
    ''' </summary>
    Public Sub AddField(objeto As System.ComponentModel.IComponent, desiredName As String)
        Dim DesignerHost As System.ComponentModel.Design.IDesignerHost
        DesignerHost = TryCast(Panel.GetService(GetType(System.ComponentModel.Design.IDesignerHost)), System.ComponentModel.Design.IDesignerHost)
        If DesignerHost IsNot Nothing Then
            DesignToolHelper.AddToContainer(DesignerHost, objeto, desiredName)
        End If
    End Sub


    ''' <summary>
    ''' Every call hides the progress form; the argument does not change this.
    ''' </summary>
    Public Sub ReportProgressInfo(pustit As Boolean)
        formProgress.Visible = False
    End Sub

    ''' <summary>
    ''' Reloads the layout file into ReportSun, refreshes its parameters and rebuilds the pages,
    ''' showing build errors together with the layout path. The rebuild is skipped without a layout
    ''' manager or while ReportPreview reports an external designer; the buttons are re-enabled and
    ''' the directory is reset in either case.
    ''' </summary>
    Public Sub ObnovReport()
        If (SpravcaRozlozeni IsNot Nothing) Then
            ' With the null-conditional call, a missing ReportPreview makes the comparison
            ' Nothing, which If treats as false, so no reload happens.
            If Me.ReportPreview()?.VolamZvonkaDesigner = False Then
                ReportProgressInfo(True)
                ReportSun.LoadLayout(SpravcaRozlozeni.AktualnyXmlSubor)
                ReportSun.ZaktualizujParametre(ReportSun)

                Try
                    ReportSun.CreateDocument()
                Catch ex As Exception
                    GlobalError.ShowErrorForm(ex, oAplikaciaWin, Me.SpravcaRozlozeni.AktualnyXmlSubor)
                Finally
                End Try
                ReportProgressInfo(False)
            End If

        End If
        ReportDefinitionSaved = False
        BarButtonNavrhar.Enabled = True
        BarButtonItemRefresh.Enabled = True

        ' Restores the process working directory to the application startup folder, so later
        ' relative paths resolve from there.
        Directory.SetCurrentDirectory(Application.StartupPath)

    End Sub


    Private Sub DajScriptText(lReport As DevExpress.XtraReports.UI.XtraReport)

    End Sub


    Public WithEvents RptDesignerClasic As ReportDesignerSun

    ''' <summary>
    ''' Chooses the report to edit: a fresh one from oReportPrehladBase (localreport True) or
    ''' ReportSun itself. It opens the ribbon designer when RRD_FORM or volajRibonDesigner is set,
    ''' otherwise the classic one. SpravcaRozlozeni must be set before the call, because its
    ''' definition file is read without a check.
    ''' </summary>
    Public Sub ShowDesigner(lzvonka As Boolean, Optional volajRibonDesigner As Boolean = False)

        zvonka = lzvonka

        ' An external call forces the classic designer unless the caller explicitly requests the
        ' ribbon one.
        If (zvonka) Then Me.SpravcaRozlozeni.RRD_FORM = False

        Dim reborRozlozenie As Boolean = False

        If Me.SpravcaRozlozeni Is Nothing Then
            reborRozlozenie = True
        Else
            ' The designer is made read-only when this check returns False (jeReadOnly = Not
            ' reborRozlozenie).
            reborRozlozenie = SpravcaRozlozeni.PreverSuborReadOnly(SpravcaRozlozeni.AktualnyXmlSubor)

        End If

        ' Display a hourglass cursor.
        SaveCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Dim pomReport As rptData = Nothing
        Dim NazovRozl As String = ""
        ' Picks the title word for basic, shared or own layouts; any other type leaves it empty.
        If (SpravcaRozlozeni.AktualnyDefinicnySubor.typObjektu = eTypDefSub.zakladny) Then
            NazovRozl = My.Resources.základnú_zostavu
        Else
            If (SpravcaRozlozeni.AktualnyDefinicnySubor.typObjektu = eTypDefSub.spolocny) Then
                NazovRozl = My.Resources.spoločnú_zostavu
            Else
                If (SpravcaRozlozeni.AktualnyDefinicnySubor.typObjektu = eTypDefSub.vlastny) Then
                    NazovRozl = My.Resources.vlastnú_zostavu
                End If
            End If
        End If

        formProgress.ZmenNadpis(My.Resources.Otváram_návrhár_zostáv_pre & NazovRozl, SpravcaRozlozeni.AktualnyDefinicnySubor.typObjektu)


        ReportProgressInfo(True)
        localreport = False

        If (oReportPrehladBase IsNot Nothing) Then

            ' When generateReport leaves a report in pomReport, that copy gets the reflector, the
            ' current layout file and ReportSun's parameters, and is built before the designer
            ' opens.
            oReportPrehladBase.generateReport(pomReport)
            If (pomReport IsNot Nothing) Then
                pomReport.PrintingSystem.ProgressReflector = Me.reflectorBar
                pomReport.LoadLayout(SpravcaRozlozeni.AktualnyXmlSubor)
                ReportSun.ZaktualizujParametre(pomReport)
                Try
                    pomReport.CreateDocument()
                Catch ex As Exception
                    GlobalError.ShowErrorForm(ex, oAplikaciaWin, SpravcaRozlozeni.AktualnyXmlSubor)
                Finally
                End Try
                localreport = True
            Else
                pomReport = ReportSun
                localreport = False
            End If
        Else
            pomReport = ReportSun
            localreport = False
        End If

        If (SpravcaRozlozeni IsNot Nothing) Then


            ' The parent form must be a bXtraForm, otherwise CType throws; its skin is captured
            ' before the designer window is created.
            Dim zzs As String = CType(Me.ParentForm, bXtraForm).LookAndFeel.ActiveSkinName


            If SpravcaRozlozeni.RRD_FORM = True Or volajRibonDesigner = True Then
                RptDesignerRibbon = New RRD_MainForm(oAplikaciaWin)
                RptDesignerRibbon.xrDesignMdiController1.OpenReport(pomReport)
                RptDesignerRibbon.Panel.FileName = SpravcaRozlozeni.AktualnyXmlSubor
                RptDesignerRibbon.jeReadOnly = Not reborRozlozenie
                NewSaveCommandHandler = New SaveCommandHandler(RptDesignerRibbon.Panel, SpravcaRozlozeni.AktualnyXmlSubor, Me.ReportPreview.AplikaciaData)

                NewSaveCommandHandler.ReportPanel = Me
                RptDesignerRibbon.Panel.AddCommandHandler(NewSaveCommandHandler)
                'Ukazka na ovplyvnevanie startu Designera
                If Not localreport Then
                    BarButtonItemRefresh.Enabled = False
                    BarButtonNavrhar.Enabled = False
                End If
                RptDesignerRibbon.Show()
            Else
                RptDesignerClasic = New ReportDesignerSun(Me.ReportPreview.AplikaciaWin, Me.oMemoryParametreRpt)
                RptDesignerClasic.panel.FileName = SpravcaRozlozeni.AktualnyXmlSubor
                RptDesignerClasic.panel.OpenReport(pomReport)
                RptDesignerClasic.jeReadOnly = Not reborRozlozenie
                NewSaveCommandHandler = New SaveCommandHandler(RptDesignerClasic.panel, SpravcaRozlozeni.AktualnyXmlSubor, Me.ReportPreview.AplikaciaData)

                NewSaveCommandHandler.ReportPanel = Me
                RptDesignerClasic.panel.AddCommandHandler(NewSaveCommandHandler)
                'Ukazka na ovplyvnevanie startu Designera
                If Not localreport Then
                    BarButtonItemRefresh.Enabled = False
                    BarButtonNavrhar.Enabled = False
                End If
                RptDesignerClasic.Show()
            End If

            ' If the global default skin differs from the parent form's, it is set back to the
            ' parent's skin and the designer is brought to the front.
            If (Not zzs.Equals(DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)) Then
                DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = zzs
                DevExpress.LookAndFeel.UserLookAndFeel.Default.UpdateStyleSettings()
                If (RptDesignerRibbon IsNot Nothing) Then
                    RptDesignerRibbon.BringToFront()

                Else
                    RptDesignerClasic.BringToFront()

                End If

            End If


        End If
        ' Clears the progress title and hides the form once the designer is shown.
        formProgress.ZmenNadpis("", Nothing)
        ReportProgressInfo(False)
    End Sub

    Public ReadOnly Property lparenform As Form
        Get
            Return Me.ParentForm
        End Get
    End Property

#End Region

    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return PrintBarManager1
        End Get
    End Property

#Region "premenne"

    ''' <summary>
    ''' Declared WithEvents so PrintingSystem_StartPrint receives StartPrint from whichever printing
    ''' system uPanelReportInit assigned.
    ''' </summary>
    Private WithEvents oPrintingSystem As DevExpress.XtraPrinting.PrintingSystemBase

    ''' <summary>
    ''' True while the designer holds a separately generated report rather than ReportSun.
    ''' </summary>
    Private localreport As Boolean = False

#End Region

#Region "progress"

    ''' <summary>
    ''' Creates the progress form and takes the reflector from it; uPanelReportInit later attaches
    ''' this reflector to the printing system.
    ''' </summary>
    Public Sub ProgresReflector()
        formProgress = New FormReportProgress(Me)
        reflectorBar = formProgress.Inicializuj()
    End Sub

#End Region


#Region "konstruktory a deklaracie"

    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
        If Not Systemove.IsDesignMode Then
            ' Skipped at design time, so the Visual Studio designer does not create the progress
            ' form.
            ProgresReflector()
        End If
    End Sub


    ''' <summary>
    ''' On closing, the designer releases its report, the preview is rebuilt from the saved layout,
    ''' and a preview opened only for an external design call is closed.
    ''' </summary>
    Private Sub RptDesignerBar_FormClosed(sender As Object, e As FormClosedEventArgs) Handles RptDesignerClasic.FormClosed
        RptDesignerClasic.panel.CloseReport()
        ObnovReport()
        If zvonka Then
            ReportPreview.Close()
        End If
    End Sub
    Private Sub RptDesignerRibbon_FormClosed(sender As Object, e As FormClosedEventArgs) Handles RptDesignerRibbon.FormClosed
        RptDesignerRibbon.Panel.CloseReport()
        ObnovReport()
        If zvonka Then
            ReportPreview.Close()
        End If
    End Sub

#End Region


    Private Sub RptDesigner1_Shown(sender As Object, e As EventArgs) Handles RptDesignerClasic.Shown
    End Sub
    Private Sub RptDesigner_Shown(sender As Object, e As EventArgs) Handles RptDesignerRibbon.Shown
    End Sub


    ''' <summary>
    ''' Keeps the layout manager's designer choice in sync with the check item.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        Me.SpravcaRozlozeni.RRD_FORM = BarCheckItem1.Checked
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        ObnovReport()
    End Sub

    ''' <summary>
    ''' Always opens the classic designer.
    ''' </summary>
    Private Sub BarButtonEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNavrhar.ItemClick
        Me.SpravcaRozlozeni.RRD_FORM = False
        ShowDesigner(False, False)
    End Sub
    ''' <summary>
    ''' Opens the ribbon designer, but only when a layout manager exists.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If Me.SpravcaRozlozeni IsNot Nothing Then
            Me.SpravcaRozlozeni.RRD_FORM = True
            ShowDesigner(False, False)
        End If
    End Sub

    Private Sub BarButtonItemSendAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSendAll.ItemClick
        VyrobPDFposielanie(False)

    End Sub

    ''' <summary>
    ''' Without prior export settings, defaults to PDF by e-mail and stores that object, so later
    ''' calls reuse it.
    ''' </summary>
    Private Sub VyrobPDFposielanie(ByVal editRtf As Boolean)
        If oTypExportuRpt Is Nothing Then
            oTypExportuRpt = New TypExportuRpt
            oTypExportuRpt.SendEmail = True
            oTypExportuRpt.TypExportTo = TypExportuRpt.eTypExportType.Pdf
        End If
        ExportSend(oTypExportuRpt, editRtf)
    End Sub

    Private Sub ExportujVyberom()
        ExportSend(oTypExportuRpt, False)
    End Sub

    ''' <summary>
    ''' Stops page generation of ReportSun if it exists.
    ''' </summary>
    Public Sub stopReportBuild()
        If ReportSun IsNot Nothing Then
            ReportSun.StopPageBuilding()
        End If
    End Sub

    Private WithEvents oInfoList As InfoList = Nothing

    Private Sub zatvorilInfoList() Handles oInfoList.ZavrelOkno
        ZatvorInfoWind()
    End Sub

    ''' <summary>
    ''' Closes the window and clears the field, so calling again does nothing.
    ''' </summary>
    Private Sub ZatvorInfoWind()
        If Not IsNothing(oInfoList) Then
            oInfoList.CloseWindow()
            oInfoList = Nothing
        End If
    End Sub

    Private _TempDirPict As String = ""

End Class
