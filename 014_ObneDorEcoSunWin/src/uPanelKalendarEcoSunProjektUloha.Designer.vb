Partial Class uPanelKalendarEcoSunProjektUloha
    Inherits uPanelKalendarEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        CType(Me.BarManagerKalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSchedulerControl1
        '
        Me.BSchedulerControl1.Location = New System.Drawing.Point(0, 31)
        Me.BSchedulerControl1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.BSchedulerControl1.Size = New System.Drawing.Size(1213, 404)
        TimeRuler1.TimeZoneId = "Central Europe Standard Time"
        TimeRuler1.UseClientTimeZone = False
        Me.BSchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.BSchedulerControl1.Views.DayView.WorkTime = New DevExpress.XtraScheduler.WorkTimeInterval(System.TimeSpan.Parse("07:30:00"), System.TimeSpan.Parse("18:00:00"))
        TimeRuler2.TimeZoneId = "Central Europe Standard Time"
        TimeRuler2.UseClientTimeZone = False
        Me.BSchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'uPanelKalendarEcoSunProjektUloha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelKalendarEcoSunProjektUloha"
        Me.Size = New System.Drawing.Size(1213, 460)
        CType(Me.BarManagerKalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
