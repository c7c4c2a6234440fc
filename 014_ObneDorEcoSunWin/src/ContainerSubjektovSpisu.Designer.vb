Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContainerSubjektovSpisu
    Inherits ObneDor.Fw.Win.ContainerGridov

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContainerSubjektovSpisu))
        Me.BPodLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridOstatne = New ObneDor.EcoSun.Win.uPanelGridKlienti()
        Me.UPanelGridProtistrana = New ObneDor.EcoSun.Win.uPanelGridKlienti()
        Me.UPanelGridKlienti = New ObneDor.EcoSun.Win.uPanelGridKlienti()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BPodLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BPodLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BPodLayoutControl1
        '
        Me.BPodLayoutControl1.Controls.Add(Me.UPanelGridOstatne)
        Me.BPodLayoutControl1.Controls.Add(Me.UPanelGridProtistrana)
        Me.BPodLayoutControl1.Controls.Add(Me.UPanelGridKlienti)
        resources.ApplyResources(Me.BPodLayoutControl1, "BPodLayoutControl1")
        Me.BPodLayoutControl1.Name = "BPodLayoutControl1"
        Me.BPodLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(523, 384, 250, 350)
        Me.BPodLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BPodLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BPodLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridOstatne
        '
        Me.UPanelGridOstatne.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOstatne.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridOstatne, "UPanelGridOstatne")
        Me.UPanelGridOstatne.Name = "UPanelGridOstatne"
        Me.UPanelGridOstatne.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOstatne.oAplikaciaData = Nothing
        Me.UPanelGridOstatne.oAplikaciaWin = Nothing
        Me.UPanelGridOstatne.PivotForm = Nothing
        Me.UPanelGridOstatne.SchovavatTooBar = True
        Me.UPanelGridOstatne.Uow = Nothing
        '
        'UPanelGridProtistrana
        '
        Me.UPanelGridProtistrana.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProtistrana.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridProtistrana, "UPanelGridProtistrana")
        Me.UPanelGridProtistrana.Name = "UPanelGridProtistrana"
        Me.UPanelGridProtistrana.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProtistrana.oAplikaciaData = Nothing
        Me.UPanelGridProtistrana.oAplikaciaWin = Nothing
        Me.UPanelGridProtistrana.PivotForm = Nothing
        Me.UPanelGridProtistrana.SchovavatTooBar = True
        Me.UPanelGridProtistrana.Uow = Nothing
        '
        'UPanelGridKlienti
        '
        Me.UPanelGridKlienti.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKlienti.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridKlienti, "UPanelGridKlienti")
        Me.UPanelGridKlienti.Name = "UPanelGridKlienti"
        Me.UPanelGridKlienti.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKlienti.oAplikaciaData = Nothing
        Me.UPanelGridKlienti.oAplikaciaWin = Nothing
        Me.UPanelGridKlienti.PivotForm = Nothing
        Me.UPanelGridKlienti.SchovavatTooBar = True
        Me.UPanelGridKlienti.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SplitterItem1, Me.SplitterItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(798, 266)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKlienti
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(265, 266)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(53, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridProtistrana
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(270, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(528, 114)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(53, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridOstatne
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(270, 119)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(528, 147)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(53, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(265, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 266)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(270, 114)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(528, 5)
        '
        'ContainerSubjektovSpisu
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BPodLayoutControl1)
        Me.Name = "ContainerSubjektovSpisu"
        CType(Me.BPodLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BPodLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BPodLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents UPanelGridOstatne As uPanelGridKlienti
    Public WithEvents UPanelGridProtistrana As uPanelGridKlienti
    Public WithEvents UPanelGridKlienti As uPanelGridKlienti
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents SplitterItem2 As bSplitterItem
End Class
