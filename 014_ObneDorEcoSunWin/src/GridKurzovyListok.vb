' Shows tKurzovyListok rows in a grid panel and a line chart that share one server-side
' collection. The collection is built when the form loads, filtered by Criteria, and handed to
' both the chart and the panel, with EditKurzovyList as the panel's edit form. When the panel
' reports a selection, the chart is rebuilt and a caption is set. NastavMenu passes a currency Oid
' on to the panel.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraCharts

Public Class GridKurzovyListok
    Inherits Win.bXtraFormEcoSun

    ''' <summary>
    ''' Stays Nothing unless the parameter constructor copies it. It is read only when the form
    ''' loads.
    ''' </summary>
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Private KlCol As XPServerCollectionSourceSun
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        Criteria = lGridFormParametre.Criteria

        Me.InitializeComponent()
    End Sub

    Public Sub NastavMenu(ByVal lmenaOid As String)
        Me.UPanelGridKurListok.NastavMenuZvonka(lmenaOid)
    End Sub

    ''' <summary>
    ''' In the designer this exits before any data is created. Outside it, one unit of work backs
    ''' the collection that both the chart and the grid panel use.
    ''' </summary>
    Private Sub GridHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Dim oUow As EcoSun.Data.UnitOfWorkEcoSun
        oUow = New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        KlCol = New XPServerCollectionSourceSun(oUow, GetType(EcoSun.Data.tKurzovyListok), Criteria, False)
        BChartControl1.DataSource = KlCol

        Me.UPanelGridKurListok.InitAsParent(KlCol, GetType(EditKurzovyList), Me.AplikaciaWin, False, False)

    End Sub


    ''' <summary>
    ''' Plots Stred against Datum as one line with no legend entry. It is called only after
    ''' Series.Clear, so Series(0) is this line.
    ''' </summary>
    Private Sub InitializeChart()

        ' Create a line series.
        Dim series2 As New Series("series1", ViewType.Line)
        ' Specify its data source.
        series2.ArgumentDataMember = "Datum"
        series2.ValueDataMembers.AddRange(New String() {"Stred"})

        series2.ShowInLegend = False

        BChartControl1.InitChart(series2)

    End Sub

    ''' <summary>
    ''' The chart is drawn only when a currency is given and the collection's fixed filter mentions
    ''' MENA.OID; otherwise the chart is cleared and a prompt is shown.
    ''' </summary>
    Private Sub UPanelGridKurListok_VybralNieco(lvybrMena As String, lvybranyDatum As String) Handles UPanelGridKurListok.VybralNieco
        If String.IsNullOrEmpty(lvybrMena) Or KlCol.FixedFilterCriteria?.ToString.ToUpper.Contains("MENA.OID") = False Or KlCol.FixedFilterCriteria Is Nothing Then
            BLabel1.Text = "Pre zobrazenie grafu vyberte menu"
            BChartControl1.Series.Clear()
        Else
            BChartControl1.Series.Clear()
            Me.InitializeChart()
            Dim maxOd As String = String.Empty
            If BChartControl1.maxPoint IsNot Nothing Then maxOd = "   Max: " & BChartControl1.maxPoint.Values(0).ToString
            Dim minOd As String = String.Empty
            If BChartControl1.minPoint IsNot Nothing Then minOd = "   Min: " & BChartControl1.minPoint.Values(0).ToString

            Dim obdobie As String = String.Empty
            ' The period shows the last point's date first, then the first point's date. It stays
            ' empty when the series has no points.
            If BChartControl1.Series(0).Points.Count > 0 Then obdobie = BChartControl1.Series(0).Points(BChartControl1.Series(0).Points.Count - 1).DateTimeArgument.ToShortDateString & " - " & BChartControl1.Series(0).Points(0).DateTimeArgument.ToShortDateString

            BLabel1.Text = lvybrMena & lvybranyDatum & " [" & obdobie & "]" & maxOd & minOd
        End If

    End Sub
End Class
