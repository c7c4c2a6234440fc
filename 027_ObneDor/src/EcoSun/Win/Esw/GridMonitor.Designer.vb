Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridMonitor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridMonitor))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdGetHostName = New ObneDor.Fw.Win.bSimpleButton()
        Me.txtHostName = New ObneDor.Fw.Win.bTextEdit()
        Me.memoChyba2 = New ObneDor.Fw.Win.bMemoEdit()
        Me.memoChyba1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.txtAplikacia = New ObneDor.Fw.Win.bTextEdit()
        Me.txtVerzia = New ObneDor.Fw.Win.bTextEdit()
        Me.txtIP = New ObneDor.Fw.Win.bTextEdit()
        Me.txtDatum = New ObneDor.Fw.Win.bTextEdit()
        Me.UpanelgridMonitor1 = New ObneDor.EcoSun.Win.Esw.upanelgridMonitor()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHostName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoChyba2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoChyba1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAplikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.cmdGetHostName)
        Me.BLayoutControl1.Controls.Add(Me.txtHostName)
        Me.BLayoutControl1.Controls.Add(Me.memoChyba2)
        Me.BLayoutControl1.Controls.Add(Me.memoChyba1)
        Me.BLayoutControl1.Controls.Add(Me.txtAplikacia)
        Me.BLayoutControl1.Controls.Add(Me.txtVerzia)
        Me.BLayoutControl1.Controls.Add(Me.txtIP)
        Me.BLayoutControl1.Controls.Add(Me.txtDatum)
        Me.BLayoutControl1.Controls.Add(Me.UpanelgridMonitor1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(349, 327, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'cmdGetHostName
        '
        resources.ApplyResources(Me.cmdGetHostName, "cmdGetHostName")
        Me.cmdGetHostName.Name = "cmdGetHostName"
        Me.cmdGetHostName.StyleController = Me.BLayoutControl1
        '
        'txtHostName
        '
        Me.txtHostName.EnterMoveNextControl = True
        Me.txtHostName.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtHostName, "txtHostName")
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("txtHostName.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.txtHostName.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtHostName.Properties.ReadOnly = True
        Me.txtHostName.StyleController = Me.BLayoutControl1
        '
        'memoChyba2
        '
        resources.ApplyResources(Me.memoChyba2, "memoChyba2")
        Me.memoChyba2.Name = "memoChyba2"
        Me.memoChyba2.Properties.ReadOnly = True
        Me.memoChyba2.StyleController = Me.BLayoutControl1
        Me.memoChyba2.UseOptimizedRendering = True
        '
        'memoChyba1
        '
        resources.ApplyResources(Me.memoChyba1, "memoChyba1")
        Me.memoChyba1.Name = "memoChyba1"
        Me.memoChyba1.Properties.ReadOnly = True
        Me.memoChyba1.StyleController = Me.BLayoutControl1
        Me.memoChyba1.UseOptimizedRendering = True
        '
        'txtAplikacia
        '
        Me.txtAplikacia.EnterMoveNextControl = True
        Me.txtAplikacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtAplikacia, "txtAplikacia")
        Me.txtAplikacia.Name = "txtAplikacia"
        Me.txtAplikacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("txtAplikacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.txtAplikacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtAplikacia.Properties.ReadOnly = True
        Me.txtAplikacia.StyleController = Me.BLayoutControl1
        '
        'txtVerzia
        '
        Me.txtVerzia.EnterMoveNextControl = True
        Me.txtVerzia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtVerzia, "txtVerzia")
        Me.txtVerzia.Name = "txtVerzia"
        Me.txtVerzia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("txtVerzia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.txtVerzia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtVerzia.Properties.ReadOnly = True
        Me.txtVerzia.StyleController = Me.BLayoutControl1
        '
        'txtIP
        '
        Me.txtIP.EnterMoveNextControl = True
        Me.txtIP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtIP, "txtIP")
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("txtIP.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.txtIP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtIP.Properties.ReadOnly = True
        Me.txtIP.StyleController = Me.BLayoutControl1
        '
        'txtDatum
        '
        Me.txtDatum.EnterMoveNextControl = True
        Me.txtDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtDatum, "txtDatum")
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("txtDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.txtDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDatum.Properties.ReadOnly = True
        Me.txtDatum.StyleController = Me.BLayoutControl1
        '
        'UpanelgridMonitor1
        '
        Me.UpanelgridMonitor1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelgridMonitor1.DataSource = Nothing
        resources.ApplyResources(Me.UpanelgridMonitor1, "UpanelgridMonitor1")
        Me.UpanelgridMonitor1.Name = "UpanelgridMonitor1"
        Me.UpanelgridMonitor1.NazovPracovnehoPrvku = Nothing
        Me.UpanelgridMonitor1.NechcemNacitavatPohlady = False
        Me.UpanelgridMonitor1.NotSaveRestore = False
        Me.UpanelgridMonitor1.oAplikaciaData = Nothing
        Me.UpanelgridMonitor1.oAplikaciaWin = Nothing
        Me.UpanelgridMonitor1.PivotForm = Nothing
        Me.UpanelgridMonitor1.PovolDragDropNaPaneli = False
        Me.UpanelgridMonitor1.RokVisible = False
        Me.UpanelgridMonitor1.SchovavatTooBar = False
        Me.UpanelgridMonitor1.SchovavatZalozku = False
        Me.UpanelgridMonitor1.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(856, 526)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UpanelgridMonitor1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(856, 306)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.aktualizacia
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem6, Me.LayoutControlItem11, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(856, 215)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtDatum
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(304, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtHostName
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(411, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(409, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdGetHostName
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(820, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtAplikacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(411, 64)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(439, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtVerzia
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(411, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtIP
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(411, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.memoChyba2
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 132)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(850, 52)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(743, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(107, 32)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.memoChyba1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 38)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(76, 38)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(850, 38)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(411, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(332, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(304, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(107, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 306)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(856, 5)
        '
        'GridMonitor
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridMonitor"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHostName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoChyba2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoChyba1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAplikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UpanelgridMonitor1 As ObneDor.EcoSun.Win.Esw.upanelgridMonitor
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents txtDatum As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents cmdGetHostName As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents txtHostName As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents memoChyba2 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents memoChyba1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents txtAplikacia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtVerzia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtIP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
