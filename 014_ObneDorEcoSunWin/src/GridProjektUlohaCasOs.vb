' Hosts a calendar panel together with a date navigator, an appointment label editor and a
' resource tree, and links them when the form is built. The panel gets the case type and
' identifier first, is then initialized with the application object, and only then lends its
' storage, scheduler control, unit of work and resource collection to the other controls.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridProjektUlohaCasOs
    Inherits ObneDor.Fw.Win.bXtraForm
    Private uow As UnitOfWorkEcoSun
    Private TypPripad As eTypPripadu

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lTyp As eTypPripadu, ByVal lenOid As System.Guid)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            TypPripad = lTyp
            UPanelKalendarEcoSun1.SubNastavParametre(lTyp, lenOid)
            UPanelKalendarEcoSun1.DataovyNavigato = BDateNavigator1
            UPanelKalendarEcoSun1.AppointmentLabelEdit1 = AppointmentLabelEdit1

            UPanelKalendarEcoSun1.Inicializacia(AplikaciaWin)
            ' These values are read from the panel after Inicializacia, so every control works on
            ' the panel's objects.
            AppointmentLabelEdit1.Storage = UPanelKalendarEcoSun1.BSchedulerStorageUloha1
            BDateNavigator1.SchedulerControl = UPanelKalendarEcoSun1.BSchedulerControl1
            UPanelResourceTree1.uow = UPanelKalendarEcoSun1.calendarUOW
            UPanelResourceTree1.AplikaciaData = AplikaciaData
            UPanelResourceTree1.BResourceTree1.SchedulerControl = UPanelKalendarEcoSun1.BSchedulerControl1
            UPanelResourceTree1.BResourceTree1.DataSource = UPanelKalendarEcoSun1.XPCollectionSunResource
            ' The tree is refreshed once its scheduler and data source are both assigned.
            UPanelResourceTree1.BResourceTree1.RefreshDataSource()

            UPanelKalendarEcoSun1.BSchedulerControl1.Views.TimelineView.CellsAutoHeightOptions.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Picking another label redraws the calendar.
    ''' </summary>
    Private Sub AppointmentLabelEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppointmentLabelEdit1.SelectedIndexChanged
        UPanelKalendarEcoSun1.RefreshKalendar()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        UPanelKalendarEcoSun1.RefreshKalendar()
    End Sub

    Private Sub GridProjektUlohaCasOs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ((Me.DesignMode = False)) Then
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
