' Builds a form that combines a task grid, a calendar panel driven by a date navigator, and two
' tab pages whose grids are created only when each page is initialized. The constructor wires the
' navigator, label editor and scheduler storage to the calendar panel, and binds the task grid to
' its own unit of work. Any edit-form change in the task grid or in either tab grid refreshes all
' panels. Activation also refreshes them, but only once RefreshPoActivate is set. String
' comparisons here ignore case.
Option Compare Text
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.EcoSun.Data
Public Class CrmCentrumZaldera
    Inherits bXtraFormEcoSun
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po poslednom volaní InitializeComponent().
        If Not Me.DesignMode Then
            AplikaciaWin = lAplikaciaWin
            AplikaciaData = AplikaciaWin.AplikaciaData
            LayNew.oAplikaciaData = AplikaciaData
            ' The navigator is handed to the panel before Inicializacia runs. The label editor's
            ' storage and the navigator's scheduler control are read from the panel afterwards, so
            ' they bind to what the panel holds after initialization.
            UPanelGridKalendar.DataovyNavigato = Me.BDateNavigator1
            UPanelGridKalendar.Inicializacia(lAplikaciaWin)
            UPanelGridKalendar.AppointmentLabelEdit1 = Me.AppointmentLabelEdit1
            AppointmentLabelEdit1.Storage = UPanelGridKalendar.BSchedulerStorageUloha1
            CType(BDateNavigator1, DevExpress.XtraScheduler.DateNavigator).SchedulerControl = UPanelGridKalendar.BSchedulerControl1

            ' A new UnitOfWorkEcoSun is created for each grid, so the task grid does not share a
            ' session instance with the tab grids.
            Dim UowUlohy As New UnitOfWorkEcoSun(AplikaciaData)
            Dim XpcsULohy As New Fw.Data.XPServerCollectionSourceSun(UowUlohy, GetType(tUloha))
            Me.UPanelGridUlohy.ZobrazitBarNadpis = False
            Me.UPanelGridUlohy.InitAsParent(XpcsULohy, Nothing, Me.AplikaciaWin, False, True)
        End If
    End Sub

    Private Sub CrmCentrum_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' If the flag is false, activation only sets it and skips the refresh. Every later
        ' activation refreshes all panels.
        If Me.RefreshPoActivate Then
            RefreshPanels()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub

    Private Sub RefreshPanels()
        Me.UPanelGridUlohy.RefreshGrid()
        ' Tab panels are attached only in PageInit, so each one is checked for Nothing before it
        ' is refreshed.
        If CType(Me.BXtraTabControl1.TabPages(0), Fw.Win.bXtraTabPage).Panel IsNot Nothing Then DirectCast(CType(Me.BXtraTabControl1.TabPages(0), Fw.Win.bXtraTabPage).Panel, uPanelGrid).RefreshGrid()
        If CType(CType(Me.BXtraTabControl1.TabPages(1), Fw.Win.bXtraTabPage).Panel, uPanelGrid) IsNot Nothing Then CType(CType(Me.BXtraTabControl1.TabPages(1), Fw.Win.bXtraTabPage).Panel, uPanelGrid).RefreshGrid()
        Me.UPanelGridKalendar.RefreshKalendarData()
    End Sub

    Private WithEvents upanelPrehliadky As Fw.Win.uPanelGrid
    Private WithEvents upanelPoruchy As Fw.Win.uPanelGrid
    ''' <summary>
    ''' The two WithEvents fields start raising this event only after PageInit assigns them.
    ''' </summary>
    Private Sub UPanelGridProjektyMoje_ZmenaGriduZEditFormu(ByVal EditForm As Form, ByVal PanelGrid As Fw.Win.uPanelGrid, ByVal lEditObject As Fw.Data.XPObjectObneDor, ByVal EditObjektCommited As Boolean, ByVal SaveStatus As Fw.Win.eSaveStatus) Handles UPanelGridUlohy.ZmenaGriduZEditFormu,
    upanelPrehliadky.ZmenaGriduZEditFormu, upanelPoruchy.ZmenaGriduZEditFormu
        Me.RefreshPanels()
    End Sub

    Private Sub XtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim TabName As String = page.Name
        ' Page names are matched case-insensitively because of Option Compare Text.
        Select Case TabName
            Case Me.BXtraTabPagePrehliadky.Name

                Dim uPanelGridPrehliadky As New uPanelGridPrehliadkyUTZ
                uPanelGridPrehliadky.ZobrazitBarNadpis = False
                page.AddPanel(uPanelGridPrehliadky, Me.LayNew)

                Dim UowPrehliadky As New UnitOfWorkEcoSun(AplikaciaData)
                Dim XpcsPrehliadky As New Fw.Data.XPServerCollectionSourceSun(UowPrehliadky, GetType(tPrehliadka))
                uPanelGridPrehliadky.InitAsParent(XpcsPrehliadky, Nothing, Me.AplikaciaWin, False, False)
                Me.upanelPrehliadky = uPanelGridPrehliadky
                ' NovyDisabled is set for the Prehliadky grid only, not for Poruchy.
                Me.upanelPrehliadky.NovyDisabled = True
            Case Me.BXtraTabPagePoruchy.Name

                Dim uPanelGridPoruchy As New uPanelGridPoruchyUTZ
                uPanelGridPoruchy.ZobrazitBarNadpis = False
                page.AddPanel(uPanelGridPoruchy, Me.LayNew)

                Dim UowPorucho As New UnitOfWorkEcoSun(AplikaciaData)
                Dim XpcsPoruchy As New Fw.Data.XPServerCollectionSourceSun(UowPorucho, GetType(tPorucha))
                uPanelGridPoruchy.InitAsParent(XpcsPoruchy, Nothing, Me.AplikaciaWin, False, False)
                Me.upanelPoruchy = uPanelGridPoruchy
        End Select
    End Sub
End Class
