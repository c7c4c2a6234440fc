' Couples a resource tree with a scheduler that shows CO.tPripadKalendar items on a timeline
' grouped by resource. The constructor sets the view and the tree's options. Event handlers colour
' appointments by their Typ, frame today's cells in red and open a PropertyFormSun on
' Ctrl+Shift+P. ZavolajOkno opens the edit window for a tree node's object and repaints one cell.
' RefreshKalendarData makes the appointment source fetch its data again.
Imports DevExpress.XtraScheduler
Imports System.Drawing
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports CO = ObneDor.EcoSun.Data

Public Class uPanelResourceTreePripadKalendar

    ''' <summary>
    ''' This override receives the hit node and its object's Oid. After SpustEditOknoEditObj
    ''' returns, only the POpisPripadu cell of that node is refreshed, so the node's other columns
    ''' keep their old values.
    ''' </summary>
    Public Overrides Sub ZavolajOkno(hi As DevExpress.XtraTreeList.TreeListHitInfo, akeOid As Guid)
        oAplikaciaWin.MainForm.SpustEditOknoEditObj(akeOid, Nothing, oAplikaciaWin, Nothing, EditMod.Edit, GetType(CO.tPripad), Nothing)
        Me.BResourceTree1.RefreshCell(hi.Node, POpisPripadu)
    End Sub

    Private Sub SchedulerControl1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SchedulerControl1.KeyDown
        ' For two Booleans the bitwise And gives the same result as AndAlso, so both Ctrl and
        ' Shift must be held.
        If e.Control And e.Shift Then
            If e.KeyCode = System.Windows.Forms.Keys.P Then
                Dim form = New PropertyFormSun(oAplikaciaWin, SchedulerControl1)
                form.Show()
            End If
        End If
    End Sub

    Private Sub schedulerControl1_CustomDrawTimeCell(ByVal sender As Object, ByVal e As CustomDrawObjectEventArgs) Handles SchedulerControl1.CustomDrawTimeCell

        Dim timeCell As TimeCell = TryCast(e.ObjectInfo, TimeCell)

        ' The frame is inset 2 pixels on each side, so a 100x40 cell gets a 96x36 rectangle.
        Dim formRect As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, e.Bounds.Width - 4, e.Bounds.Height - 4)

        ' A cell matches only if it starts exactly at today's midnight. DrawDefault paints the
        ' cell first, so the frame lands on top. Handled then keeps the control from painting over
        ' it.
        If Not timeCell Is Nothing AndAlso timeCell.Interval.Start = System.DateTime.Today Then
            e.DrawDefault()
            e.Graphics.DrawRectangle(New Pen(Color.Red, 2), formRect)
            e.Handled = True
        End If

        Dim singleWeekCell As MonthSingleWeekCell = TryCast(e.ObjectInfo, MonthSingleWeekCell)
        If Not singleWeekCell Is Nothing AndAlso singleWeekCell.Interval.Start = DateTime.Today Then
            e.DrawDefault()
            e.Graphics.DrawRectangle(New Pen(Color.Red), formRect)
            e.Handled = True
        End If
    End Sub

    Private Sub schedulerControl1_AppointmentViewInfoCustomizing(sender As Object, e As AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing

        ' The CType assumes each appointment's source object is a tPripadKalendar. A Typ value not
        ' listed below keeps the default colour.
        Dim polozka As CO.tPripadKalendar = CType(e.ViewInfo.Appointment.GetSourceObject(BSchedulerStoragePripadKalendar1), CO.tPripadKalendar)

        Select Case polozka.Typ
            Case CO.ePolozkaTyp.Udalost
                e.ViewInfo.Appearance.BackColor = Color.White
            Case CO.ePolozkaTyp.Ulohy
                e.ViewInfo.Appearance.BackColor = Color.Cyan
            Case CO.ePolozkaTyp.Lehota
                e.ViewInfo.Appearance.BackColor = Color.Bisque
            Case CO.ePolozkaTyp.Volno
                e.ViewInfo.Appearance.BackColor = Color.PaleGreen
            Case CO.ePolozkaTyp.PrazdneDni
                e.ViewInfo.Appearance.BackColor = Color.MistyRose
        End Select

    End Sub


    Public Sub RefreshKalendarData()
        ' Dropping the identity map discards the session's cached objects, so the Reload below
        ' rebuilds them from database values.
        CType(SchedulerControl1.Storage.Appointments.DataSource, XPServerCollectionSourceSun).Session.DropIdentityMap() 'VynulujeVsetkyObjektyVCache
        CType(SchedulerControl1.Storage.Appointments.DataSource, XPServerCollectionSourceSun).Reload()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Resource grouping together with the timeline view puts each resource's appointments in
        ' its own row.
        SchedulerControl1.GroupType = SchedulerGroupType.Resource
        BResourceTree1.OptionsFind.AllowFindPanel = True
        BResourceTree1.OptionsBehavior.EnableFiltering = True
        Me.BResourceTree1.VertScrollVisibility = DevExpress.XtraTreeList.ScrollVisibility.Never
        SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
    End Sub

End Class
