' A designer window that hosts UPanelSnap1 for editing one Snap template file. The constructor
' hands the panel the application data, the data source dictionary, the file path and the
' read-only flag. Load then initializes the panel with that file and titles the window. Closing
' the form calls CloseAndSave on the panel.
Imports System
Imports System.IO
Imports DevExpress.Snap.Core.API
Imports DevExpress.Snap.Extensions
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.My.Resources
Imports ObneDor.Fw.Data


Public Class SnapDesigner
    Dim nazov_SNX_file As String

    Public Sub New(lAplikaciaWin As AplikaciaWin, pSnapDataSurceDictionary As SnapDataSourceDictionary, lSNXFile As String, lPreverSuborReadOnly As Boolean)
        InitializeComponent()
        Info.Cakaj(True, Spúšťa_sa_editor_šablóny_SNAP)
        Me.AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData
        UPanelSnap1.oAplikaciaData = AplikaciaData
        UPanelSnap1.oAplikaciaWin = Me.AplikaciaWin
        nazov_SNX_file = lSNXFile
        UPanelSnap1.SnapDataSurceDictionary = pSnapDataSurceDictionary
        UPanelSnap1.jeReadonly = lPreverSuborReadOnly
    End Sub

    ''' <summary>
    ''' Every close path, including the window's close button, goes through the panel's
    ''' CloseAndSave.
    ''' </summary>
    Private Sub PivotForm_FormClosing(ByVal sender As Object,
    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        UPanelSnap1.CloseAndSave()
    End Sub

    Private Sub frmReportPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In the designer there is no real file, so the panel initialization and title setup run
        ' only at runtime.
        If Systemove.IsDesignMode Then
        Else
            UPanelSnap1.uPanelReportInit(nazov_SNX_file)
            Dim oFI As FileInfo
            oFI = New FileInfo(nazov_SNX_file)
            ' The title uses the file name up to its first dot, so "Invoice.v2.snx" gives
            ' "Invoice".
            Me.Text = Dizajnér_šablóny & oFI.Name.Split("."c)(0)
        End If
    End Sub
End Class
