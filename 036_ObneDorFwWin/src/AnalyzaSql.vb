' Hosts a grid panel that analyzes SQL text held in a memory stream, then turns the panel's
' results into a snapshot record. The stream is stored by the constructor and analyzed when the
' form loads. urobSnap can run the analysis again before copying the text and totals into a new
' tAnalyzaSqlSnapShot bound to the given unit of work.
Imports System.IO

Public Class AnalyzaSql
    Inherits bXtraForm
    Dim iMemoryStream As MemoryStream

    Public Sub New(lAplikaciaWin As AplikaciaWin, oMemoryStream As MemoryStream)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iMemoryStream = oMemoryStream
    End Sub

    Private Sub AnalyzaSql_Load(sender As Object, e As EventArgs) Handles Me.Load
        UPanelGridAnalyzaSql1.spustAnalyzovanie(iMemoryStream, Me.AplikaciaWin, True)
    End Sub
    ''' <summary>
    ''' When ako is True the stream is analyzed again, passing False as the last argument where Load
    ''' passes True; otherwise the totals come from the last analysis. PocetSQLov is the row count,
    ''' and Kbytes, RowCount and TrvanieSek are sums over all xpanalyazaSql rows.
    ''' </summary>
    Friend Function urobSnap(uow As ObneDor.Fw.Data.UnitOfWorkSun, ako As Boolean, lproadie As Integer) As ObneDor.Fw.Data.tAnalyzaSqlSnapShot
        If ako Then
            UPanelGridAnalyzaSql1.spustAnalyzovanie(iMemoryStream, Me.AplikaciaWin, False)
        End If
        Dim oAnalyzaSqlSnapShot As New ObneDor.Fw.Data.tAnalyzaSqlSnapShot(uow)
        oAnalyzaSqlSnapShot.TextSql = UPanelGridAnalyzaSql1.textStream
        oAnalyzaSqlSnapShot.DatumSnap = Now
        oAnalyzaSqlSnapShot.Poradie = lproadie
        oAnalyzaSqlSnapShot.PocetSQLov = UPanelGridAnalyzaSql1.xpanalyazaSql.Count
        oAnalyzaSqlSnapShot.Kbytes = UPanelGridAnalyzaSql1.xpanalyazaSql.Sum(Function(x) x.Kbytes)
        oAnalyzaSqlSnapShot.RowCount = UPanelGridAnalyzaSql1.xpanalyazaSql.Sum(Function(x) x.RowCount)
        oAnalyzaSqlSnapShot.TrvanieSek = UPanelGridAnalyzaSql1.xpanalyazaSql.Sum(Function(x) x.TrvanieSek)
        Return oAnalyzaSqlSnapShot
    End Function
End Class
