''' <summary>A customer of the chart test, with his sales per month (the chart panel draws a record's collection).</summary>
Public Class tOdberatelGrafTest
    Inherits XPObjectObneDor
    ''' <summary>
    ''' XPO creates instances through this Session constructor when it loads records.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _nazov As String
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value and raises the change notice the unit of work
            ' tracks for its commit.
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    ''' <summary>
    ''' The same association name on tOdbytGrafTest.Odberatel pairs the two ends, so adding to this
    ''' collection sets that reference.
    ''' </summary>
    <Association("OdberatelGrafTest-Odbyt")>
    Public ReadOnly Property OdbytPoMesiacoch As XPCollection(Of tOdbytGrafTest)
        Get
            Return GetCollection(Of tOdbytGrafTest)("OdbytPoMesiacoch")
        End Get
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class

''' <summary>A month's sales of a customer.</summary>
Public Class tOdbytGrafTest
    Inherits XPObjectObneDor
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _rokMesiac As String
    Public Property RokMesiac As String
        Get
            Return _rokMesiac
        End Get
        Set(value As String)
            SetPropertyValue("RokMesiac", _rokMesiac, value)
        End Set
    End Property
    Private _trzba As Decimal
    Public Property TrzbaBezDPH As Decimal
        Get
            Return _trzba
        End Get
        Set(value As Decimal)
            SetPropertyValue("TrzbaBezDPH", _trzba, value)
        End Set
    End Property
    Private _odberatel As tOdberatelGrafTest
    ''' <summary>
    ''' This is the many side of the association, and its name must match the one on
    ''' OdbytPoMesiacoch.
    ''' </summary>
    <Association("OdberatelGrafTest-Odbyt")>
    Public Property Odberatel As tOdberatelGrafTest
        Get
            Return _odberatel
        End Get
        Set(value As tOdberatelGrafTest)
            SetPropertyValue("Odberatel", _odberatel, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return RokMesiac
        End Get
    End Property
End Class

''' <summary>
''' The chart panel uPanelChart (issue 5, analytics and documents) as a grid's child, as the customer window puts it
''' on its sales tab (InitAsGridChild over the focused customer's sales per month, bars).
''' </summary>
Public Class ChartTesty

    <Fact>
    Public Sub Chart_AkoDietaGriduKresliKolekciuZaznamu()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.VytvorTabulky(GetType(tOdberatelGrafTest), GetType(tOdbytGrafTest))
                         Dim uow As New UnitOfWorkSun(p.AppData)
                         Dim o As New tOdberatelGrafTest(uow) With {.Nazov = "Alfa"}
                         ' Two months, 120 and 80, which the chart must show as two bar points.
                         o.OdbytPoMesiacoch.Add(New tOdbytGrafTest(uow) With {.RokMesiac = "2024/01", .TrzbaBezDPH = 120D})
                         o.OdbytPoMesiacoch.Add(New tOdbytGrafTest(uow) With {.RokMesiac = "2024/02", .TrzbaBezDPH = 80D})
                         uow.CommitChanges()
                         Dim body As New List(Of String)
                         Dim chyba As Exception = Nothing
                         ' The callback is registered before the grid window is shown, so it runs
                         ' on the frmVyberZGridu that the call below opens.
                         Using KedSaOtvori(Of frmVyberZGridu)(
                             Sub(f)
                                 Try
                                     Dim grid = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")
                                     ' Waits up to 40 × 50 ms = 2 s for rows to load, pumping
                                     ' messages so loading can progress. The first row is then
                                     ' focused, and the chart's collection comes from it.
                                     For i = 1 To 40
                                         If grid.GridView.RowCount > 0 Then Exit For
                                         Application.DoEvents()
                                         Threading.Thread.Sleep(50)
                                     Next
                                     grid.GridView.FocusedRowHandle = 0
                                     Dim graf As New uPanelChart With {.Dock = DockStyle.Bottom, .Height = 200}
                                     f.Controls.Add(graf)
                                     ' The chart draws the focused row's OdbytPoMesiacoch, with
                                     ' RokMesiac as the argument and TrzbaBezDPH as the value.
                                     graf.InitAsGridChild(grid, "OdbytPoMesiacoch", "RokMesiac", "TrzbaBezDPH", DevExpress.XtraCharts.ViewType.Bar, p.AppWin)
                                     Dim seria = DirectCast(graf.Controls.Find("BChartControl1", True).First(), DevExpress.XtraCharts.ChartControl).Series(0)
                                     For Each b As DevExpress.XtraCharts.SeriesPoint In seria.Points
                                         ' Each point becomes "argument=value" in invariant
                                         ' formatting, so 120D gives "2024/01=120" in any culture.
                                         body.Add(CStr(b.Argument) & "=" & CDbl(b.Values(0)).ToString(Globalization.CultureInfo.InvariantCulture))
                                     Next
                                 Catch ex As Exception
                                     ' A failure inside the form's callback is kept and rethrown
                                     ' only after the form is closed, so it surfaces as a test
                                     ' failure.
                                     chyba = ex
                                 End Try
                                 ' Closing the form lets the call that showed it return, so the
                                 ' test can go on.
                                 If Not f.IsDisposed Then f.Close()
                             End Sub)
                             AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tOdberatelGrafTest), EditMod.Oprava)
                             Application.DoEvents()
                         End Using
                         If chyba IsNot Nothing Then Throw New Exception("check on the chart failed", chyba)
                         ' Sorting makes the check independent of the order of the points.
                         Assert.Equal({"2024/01=120", "2024/02=80"}, body.OrderBy(Function(x) x).ToArray())
                     End Sub)
        End Using
    End Sub
End Class
