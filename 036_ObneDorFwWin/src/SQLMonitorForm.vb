''' <summary>
''' The SQL monitor: while the window is open it lists each SQL statement the data layer runs, with
''' the time it ran. The XPO providers write every statement to Trace when the "XPO" trace switch is
''' at Verbose; the window raises the switch, listens through TraceToInfo and puts the switch back
''' when it closes.
''' </summary>
Public Class SQLMonitorForm

    Private WithEvents oNacuvac As TraceToInfo
    Private ReadOnly oZoznam As New DataTable("SqlMonitor")
    Private lPovodnaUroven As System.Diagnostics.TraceLevel

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        oZoznam.Columns.Add("Cas", GetType(DateTime))
        oZoznam.Columns.Add("Sql", GetType(String))
        Me.GridControlSql.DataSource = oZoznam
    End Sub

    Private Sub SQLMonitorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        lPovodnaUroven = DevExpress.Xpo.DB.ConnectionProviderSql.xpoSwitch.Level
        DevExpress.Xpo.DB.ConnectionProviderSql.xpoSwitch.Level = System.Diagnostics.TraceLevel.Verbose
        oNacuvac = New TraceToInfo
        oNacuvac.Start(True)
    End Sub

    Private Sub SQLMonitorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If oNacuvac Is Nothing Then Exit Sub
        DevExpress.Xpo.DB.ConnectionProviderSql.xpoSwitch.Level = lPovodnaUroven
        oNacuvac.Stop()
        oNacuvac = Nothing
    End Sub

    ''' <summary>Trace lines come on the thread that ran the SQL; the row is added on the window's thread.</summary>
    Private Sub oNacuvac_TraceTextInfo(sender As Object, ltext As String) Handles oNacuvac.TraceTextInfo
        If Me.IsDisposed Then Exit Sub
        Dim lCas As DateTime = DateTime.Now
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of DateTime, String)(AddressOf PridajRiadok), lCas, ltext)
        Else
            PridajRiadok(lCas, ltext)
        End If
    End Sub

    Private Sub PridajRiadok(ByVal lCas As DateTime, ByVal ltext As String)
        oZoznam.Rows.Add(lCas, ltext)
        Me.GridViewSql.RefreshData()
        Me.GridViewSql.MoveLast()
    End Sub

End Class
