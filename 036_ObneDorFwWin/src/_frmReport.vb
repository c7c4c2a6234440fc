' Lets the user preview an XtraReport and edit its layout in the report designer. The constructors
' store the report, and the one that takes a file name also loads the layout from the reports
' folder. The edit button opens the designer with a SaveCommandHandler1 that takes over save
' commands, writes the layout to a file under the startup folder and sets the form's
' ReportDefinitionSaved flag. When the designer closes, the form rebuilds the document if that
' flag is set and otherwise reloads the layout from ReportFile, then clears the flag. The wait
' cursor set before the designer opens is restored once the designer is shown.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner

Public Class _frmReport

    Private SaveCursor As Cursor
    Private Report As XtraReport
    Private RepxFile As String
    Private ReportFile As String
    ''' <summary>
    ''' Created once with the form, so every edit session reuses the same designer window;
    ''' WithEvents lets the Shown handler restore the cursor.
    ''' </summary>
    Private WithEvents RptDesigner As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx

    ''' <summary>
    ''' Set to True only by SaveCommandHandler1.Save and reset to False after each designer session,
    ''' so a save in one session does not carry over to the next.
    ''' </summary>
    Public ReportDefinitionSaved As Boolean = False

    Private Sub BSimpleButtonUprava_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonUprava.Click
        ' Handler pre uchovanie zmien z Report Designera služiacim na úpravu reportu
        SaveCursor = Cursor.Current ' save the current cursor 
        Cursor.Current = Cursors.WaitCursor
        Dim designPanel As XRDesignPanel = RptDesigner.DesignPanel
        Dim saveHandler As New SaveCommandHandler1(designPanel, Application.StartupPath & "\" & RepxFile)
        ' ReportForm must be assigned before any save command arrives, because Save writes the
        ' flag through it.
        saveHandler.ReportForm = Me
        designPanel.AddCommandHandler(saveHandler)
        designPanel.OpenReport(Report) ' load the report into design form
        RptDesigner.ShowDialog()
        designPanel.CloseReport() ' clear the design form
        If ReportDefinitionSaved Then
            Report.CreateDocument()
        Else
            ' AK nedošlo k uloženiu, tak odpadlo vnútroblokové aj vnútrostránkové prepočítavanie reportu
            Report.LoadLayout(ReportFile) ' force reload from XML file
        End If
        ReportDefinitionSaved = False
        IO.Directory.SetCurrentDirectory(Application.StartupPath) ' change the current directory as the Report Designer changed the directory  
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lReport As XtraReport)
        InitializeComponent()
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        Report = lReport
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lreport As XtraReport, ByVal lRepxFile As String)
        InitializeComponent()
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        Report = lreport
        RepxFile = lRepxFile
        ' zostava načítaná z existujúceho XML
        ReportFile = AplikaciaData.Cesty.ReportsFolder & "\" & RepxFile
        Report.LoadLayout(ReportFile) ' Načítanie zostavy zo súboru
    End Sub

    Private Sub BSimpleButtonPrehlad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrehlad.Click
        Report.ShowPreview()
    End Sub

    Private Sub RptDesigner_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles RptDesigner.FormClosed

    End Sub

    Private Sub RptDesigner_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles RptDesigner.Shown
        Cursor.Current = SaveCursor
    End Sub

End Class

Public Class SaveCommandHandler1
    Implements ICommandHandler

    Private panel As XRDesignPanel
    Private RepxFile As String
    Public ReportForm As _frmReport

    Public Sub New(ByVal panel As XRDesignPanel, ByVal SaveRepxFile As String)
        Me.panel = panel
        RepxFile = SaveRepxFile
    End Sub

    Public Overridable Sub HandleCommand(ByVal command As ReportCommand, ByVal args() As Object, ByRef handled As Boolean)
        If Not CanHandleCommand(command) Then
            Return
        End If
        Save()
        handled = True
    End Sub

    Public Overridable Function CanHandleCommand(ByVal command As ReportCommand) As Boolean
        ' Both Save and Save As go to the one fixed path given at construction, and no other
        ' command is taken.
        Return command = ReportCommand.SaveFile Or command = ReportCommand.SaveFileAs
    End Function

    ' The designer's command interface passes no "handled" flag and asks CanHandleCommand with useNextHandler.
    Private Sub HandleCommandDesignera(ByVal command As ReportCommand, ByVal args() As Object) Implements ICommandHandler.HandleCommand
        ' The handled result is discarded here, because the interface method has no parameter to
        ' return it through.
        HandleCommand(command, args, False)
    End Sub

    Private Function CanHandleCommandDesignera(ByVal command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements ICommandHandler.CanHandleCommand
        ' For any command other than the two saves, useNextHandler is True, so the designer passes
        ' the command to its next handler.
        useNextHandler = Not CanHandleCommand(command)
        Return Not useNextHandler
    End Function

    Public Sub Save()
        Dim currentCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        panel.Report.SaveLayout(RepxFile)
        Cursor.Current = currentCursor
        ' The report is marked as saved only after SaveLayout returns, so if SaveLayout throws,
        ' the report state and the form's flag stay unchanged.
        panel.ReportState = ReportState.Saved
        ReportForm.ReportDefinitionSaved = True
    End Sub

End Class
