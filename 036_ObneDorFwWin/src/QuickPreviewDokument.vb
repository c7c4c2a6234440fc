''' <summary>
''' Previews the attachment focused in a grid panel by passing the panel's collection and focused
''' item to an embedded PDF panel, then closes the viewer's document when the form closes.
''' </summary>
Public Class QuickPreviewDokument
    Inherits bXtraForm

    Private OdkazPanelu As uPanelGridFile

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lOdkazPanelu As uPanelGridFile)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OdkazPanelu = lOdkazPanelu

        ' CType throws InvalidCastException if the focused object or data source has another type.
        Dim lPriloha As ObneDor.Fw.Data.tPrilohaNpBase = CType(OdkazPanelu.FocusedObject, ObneDor.Fw.Data.tPrilohaNpBase)
        Dim lKolekcia As ObneDor.Fw.Data.XPCollectionSun = CType(OdkazPanelu.DataSource, ObneDor.Fw.Data.XPCollectionSun)
        UPanelPdf1.ZapniPreNoveSchvalovanie(lKolekcia, lPriloha, False)
        UPanelPdf1.PanelGridPrilohy = OdkazPanelu

    End Sub
    Private Sub QuickPreviewDokument_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after the form closes.
        UPanelPdf1.PdfViewer1.CloseDocument()
    End Sub
End Class
