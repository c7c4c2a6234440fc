Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCisDefiniciaSkolenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCisDefiniciaSkolenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelSkupinaSkoleni = New ObneDor.EcoSun.Win.uPanelGridSkupinaSkoleni()
        Me.UPanelDruhSkolenia = New ObneDor.SelneRix.Win.Vtz.uPanelGridDruhSkolenia()
        Me.UPanelGridCisDefiniciaSkolenia = New ObneDor.EcoSun.Win.Vtz.uPanelGridCisDefSkolenia()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelSkupinaSkoleni)
        Me.BLayoutControl1.Controls.Add(Me.UPanelDruhSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisDefiniciaSkolenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1196, 208, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelSkupinaSkoleni
        '
        Me.UPanelSkupinaSkoleni.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelSkupinaSkoleni.DataSource = Nothing
        resources.ApplyResources(Me.UPanelSkupinaSkoleni, "UPanelSkupinaSkoleni")
        Me.UPanelSkupinaSkoleni.Name = "UPanelSkupinaSkoleni"
        Me.UPanelSkupinaSkoleni.NazovPracovnehoPrvku = Nothing
        Me.UPanelSkupinaSkoleni.NechcemNacitavatPohlady = False
        Me.UPanelSkupinaSkoleni.NotSaveRestore = False
        Me.UPanelSkupinaSkoleni.oAplikaciaData = Nothing
        Me.UPanelSkupinaSkoleni.oAplikaciaWin = Nothing
        Me.UPanelSkupinaSkoleni.PivotForm = Nothing
        Me.UPanelSkupinaSkoleni.RokVisible = False
        Me.UPanelSkupinaSkoleni.SchovavatTooBar = False
        Me.UPanelSkupinaSkoleni.SchovavatZalozku = False
        Me.UPanelSkupinaSkoleni.Uow = Nothing
        '
        'UPanelDruhSkolenia
        '
        Me.UPanelDruhSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelDruhSkolenia.DataSource = Nothing
        resources.ApplyResources(Me.UPanelDruhSkolenia, "UPanelDruhSkolenia")
        Me.UPanelDruhSkolenia.Name = "UPanelDruhSkolenia"
        Me.UPanelDruhSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelDruhSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelDruhSkolenia.NotSaveRestore = False
        Me.UPanelDruhSkolenia.oAplikaciaData = Nothing
        Me.UPanelDruhSkolenia.oAplikaciaWin = Nothing
        Me.UPanelDruhSkolenia.PivotForm = Nothing
        Me.UPanelDruhSkolenia.RokVisible = False
        Me.UPanelDruhSkolenia.SchovavatTooBar = False
        Me.UPanelDruhSkolenia.SchovavatZalozku = False
        Me.UPanelDruhSkolenia.Uow = Nothing
        '
        'UPanelGridCisDefiniciaSkolenia
        '
        Me.UPanelGridCisDefiniciaSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisDefiniciaSkolenia.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridCisDefiniciaSkolenia, "UPanelGridCisDefiniciaSkolenia")
        Me.UPanelGridCisDefiniciaSkolenia.Name = "UPanelGridCisDefiniciaSkolenia"
        Me.UPanelGridCisDefiniciaSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisDefiniciaSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelGridCisDefiniciaSkolenia.NotSaveRestore = False
        Me.UPanelGridCisDefiniciaSkolenia.oAplikaciaData = Nothing
        Me.UPanelGridCisDefiniciaSkolenia.oAplikaciaWin = Nothing
        Me.UPanelGridCisDefiniciaSkolenia.PivotForm = Nothing
        Me.UPanelGridCisDefiniciaSkolenia.RokVisible = False
        Me.UPanelGridCisDefiniciaSkolenia.SchovavatTooBar = False
        Me.UPanelGridCisDefiniciaSkolenia.SchovavatZalozku = False
        Me.UPanelGridCisDefiniciaSkolenia.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem2, Me.LayoutControlGroup3, Me.SplitterItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(763, 514)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridCisDefiniciaSkolenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(763, 247)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 247)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(763, 5)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelDruhSkolenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(356, 262)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(361, 252)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(402, 262)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelSkupinaSkoleni
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(396, 237)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(356, 252)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 262)
        '
        'GridCisDefiniciaSkolenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCisDefiniciaSkolenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridCisDefiniciaSkolenia As uPanelGridCisDefSkolenia
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelSkupinaSkoleni As uPanelGridSkupinaSkoleni
    Friend WithEvents UPanelDruhSkolenia As uPanelGridDruhSkolenia
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
