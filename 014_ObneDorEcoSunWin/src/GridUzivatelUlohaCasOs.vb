' Hosts a calendar panel, a date navigator, an appointment label editor and a resource tree, and
' wires them together in the constructor outside design mode. The calendar panel gets the given
' Guid and its linked controls, then is initialized. The other controls then attach to its
' storage, scheduler control, unit of work and resource collection.
Imports ObneDor.Fw.Win
Public Class GridUzivatelUlohaCasOs
    Inherits ObneDor.Fw.Win.bXtraForm
    Dim uow As Data.UnitOfWorkEcoSun
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lenOid As Guid)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Fw.Base.Systemove.IsDesignMode = False Then
            UPanelKalendarEcoSun1.SubNastavParametre(lenOid)
            UPanelKalendarEcoSun1.DataovyNavigato = BDateNavigator1
            UPanelKalendarEcoSun1.AppointmentLabelEdit1 = AppointmentLabelEdit1

            ' Runs after the parameters and linked controls are set, and before the storage,
            ' scheduler control and collection are read from the panel below.
            UPanelKalendarEcoSun1.Inicializacia(aplikaciaWin)
            AppointmentLabelEdit1.Storage = UPanelKalendarEcoSun1.BSchedulerStorageUloha1
            BDateNavigator1.SchedulerControl = UPanelKalendarEcoSun1.BSchedulerControl1

            ' The resource tree shares the calendar's unit of work object.
            UPanelResourceTree1.uow = UPanelKalendarEcoSun1.calendarUOW

            UPanelResourceTree1.AplikaciaData = Me.AplikaciaData
            UPanelResourceTree1.BResourceTree1.SchedulerControl = UPanelKalendarEcoSun1.BSchedulerControl1
            UPanelResourceTree1.BResourceTree1.DataSource = UPanelKalendarEcoSun1.XPCollectionSunResource

            ' Reloads the tree after its data source is assigned.
            UPanelResourceTree1.BResourceTree1.RefreshDataSource()
            UPanelKalendarEcoSun1.BSchedulerControl1.Views.TimelineView.CellsAutoHeightOptions.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' A new label selection reloads the calendar.
    ''' </summary>
    Private Sub AppointmentLabelEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppointmentLabelEdit1.SelectedIndexChanged
        UPanelKalendarEcoSun1.RefreshKalendar()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        UPanelKalendarEcoSun1.RefreshKalendar()
    End Sub

    Private Sub GridProjektUlohaCasOs_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
