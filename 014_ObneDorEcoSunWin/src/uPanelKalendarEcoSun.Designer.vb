Imports DevExpress.Utils.Frames
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Partial Class uPanelKalendarEcoSun
    Inherits uPanelKalendar

    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If (disposing) Then
                UvolniZdrojeKalendara()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelKalendarEcoSun))
        CType(Me.BarManagerKalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uPanelKalendarEcoSun
        '
        '
        'BarButtonItemUlozitAko
        '
        Me.BarButtonItemUlozitAko.ImageOptions.ImageIndex = 8
        '
        'BarButtonItemPrednastavene
        '
        Me.BarButtonItemPrednastavene.ImageOptions.ImageIndex = 9
        '
        'BSchedulerControl1
        '
        Me.BSchedulerControl1.Location = New System.Drawing.Point(0, 24)
        Me.BSchedulerControl1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.BSchedulerControl1.Size = New System.Drawing.Size(1295, 414)
        TimeRuler1.TimeZoneId = "Central Europe Standard Time"
        TimeRuler1.UseClientTimeZone = False
        Me.BSchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.BSchedulerControl1.Views.DayView.WorkTime = New DevExpress.XtraScheduler.WorkTimeInterval(System.TimeSpan.Parse("07:30:00"), System.TimeSpan.Parse("18:00:00"))
        Me.BSchedulerControl1.Views.FullWeekView.Enabled = True
        TimeRuler2.TimeZoneId = "Central Europe Standard Time"
        TimeRuler2.UseClientTimeZone = False
        Me.BSchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        Me.BSchedulerControl1.Views.YearView.UseOptimizedScrolling = False
        '
        'BarButtonItemSynchronizaciaOutlook
        '
        Me.BarButtonItemSynchronizaciaOutlook.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSynchronizaciaOutlook.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonRefresh.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemGoogleKalendar
        '
        Me.BarButtonItemGoogleKalendar.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGoogleKalendar.ImageOptions.Image"), System.Drawing.Image)
        '
        'uPanelKalendarEcoSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelKalendarEcoSun"
        CType(Me.BarManagerKalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
