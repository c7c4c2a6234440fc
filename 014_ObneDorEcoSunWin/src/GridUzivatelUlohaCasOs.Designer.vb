<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUzivatelUlohaCasOs
    Inherits ObneDor.Fw.Win.bXtraForm

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridUzivatelUlohaCasOs))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.AppointmentLabelEdit1 = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.BDateNavigator1 = New ObneDor.Fw.Win.bDateNavigator()
        Me.UPanelKalendarEcoSun1 = New Global.ObneDor.EcoSun.Win.uPanelKalendarEcoSunUzivatelUloha()
        Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.UPanelResourceTree1 = New Global.ObneDor.EcoSun.Win.uPanelResourceTreeUzivatelUlohaKalendar()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.AppointmentLabelEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.AppointmentLabelEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BDateNavigator1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelKalendarEcoSun1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelResourceTree1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        '
        '
        '
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(755, 222, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'AppointmentLabelEdit1
        '
        resources.ApplyResources(Me.AppointmentLabelEdit1, "AppointmentLabelEdit1")
        Me.AppointmentLabelEdit1.Name = "AppointmentLabelEdit1"
        Me.AppointmentLabelEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.AppointmentLabelEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("AppointmentLabelEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.AppointmentLabelEdit1.StyleController = Me.BLayoutControl1
        '
        'BDateNavigator1
        '
        Me.BDateNavigator1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateNavigator1.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateNavigator1.Cursor = System.Windows.Forms.Cursors.Default
        Me.BDateNavigator1.DateTime = New Date(2009, 9, 17, 0, 0, 0, 0)
        resources.ApplyResources(Me.BDateNavigator1, "BDateNavigator1")
        Me.BDateNavigator1.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.BDateNavigator1.Name = "BDateNavigator1"
        Me.BDateNavigator1.StyleController = Me.BLayoutControl1
        '
        'UPanelKalendarEcoSun1
        '
        Me.UPanelKalendarEcoSun1.BSchedulerControlUloha = Nothing
        Me.UPanelKalendarEcoSun1.BSchedulerStorageUloha1 = Nothing
        Me.UPanelKalendarEcoSun1.LayoutNacitany = False
        resources.ApplyResources(Me.UPanelKalendarEcoSun1, "UPanelKalendarEcoSun1")
        Me.UPanelKalendarEcoSun1.Name = "UPanelKalendarEcoSun1"
        Me.UPanelKalendarEcoSun1.NazovPracovnehoPrvku = Nothing
        Me.UPanelKalendarEcoSun1.NechcemNacitavatPohlady = False
        Me.UPanelKalendarEcoSun1.oAplikaciaData = Nothing
        Me.UPanelKalendarEcoSun1.oAplikaciaWin = Nothing
        Me.UPanelKalendarEcoSun1.RepositoryItemAppointmentResource1 = Me.RepositoryItemAppointmentResource1
        Me.UPanelKalendarEcoSun1.ToolBarCasZobrazit = True
        '
        'RepositoryItemAppointmentResource1
        '
        resources.ApplyResources(Me.RepositoryItemAppointmentResource1, "RepositoryItemAppointmentResource1")
        Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemAppointmentResource1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
        '
        'UPanelResourceTree1
        '
        Me.UPanelResourceTree1.AplikaciaData = Nothing
        Me.UPanelResourceTree1.AplikaciaWin = Nothing
        Me.UPanelResourceTree1.JeChildpanel = True
        resources.ApplyResources(Me.UPanelResourceTree1, "UPanelResourceTree1")
        Me.UPanelResourceTree1.Name = "UPanelResourceTree1"
        Me.UPanelResourceTree1.NazovPracovnehoPrvku = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3, Me.SplitterItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1165, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelResourceTree1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(196, 561)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelKalendarEcoSun1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(764, 561)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(965, 36)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 525)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateNavigator1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(970, 36)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(60, 253)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 5, 0, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(195, 525)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(196, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 561)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.AppointmentLabelEdit1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(965, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(115, 36)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 8, 5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(200, 36)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(50, 13)
        '
        'GridUzivatelUlohaCasOs
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUzivatelUlohaCasOs"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.AppointmentLabelEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelResourceTree1 As uPanelResourceTreeUzivatelUlohaKalendar
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelKalendarEcoSun1 As uPanelKalendarEcoSunUzivatelUloha
    Private WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateNavigator1 As ObneDor.Fw.Win.bDateNavigator
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents AppointmentLabelEdit1 As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
End Class
