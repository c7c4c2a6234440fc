<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUzivatelSkupina
    Inherits bXtraForm

    'Forms overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridUzivatelSkupina))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.UpanelGridOpravneniaAgendaSkupina = New ObneDor.Fw.Win.UpanelGridOpravneniaAgenda()
        Me.UPanelGridOpravnenia = New ObneDor.Fw.Win.UpanelGridOpravnenia()
        Me.uPanelGridUzivatelia = New ObneDor.Fw.Win.uPanelGridUzivatel()
        Me.uPanelGridUzivatelSkupina = New ObneDor.Fw.Win.uPanelGridUzivatel()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.SplitterItem1 = New bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New bLayoutControlGroup()
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.LayoutControlGroup2 = New bLayoutControlGroup()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New bLayoutControlGroup()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.SplitterItem2 = New bSplitterItem()
        Me.SplitterItem3 = New bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UpanelGridOpravneniaAgendaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOpravnenia)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridUzivatelia)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridUzivatelSkupina)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UpanelGridOpravneniaAgendaSkupina
        '
        Me.UpanelGridOpravneniaAgendaSkupina.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravneniaAgendaSkupina.DataSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravneniaAgendaSkupina, "UpanelGridOpravneniaAgendaSkupina")
        Me.UpanelGridOpravneniaAgendaSkupina.Name = "UpanelGridOpravneniaAgendaSkupina"
        Me.UpanelGridOpravneniaAgendaSkupina.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.oAplikaciaData = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.oAplikaciaWin = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.PivotForm = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.Uow = Nothing
        '
        'UPanelGridOpravnenia
        '
        Me.UPanelGridOpravnenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOpravnenia.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridOpravnenia, "UPanelGridOpravnenia")
        Me.UPanelGridOpravnenia.Name = "UPanelGridOpravnenia"
        Me.UPanelGridOpravnenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOpravnenia.oAplikaciaData = Nothing
        Me.UPanelGridOpravnenia.oAplikaciaWin = Nothing
        Me.UPanelGridOpravnenia.PivotForm = Nothing
        Me.UPanelGridOpravnenia.Uow = Nothing
        '
        'uPanelGridUzivatelia
        '
        Me.uPanelGridUzivatelia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridUzivatelia.DataSource = Nothing
        resources.ApplyResources(Me.uPanelGridUzivatelia, "uPanelGridUzivatelia")
        Me.uPanelGridUzivatelia.Name = "uPanelGridUzivatelia"
        Me.uPanelGridUzivatelia.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridUzivatelia.oAplikaciaData = Nothing
        Me.uPanelGridUzivatelia.oAplikaciaWin = Nothing
        Me.uPanelGridUzivatelia.PivotForm = Nothing
        Me.uPanelGridUzivatelia.Uow = Nothing
        '
        'uPanelGridUzivatelSkupina
        '
        Me.uPanelGridUzivatelSkupina.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridUzivatelSkupina.DataSource = Nothing
        resources.ApplyResources(Me.uPanelGridUzivatelSkupina, "uPanelGridUzivatelSkupina")
        Me.uPanelGridUzivatelSkupina.Name = "uPanelGridUzivatelSkupina"
        Me.uPanelGridUzivatelSkupina.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridUzivatelSkupina.oAplikaciaData = Nothing
        Me.uPanelGridUzivatelSkupina.oAplikaciaWin = Nothing
        Me.uPanelGridUzivatelSkupina.PivotForm = Nothing
        Me.uPanelGridUzivatelSkupina.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1, Me.TabbedControlGroup2, Me.SplitterItem2, Me.SplitterItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(517, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridUzivatelSkupina
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(257, 246)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 500)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(517, 5)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 251)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(517, 249)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = Global.ObneDor.Fw.Win.My.Resources.Resources.AgendaSkupina
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(509, 216)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UpanelGridOpravneniaAgendaSkupina
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(509, 216)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = Global.ObneDor.Fw.Win.My.Resources.Resources.SkupinaOpravnenia
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(509, 216)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridOpravnenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(509, 216)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(262, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(255, 246)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = Global.ObneDor.Fw.Win.My.Resources.Resources.BO_User
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(247, 213)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.uPanelGridUzivatelia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(247, 213)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 246)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(517, 5)
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem3, "SplitterItem3")
        Me.SplitterItem3.Location = New System.Drawing.Point(257, 0)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(5, 246)
        '
        'GridUzivatelSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUzivatelSkupina"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents uPanelGridUzivatelSkupina As uPanelGridUzivatel
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents uPanelGridUzivatelia As uPanelGridUzivatel
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents UPanelGridOpravnenia As UpanelGridOpravnenia
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents SplitterItem2 As bSplitterItem
    Friend WithEvents SplitterItem3 As bSplitterItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents UpanelGridOpravneniaAgendaSkupina As UpanelGridOpravneniaAgenda
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
End Class
