' A window that hosts the UPanelSnap1 Snap panel for previewing, designing or printing a report.
' Both constructors give the panel the application objects, the data-source dictionary and the
' report name. The fuller constructor also passes an export type to the panel and links a
' SnapHelperBase to the window in both directions. Load initialises the panel, Shown sets the
' caption from the dictionary's default data source, and closing removes the helper link and calls
' the panel's CloseAndSave. PrintReport and ZobrazDesigner initialise the panel themselves before
' they act.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Skins
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Editors
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Base
Imports DevExpress.Utils.Frames
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Printing.Preview
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.DashboardCommon.Native
Imports DevExpress.XtraReports.Design
Imports System.Collections.Concurrent
Imports DevExpress.Snap
Imports DevExpress.XtraReports.UI.PivotGrid
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Data.Browsing
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraReports.UI.CrossTab
Imports DevExpress.DocumentServices.ServiceModel.DataContracts
Imports Newtonsoft.Json
Imports DevExpress.Office.UI

Public Class SnapPreview

    Public oSnapHelperBase As SnapHelperBase
    Public oTypExportuRpt As TypExportuRpt
    ''' <summary>
    ''' Used when there is no helper. oSnapHelperBase stays Nothing here, so the panel also gets
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pSnapDataSurceDictionary As SnapDataSourceDictionary, ByVal lRepxFile As String, ByVal nazovGridu As String, ByVal NazovVolanehoFormu As String)

        ' Toto volanie je vyžadované Návrhárom formulárov.
        InitializeComponent()

        Call Info.cakaj(True, My.Resources.Vytváram_náhľad_zostavy)

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData

        UPanelSnap1.NazovPracovnehoPrvku = nazovGridu
        UPanelSnap1.oSnapHelperBase = Me.oSnapHelperBase ' nač toto?
        NadradeneOkno = NazovVolanehoFormu
        UPanelSnap1.oAplikaciaData = Me.AplikaciaData
        UPanelSnap1.oAplikaciaWin = Me.AplikaciaWin
        UPanelSnap1.SnapDataSurceDictionary = pSnapDataSurceDictionary
        Me.AplikaciaWin.PridelAplikacnuIconu(Me)

    End Sub

    ''' <summary>
    ''' The helper must not be Nothing, because this constructor sets the helper's oSnapPreview to
    ''' this window.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pSnapDataSurceDictionary As SnapDataSourceDictionary, ByVal lRepxFile As String, ByVal nazovGridu As String, ByVal NazovVolanehoFormu As String, ByVal lSnapHelperBase As SnapHelperBase, ByVal lTypExportuRpt As TypExportuRpt)

        ' Toto volanie je vyžadované Návrhárom formulárov.
        InitializeComponent()

        Call Info.cakaj(True, My.Resources.Vytváram_náhľad_zostavy)

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData

        UPanelSnap1.NazovPracovnehoPrvku = nazovGridu

        Me.oTypExportuRpt = lTypExportuRpt
        UPanelSnap1.oTypExportuRpt = Me.oTypExportuRpt

        Me.oSnapHelperBase = lSnapHelperBase
        ' This back link is set to Nothing again in FormClosing, so the helper does not keep a
        ' closed window.
        oSnapHelperBase.oSnapPreview = Me

        UPanelSnap1.oSnapHelperBase = Me.oSnapHelperBase ' nač toto?
        NadradeneOkno = NazovVolanehoFormu
        UPanelSnap1.oAplikaciaData = Me.AplikaciaData
        UPanelSnap1.oAplikaciaWin = Me.AplikaciaWin
        UPanelSnap1.SnapDataSurceDictionary = pSnapDataSurceDictionary
        Me.AplikaciaWin.PridelAplikacnuIconu(Me)

    End Sub

    ''' <summary>
    ''' The panel is initialised here because a window that is printed without being shown never
    ''' raises Load.
    ''' </summary>
    Public Sub PrintReport(coTlacim As eTypTlaceCo)

        UPanelSnap1.uPanelReportInit(False)
        UPanelSnap1.PrintReport(coTlacim)

    End Sub

    ''' <summary>
    ''' The helper's back link is removed before the panel saves and closes.
    ''' </summary>
    Private Sub PivotForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not oSnapHelperBase Is Nothing Then
            Me.oSnapHelperBase.oSnapPreview = Nothing
        End If
        UPanelSnap1.CloseAndSave()
    End Sub

    ''' <summary>
    ''' Initialises the panel and then opens its designer. If the window is shown later, Load
    ''' initialises the panel again.
    ''' </summary>
    Public Sub ZobrazDesigner()

        UPanelSnap1.uPanelReportInit(False)

        UPanelSnap1.ShowDesigner(True)

    End Sub

    Private Sub frmReportPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        UPanelSnap1.uPanelReportInit(False)
    End Sub


    Private Sub SnapPreview_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The caption is the resource text formatted with the default data source's
        ' DataSourceName. The dictionary must therefore have a default source by the time the
        ' window is shown.
        Me.Text = String.Format(My.Resources.Zostava_SNAP_pre_tabuľku_0, UPanelSnap1.SnapDataSurceDictionary.GetDefDS.oDataSource.DataSourceName)
    End Sub

End Class
