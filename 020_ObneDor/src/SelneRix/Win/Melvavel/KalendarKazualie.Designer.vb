Namespace SelneRix.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KalendarKazualie
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KalendarKazualie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.AppointmentLabelEdit1 = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.UPanelKalendar1 = New ObneDor.Fw.Win.uPanelKalendar()
        Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.BDateNavigator1 = New ObneDor.Fw.Win.bDateNavigator()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.AppointmentLabelEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.AppointmentLabelEdit1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelKalendar1)
        Me.BLayoutControl1.Controls.Add(Me.BDateNavigator1)
        Me.BLayoutControl1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(927, 397, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'AppointmentLabelEdit1
        '
        resources.ApplyResources(Me.AppointmentLabelEdit1, "AppointmentLabelEdit1")
        Me.AppointmentLabelEdit1.Name = "AppointmentLabelEdit1"
        Me.AppointmentLabelEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AppointmentLabelEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("AppointmentLabelEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.AppointmentLabelEdit1.StyleController = Me.BLayoutControl1
        '
        'UPanelKalendar1
        '
        Me.UPanelKalendar1.LayoutNacitany = False
        resources.ApplyResources(Me.UPanelKalendar1, "UPanelKalendar1")
        Me.UPanelKalendar1.Name = "UPanelKalendar1"
        Me.UPanelKalendar1.NazovPracovnehoPrvku = Nothing
        Me.UPanelKalendar1.NechcemNacitavatPohlady = False
        Me.UPanelKalendar1.oAplikaciaData = Nothing
        Me.UPanelKalendar1.oAplikaciaWin = Nothing
        Me.UPanelKalendar1.RepositoryItemAppointmentResource1 = Me.RepositoryItemAppointmentResource1
        Me.UPanelKalendar1.ToolBarCasZobrazit = True
        '
        'RepositoryItemAppointmentResource1
        '
        resources.ApplyResources(Me.RepositoryItemAppointmentResource1, "RepositoryItemAppointmentResource1")
        Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemAppointmentResource1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
        '
        'BDateNavigator1
        '
        Me.BDateNavigator1.DateTime = New Date(2009, 9, 17, 0, 0, 0, 0)
        resources.ApplyResources(Me.BDateNavigator1, "BDateNavigator1")
        Me.BDateNavigator1.Name = "BDateNavigator1"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(684, 557)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AllowHotTrack = False
        Me.LayoutControlItem2.Control = Me.BDateNavigator1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(492, 30)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(190, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(190, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(190, 525)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.UPanelKalendar1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(492, 555)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.AppointmentLabelEdit1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(492, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(190, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'KalendarKazualie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "KalendarKazualie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.AppointmentLabelEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BDateNavigator1 As ObneDor.Fw.Win.bDateNavigator
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelKalendar1 As ObneDor.Fw.Win.uPanelKalendar
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AppointmentLabelEdit1 As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
End Class
End Namespace
