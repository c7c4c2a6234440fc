' Lists mail records (tMail) read-only and, on a double-click, opens the mail's stored copy with
' the program the system associates with its file type. The constructor routes grid double-clicks
' to OnGridControl_DoubleClick, which builds the file path from the global history folder, the
' mail's Oid and an extension chosen by sending method.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports ObneDor.EcoSun.Data


Public Class GridMaily
    Inherits ObneDor.Fw.Win.bXtraForm


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované Windows Form Designer. 
        InitializeComponent()
        uPanelGrid.NieBaseGridDvojklik = True
        AddHandler uPanelGrid.GridControl.DoubleClick, AddressOf OnGridControl_DoubleClick
    End Sub

    Private Sub OnGridLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An EcoSun unit of work: a mail's organisation (tOrganizacia) loads only in one (s22d).
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lCollectionSource As New XPServerCollectionSourceSun(lUow, GetType(tMail))
        uPanelGrid.ZapniLenPrezeranie()
        uPanelGrid.InitAsParent(lCollectionSource, Nothing, AplikaciaWin, False, False)
    End Sub

    Private Sub OnGridControl_DoubleClick(sender As Object, e As EventArgs)

        ' DoubleClick's EventArgs carries no position, so the cursor is converted to grid
        ' coordinates to find what was clicked.
        Dim lHitInfo = uPanelGrid.GridView.CalcHitInfo(uPanelGrid.GridControl.PointToClient(Control.MousePosition))
        ' Clicks outside data rows, such as on headers or empty space, do nothing.
        If lHitInfo.InRow = False Then Exit Sub
        If lHitInfo.HitTest = CType(13, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest) Then Exit Sub

        'otvorime predchadzajucu notifikaciu
        Dim lmail As tMail = DirectCast(uPanelGrid.GridView.GetRow(uPanelGrid.GridView.FocusedRowHandle), tMail)
        Dim lsuffix As String
        ' Outlook sends are stored as .msg and all others as .eml, so a mail with Oid 42 sent via
        ' Outlook maps to 42.msg in the history folder.
        Select Case lmail.SposobOdoslania
            Case eSposobOdoslania.Outlook, eSposobOdoslania.OutlookPriamo
                lsuffix = "msg"
            Case Else
                lsuffix = "eml"
        End Select
        Dim setGlob As tNastaveniaEcoSunGlobal = DirectCast(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        Dim lCesta As String = Path.Combine(setGlob.WebMailyHistoriaAdresar, $"{lmail.Oid}.{lsuffix}")

        ' If no stored file exists, the double-click is silently ignored.
        If File.Exists(lCesta) Then
            Dim lInfo As New System.Diagnostics.ProcessStartInfo(lCesta)
            ' Shell execution lets the system pick the viewer for the .msg or .eml file.
            lInfo.UseShellExecute = True
            System.Diagnostics.Process.Start(lInfo)
        End If

    End Sub

End Class
