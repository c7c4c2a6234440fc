' Hosts a dashboard designer panel in a form and connects it to either an XPO-based or an
' SQL-based data helper, depending on which constructor is called. Both constructors go through
' Init, which shows a wait message, stores the application objects and hands them, with the
' dashboard helper, to the panel. Init also keeps the file path. On Load the panel is initialised
' from that path, and on closing the panel's CloseAndSave runs.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.My.Resources

Public Class DashDesigner
    ''' <summary>
    ''' Path received by the constructor, kept until Load uses it to initialise the panel and build
    ''' the title.
    ''' </summary>
    Dim nazov_SNX_file As String

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal helper As DashboardXpoDataHelper,
                   ByVal lSNXFile As String, ByVal loDashBoarHelper As DashboardHelper)

        ' This call is required by the designer.
        InitializeComponent()

        Init(lAplikaciaWin, lSNXFile, loDashBoarHelper)
        Me.UPanelDashBoardDesigner1.oDashboardXpoDataHelper = helper

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal helper As DashboardSQLDataHelper,
                   ByVal lSNXFile As String, ByVal loDashBoarHelper As DashboardHelper)

        ' This call is required by the designer.
        InitializeComponent()

        Init(lAplikaciaWin, lSNXFile, loDashBoarHelper)
        ' Only this constructor sets the SQL flag; the XPO constructor leaves it at its default.
        Me.UPanelDashBoardDesigner1.SQLdata = True
        Me.UPanelDashBoardDesigner1.oDashboardSQLDataHelper = helper

    End Sub

    Private Sub Init(ByVal lAplikaciaWin As AplikaciaWin, ByVal lSNXFile As String, ByVal loDashBoarHelper As DashboardHelper)

        ' Shows the waiting message while the form and panel are being set up.
        Info.Cakaj(True, Resources.Spušťam_editor_SNAP_zostavy)

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        ' LayNew gets the same data object that the panel receives below.
        LayNew.oAplikaciaData = Me.AplikaciaData

        Me.UPanelDashBoardDesigner1.oDashBoardhelper = loDashBoarHelper
        Me.UPanelDashBoardDesigner1.oAplikaciaData = Me.AplikaciaData
        Me.UPanelDashBoardDesigner1.oAplikaciaWin = Me.AplikaciaWin

        nazov_SNX_file = lSNXFile

    End Sub

    Private Sub PivotForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close goes through the panel's save; e.Cancel is never set here.
        Me.UPanelDashBoardDesigner1.CloseAndSave()
    End Sub

    Private Sub frmReportPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer the path was never assigned, so the panel is not initialised.
        If Systemove.IsDesignMode = True Then Return

        Me.UPanelDashBoardDesigner1.uPanelReportInit(nazov_SNX_file)
        Dim fi As New FileInfo(nazov_SNX_file)

        ' Example: for "C:\d\Sales.q1.snx", fi.Name is "Sales.q1.snx", and splitting at "." leaves
        ' "Sales". Everything after the first dot is dropped from the title.
        Me.Text = Resources.Dashboard_dizajnér + fi.Name.Split("."c)(0)

    End Sub


End Class
