' Shows a dashboard preview form around a dashboard panel, fed either by an XPO data helper or by
' an SQL data helper. The constructor that is called decides which helper the panel receives. Both
' constructors use Init to pass the panel the grid name, the calling form's name, the RobimVlastny
' flag and the application objects, and to set the form icon. Only the SQL constructor sets
' SettingsDir to "BI" and puts Popis into the title. Load initialises the panel, and closing the
' form calls its CloseAndSave.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.My.Resources

Public Class DashPreview
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pDashDataSourceDictionary As DashboardXpoDataHelper,
                   ByVal lRepxFile As String, ByVal nazovGridu As String, ByVal NazovVolanehoFormu As String, ByVal lRobimVlastny As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        ' The repx path parameter is not passed on in either constructor.
        Init(lAplikaciaWin, nazovGridu, NazovVolanehoFormu, lRobimVlastny)
        Me.UPanelDashBoard1.oDashboardXpoDataHelper = pDashDataSourceDictionary

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pDashboardSQLDataDictionary As DashboardSQLDataHelper,
                   ByVal Popis As String, ByVal lRepxFile As String, ByVal nazovGridu As String, ByVal NazovVolanehoFormu As String,
                   ByVal lRobimVlastny As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' SettingsDir is assigned before Init, and only for the SQL-based preview.
        SettingsDir = "BI"

        Init(lAplikaciaWin, nazovGridu, NazovVolanehoFormu, lRobimVlastny)
        ' Sets the SQL flag before the SQL helper is handed over, matching the XPO/SQL split used
        ' by the designer form.
        Me.UPanelDashBoard1.SQLdata = True
        Me.UPanelDashBoard1.oDashboardSQLDataHelper = pDashboardSQLDataDictionary

        ' Example: Popis "Sales" gives the title "Dashboard: Sales". The XPO constructor sets no
        ' title here.
        Me.Text = "Dashboard: " & Popis

    End Sub

    Private Sub Init(ByVal lAplikaciaWin As AplikaciaWin, ByVal nazovGridu As String,
                     ByVal NazovVolanehoFormu As String, ByVal lRobimVlastny As Boolean)


        Info.Cakaj(True, Resources.Vytváram_náhľad_zostavy)

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = Me.AplikaciaData

        Me.UPanelDashBoard1.NazovPracovnehoPrvku = nazovGridu
        ' NadradeneOkno keeps the name of the calling form, separately from the grid name given to
        ' the panel.
        NadradeneOkno = NazovVolanehoFormu
        Me.UPanelDashBoard1.RobimVlastny = lRobimVlastny
        Me.UPanelDashBoard1.oAplikaciaData = Me.AplikaciaData
        Me.UPanelDashBoard1.oAplikaciaWin = Me.AplikaciaWin
        ' Runs last in Init, after the application object has been stored.
        Me.AplikaciaWin.PridelAplikacnuIconu(Me)

    End Sub

    Private Sub PivotForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close runs the panel's save, whichever way the form is closed.
        Me.UPanelDashBoard1.CloseAndSave()
    End Sub

    Private Sub frmReportPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skips initialisation when the form is opened in the designer, where none of these
        ' objects are set.
        If Systemove.IsDesignMode = True Then Return

        ' Unlike the designer form, the panel is initialised with True rather than a file path.
        Me.UPanelDashBoard1.uPanelReportInit(True)

    End Sub
  

End Class
