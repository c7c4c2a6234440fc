' Routes print and export requests for a report panel control. Direct printing and printing with a
' dialog go through a grid printing link when `NemamReport` is set and a link exists, and
' otherwise through a `ReportPrintTool` built on `ReportSun`. Export calls `ExportujVyberom` when
' an export type is set, and otherwise clicks a preview bar item. Both print paths must first pass
' `MozemTlacitVyskladnovaciList`. During the call, `PreskocitKontroluVyskladnovaciehoListu` is
' raised and then cleared in a `Finally` block.
Imports DevExpress.Utils
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelRpx
    Inherits System.Windows.Forms.UserControl
    Implements IPanelRozlozenia

    Public WithEvents RptDesignerRibbon As RRD_MainForm
    Private WithEvents Panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku


    Public Property oAplikaciaData As AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin


    Public Function ReportPreview() As frmReportPreview
        ' Converts the hosting form implicitly, so it returns Nothing when the control has no
        ' parent form.
        Return Me.ParentForm
    End Function

    Public ReadOnly Property lpanelName As String
        Get
            Return Me.Name
        End Get
    End Property

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            ' Returns Nothing while `oReportHelperBase` is not set.
            Return oReportHelperBase?.PrefixUserDir
        End Get
    End Property

    Private Function HasPath(reportFile As String) As Boolean
        ' Any backslash counts as a path, so "a.repx" gives False and "C:\r\a.repx" gives True.
        Return reportFile.Contains("\")
    End Function

    Public Overloads Sub PrintReport(coTlacim As eTypTlaceCo)

        ' Only the two print modes are guarded; export proceeds without this check.
        If (coTlacim = eTypTlaceCo.TlacitPriamo OrElse
            coTlacim = eTypTlaceCo.TlacitZVyberom) AndAlso
           Not MozemTlacitVyskladnovaciList() Then Return

        PreskocitKontroluVyskladnovaciehoListu =
                coTlacim = eTypTlaceCo.TlacitPriamo OrElse coTlacim = eTypTlaceCo.TlacitZVyberom
        Try
            Select Case coTlacim
                Case eTypTlaceCo.TlacitPriamo
                    ' When `NemamReport` is set and both the link and its `link` member exist, the
                    ' grid's own printing system is printed instead of `ReportSun`.
                    If NemamReport And lLinkTlacZGridu IsNot Nothing AndAlso lLinkTlacZGridu.link IsNot Nothing Then
                        Dim oPrintTool = New PrintTool(lLinkTlacZGridu.link.PrintingSystem)
                        oPrintTool.Print()
                        oPrintTool.Dispose()
                    Else
                        Dim printTool1 As New ReportPrintTool(ReportSun, False)
                        PrintControl1.PrintingSystem.ShowPrintStatusDialog = True
                        PrintControl1.PrintingSystem.ShowMarginsWarning = False
                        ' Duplex is applied only when the printer supports it and the report asks
                        ' for a nonzero mode, and the report is prepared for duplex after the
                        ' setting is copied.
                        If printTool1.PrinterSettings.CanDuplex And ReportSun.Duplex <> 0 Then
                            printTool1.PrinterSettings.Duplex = ReportSun.Duplex
                            ReportSun.PrepareDuplexReport()
                        End If
                        ' An empty selected printer leaves the tool's printer setting unchanged.
                        If ReportSun.VybranaTlaciaren.IsNotEmpty Then
                            printTool1.PrinterSettings.PrinterName = ReportSun.VybranaTlaciaren
                        End If
                        printTool1.Print()
                    End If
                Case eTypTlaceCo.TlacitZVyberom
                    If NemamReport And lLinkTlacZGridu IsNot Nothing AndAlso lLinkTlacZGridu.link IsNot Nothing Then
                        Dim oPrintTool = New PrintTool(lLinkTlacZGridu.link.PrintingSystem)
                        oPrintTool.PrintDialog()
                        oPrintTool.Dispose()
                    Else
                        Dim printTool1 As New ReportPrintTool(ReportSun, False)
                        PrintControl1.PrintingSystem.ShowPrintStatusDialog = True
                        PrintControl1.PrintingSystem.ShowMarginsWarning = False
                        printTool1.PrintDialog(Me.ParentForm)
                    End If
                Case eTypTlaceCo.ExportTo
                    If oTypExportuRpt IsNot Nothing Then
                        ExportujVyberom()
                    Else
                        PrintPreviewBarItem24.PerformClick()
                    End If
            End Select
        Finally

            ' Resetting in `Finally` restores the check for later calls even when printing throws.
            PreskocitKontroluVyskladnovaciehoListu = False
        End Try
    End Sub


End Class
