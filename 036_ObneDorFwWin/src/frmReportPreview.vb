' Preview form that runs in one of two modes, chosen by the constructor. Given a
' PrintableComponentLink, it shows that link's printing system and builds its document at once.
' Given an rptData, it hands the report, memory parameters and helper to the UPanelRpx panel,
' which does the work. Every method that checks _link acts only in the second mode, so layout
' saving, the designer and panel initialisation are skipped for a link. Load calls
' Inicializuj(False), which passes export settings, the silent flag and the layout to the panel
' before initialising it.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Runtime.InteropServices

Public Class frmReportPreview
    Inherits bXtraForm

    Private _oReportPrehladBase As ReportPrehladBase

    Private _link As PrintableComponentLink
    Private oMemoryParametreRpt As MemoryParametreRpt

    Public VolamZvonkaDesigner As Boolean = False
    Public RozlozenieReportu As String
    Public oParamPreTlacak As paramPreTlacak
    Public oTypExportuRpt As TypExportuRpt
    Public rpt As rptData = Nothing
    Public oReportHelperBase As ReportHelperBase

    ''' <summary>
    ''' The setter also pushes the value into UPanelRpx, so the form and the panel hold the same
    ''' object.
    ''' </summary>
    Public Property oReportPrehladBase() As ReportPrehladBase
        Get
            Return _oReportPrehladBase
        End Get
        Set(ByVal value As ReportPrehladBase)
            _oReportPrehladBase = value
            UPanelRpx.oReportPrehladBase = _oReportPrehladBase
        End Set
    End Property

    ''' <summary>
    ''' Link mode: the layout lookup and designer button are disabled, and the document is created
    ''' only after the print control is bound to the link's printing system.
    ''' </summary>
    Public Sub New(ByVal link As PrintableComponentLink, ByVal lAplikaciaWin As AplikaciaWin, ByVal nazovGridu As String, ByVal lUow As UnitOfWorkSun)
        InitializeComponent()
        _link = link
        UPanelRpx.oTypExportuRpt = oTypExportuRpt
        UPanelRpx.BarEditLookupRepx.Enabled = False
        UPanelRpx.BarButtonNavrhar.Enabled = False

        UPanelRpx.PrintControl1.PrintingSystem = _link.PrintingSystem
        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        UPanelRpx.NazovPracovnehoPrvku = nazovGridu
        NadradeneOkno = ""
        LayNew.oAplikaciaData = lAplikaciaWin.AplikaciaData

        UPanelRpx.oAplikaciaData = lAplikaciaWin.AplikaciaData
        UPanelRpx.oAplikaciaWin = AplikaciaWin
        _link.CreateDocument(True)
    End Sub

    ''' <summary>
    ''' With no argument, an existing rpt is kept and only a missing one is created from the given
    ''' unit of work. A non-null argument replaces rpt and must be an rptData, or DirectCast throws.
    ''' </summary>
    Public Sub VyrobReportZUow(ByVal lrpt As Object, ByVal lPanelUow As UnitOfWorkSun)
        If lrpt Is Nothing Then
            If rpt Is Nothing Then
                rpt = New rptData(AplikaciaWin, lPanelUow, oMemoryParametreRpt)
            End If
        Else
            rpt = DirectCast(lrpt, rptData)
        End If
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lreport As rptData, ByVal lRepxFile As String, ByVal nazovGridu As String, ByVal NazovVolanehoFormu As String,
                   ByVal lMemoryParametreRpt As MemoryParametreRpt, ByVal lReportHelperBase As ReportHelperBase, Optional ByVal Ticho As Boolean = False)
        InitializeComponent()

        ' In the designer, the form stops right after InitializeComponent, before any runtime
        ' object is touched.
        If Systemove.IsDesignMode Then Exit Sub

        ' When the helper is Nothing, the null-conditional chain yields Nothing, which If treats
        ' as false, so SettingsDir keeps its value.
        If Not lReportHelperBase?.PrefixUserDir.IsEmpty Then
            SettingsDir = lReportHelperBase?.PrefixUserDir
        End If


        oMemoryParametreRpt = lMemoryParametreRpt
        oReportHelperBase = lReportHelperBase

        ' lreport must not be Nothing, and its uow must be a UnitOfWorkSun. The memory parameters
        ' are shared with it before the panel receives the report.
        DirectCast(lreport.uow, UnitOfWorkSun).oMemoryParametreRpt = oMemoryParametreRpt
        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData

        UPanelRpx.oMemoryParametreRpt = oMemoryParametreRpt
        UPanelRpx.oReportHelperBase = oReportHelperBase
        If oReportHelperBase IsNot Nothing Then
            UPanelRpx.NerobZakladne = oReportHelperBase.NerobZakladne
        End If

        LayNew.oAplikaciaData = AplikaciaData
        UPanelRpx.NazovPracovnehoPrvku = nazovGridu
        NadradeneOkno = NazovVolanehoFormu
        UPanelRpx.oAplikaciaData = AplikaciaData
        UPanelRpx.oAplikaciaWin = Me.AplikaciaWin
        UPanelRpx.ReportSun = lreport
        Me.AplikaciaWin.PridelAplikacnuIconu(Me)
        UPanelRpx.DajNadpis()
    End Sub

    Public Sub PrintReport(ByVal coTlacim As eTypTlaceCo)
        UPanelRpx.PrintReport(coTlacim)
    End Sub

    ''' <summary>
    ''' In report mode only, the chosen layout is stored under a key made of the layout item's name,
    ''' an underscore and the grid name; e.g. a name Roz with grid Grid1 gives Roz_Grid1. The panel
    ''' is then closed and saved. The Info.Cakaj call runs in both modes.
    ''' </summary>
    Private Sub PivotForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If _link Is Nothing Then
            If UPanelRpx.BarEditLookupRepx.EditValue IsNot Nothing Then
                Dim PremTmp As New PremenneHodnoty
                PremTmp.HodnotaUloz(LayNew.Cesta, UPanelRpx.BarEditItemRozlozenie.Name & "_" & UPanelRpx.NazovPracovnehoPrvku,
                                    UPanelRpx.BarEditLookupRepx.EditValue)
            End If


            UPanelRpx.CloseAndSave()
        End If
        Info.Cakaj(False, "Pracujem")
    End Sub

    ''' <summary>
    ''' Initialises the panel before opening its designer; with a link this does nothing.
    ''' </summary>
    Public Sub ZobrazDesigner(ByVal volajRibonDesigner As Boolean)
        If _link Is Nothing Then
            UPanelRpx.uPanelReportInit()
            UPanelRpx.ShowDesigner(True, volajRibonDesigner)
        End If
    End Sub

    Private Sub frmReportPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicializuj(False)
    End Sub

    ''' <summary>
    ''' lTicho is passed to the panel as its Ticho flag. The export settings and layout are read
    ''' from the public fields, so they must be set before Load or before calling this.
    ''' </summary>
    Public Sub Inicializuj(ByVal lTicho As Boolean)
        If _link Is Nothing Then
            UPanelRpx.oTypExportuRpt = oTypExportuRpt
            UPanelRpx.Ticho = lTicho
            UPanelRpx.RozlozenieReportu = RozlozenieReportu


            UPanelRpx.uPanelReportInit()
        End If
    End Sub


    ''' <summary>
    ''' Escape on key release closes the form, which raises FormClosing and its save logic.
    ''' </summary>
    Private Sub frmReportPreview_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
End Class
