Public Class PdfPreview
    Inherits ObneDor.Fw.Win.bXtraForm

    Public oSnapHelperBase As SnapHelperBase
    Public oTypExportuRpt As TypExportuRpt

    ''' <summary>
    ''' InitializeComponent must run first because UPanelPdf1 is created there.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lPrilohy As ObneDor.Fw.Data.XPCollectionSun, ByVal aktualnyzaznam As ObneDor.Fw.Data.tPrilohaBase)
        ' This call is required by the designer.
        InitializeComponent()

        ' The wait message is shown before the attachments are loaded into the panel.
        Info.Cakaj(True, My.Resources.Resources.Vytváram_náhľad_zostavy)
        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = Me.AplikaciaData

        Me.UPanelPdf1.ZapniPreNoveSchvalovanie(lPrilohy, Nothing, True)

        Me.AplikaciaWin.PridelAplikacnuIconu(Me)

    End Sub

End Class

''' <summary>
''' A window that shows one PDF document given by its pdfSunParam: the target file when it exists, else
''' the original. RobimRefresh loads it again (a derived viewer may first make a new file); DajPrazdny
''' empties the viewer.
''' </summary>
Public Class FormPdfViewer
    Inherits ObneDor.Fw.Win.bXtraForm

    Protected opdfSunParam As pdfSunParam
    Friend WithEvents PdfViewer1 As New DevExpress.XtraPdfViewer.PdfViewer With {.Dock = DockStyle.Fill}
    Private WithEvents ButtonRefresh As New ToolStripButton("Refresh")

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lpdfSunParam As pdfSunParam)
        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin?.AplikaciaData
        opdfSunParam = lpdfSunParam
        Size = New Size(900, 700)
        Controls.Add(PdfViewer1)
        Controls.Add(New ToolStrip(New ToolStripItem() {ButtonRefresh}))
    End Sub

    ''' <summary>The file shown: the target PDF once it exists, else the original one.</summary>
    Public ReadOnly Property SuborPdf As String
        Get
            If opdfSunParam Is Nothing Then Return ""
            If Not String.IsNullOrEmpty(opdfSunParam.TargetPDFName) AndAlso IO.File.Exists(opdfSunParam.TargetPDFName) Then Return opdfSunParam.TargetPDFName
            Return opdfSunParam.OriginalPDFName
        End Get
    End Property

    Public Overridable Sub RobimRefresh()
        DajPrazdny()
        If Not String.IsNullOrEmpty(SuborPdf) AndAlso IO.File.Exists(SuborPdf) Then
            PdfViewer1.LoadDocument(SuborPdf)
            If String.IsNullOrEmpty(Text) Then Text = IO.Path.GetFileName(SuborPdf)
        End If
    End Sub

    Public Sub DajPrazdny()
        PdfViewer1.CloseDocument()
    End Sub

    Private Sub FormPdfViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RobimRefresh()
    End Sub

    Private Sub ButtonRefresh_Click(sender As Object, e As EventArgs) Handles ButtonRefresh.Click
        RobimRefresh()
    End Sub

End Class
