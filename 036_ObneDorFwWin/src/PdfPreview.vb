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
