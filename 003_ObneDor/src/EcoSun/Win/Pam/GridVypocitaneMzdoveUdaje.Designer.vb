Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVypocitaneMzdoveUdaje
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVypMzdPolozky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridVypMzdPolozky()
        Me.UPanelGridMzdovePlozky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridMzdovePlozky()
        Me.UPanelGridMzdyVypocet1 = New ObneDor.EcoSun.Win.Pam.uPanelGridMzdyVypocet()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVypMzdPolozky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMzdovePlozky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMzdyVypocet1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "10"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1088, 276, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(832, 500)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridVypMzdPolozky1
        '
        Me.UPanelGridVypMzdPolozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVypMzdPolozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridVypMzdPolozky1.DataObjectType = Nothing
        Me.UPanelGridVypMzdPolozky1.DataSource = Nothing
        Me.UPanelGridVypMzdPolozky1.DataTypeCollection = Nothing
        Me.UPanelGridVypMzdPolozky1.DC_Postfix = ""
        Me.UPanelGridVypMzdPolozky1.filteringUIContext = Nothing
        Me.UPanelGridVypMzdPolozky1.FormatColumnsDict = Nothing
        Me.UPanelGridVypMzdPolozky1.GridID = Nothing
        Me.UPanelGridVypMzdPolozky1.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.miNone
        Me.UPanelGridVypMzdPolozky1.IsLinqDatasource = False
        Me.UPanelGridVypMzdPolozky1.jePrezeraciMod = False
        Me.UPanelGridVypMzdPolozky1.LinqIFSource = Nothing
        Me.UPanelGridVypMzdPolozky1.Location = New System.Drawing.Point(444, 345)
        Me.UPanelGridVypMzdPolozky1.MaSumary = False
        Me.UPanelGridVypMzdPolozky1.Name = "UPanelGridVypMzdPolozky1"
        Me.UPanelGridVypMzdPolozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVypMzdPolozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridVypMzdPolozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridVypMzdPolozky1.NotSaveRestore = False
        Me.UPanelGridVypMzdPolozky1.oAplikaciaData = Nothing
        Me.UPanelGridVypMzdPolozky1.oAplikaciaWin = Nothing
        Me.UPanelGridVypMzdPolozky1.ObdobiePanelu = Nothing
        Me.UPanelGridVypMzdPolozky1.ParentPanel = Nothing
        Me.UPanelGridVypMzdPolozky1.PivotForm = Nothing
        Me.UPanelGridVypMzdPolozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridVypMzdPolozky1.PriamaTlac = False
        Me.UPanelGridVypMzdPolozky1.QuickSearchEnabled = False
        Me.UPanelGridVypMzdPolozky1.RiadkovaEditacia = False
        Me.UPanelGridVypMzdPolozky1.RokVisible = False
        Me.UPanelGridVypMzdPolozky1.SchovavatTooBar = False
        Me.UPanelGridVypMzdPolozky1.SchovavatZalozku = False
        Me.UPanelGridVypMzdPolozky1.Size = New System.Drawing.Size(383, 150)
        Me.UPanelGridVypMzdPolozky1.TabIndex = 6
        Me.UPanelGridVypMzdPolozky1.Uow = Nothing
        Me.UPanelGridVypMzdPolozky1.UseQuickSearch = True
        Me.UPanelGridVypMzdPolozky1.ZakazKopia = False
        '
        'UPanelGridMzdovePlozky1
        '
        Me.UPanelGridMzdovePlozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMzdovePlozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridMzdovePlozky1.DataObjectType = Nothing
        Me.UPanelGridMzdovePlozky1.DataSource = Nothing
        Me.UPanelGridMzdovePlozky1.DataTypeCollection = Nothing
        Me.UPanelGridMzdovePlozky1.DC_Postfix = ""
        Me.UPanelGridMzdovePlozky1.filteringUIContext = Nothing
        Me.UPanelGridMzdovePlozky1.FormatColumnsDict = Nothing
        Me.UPanelGridMzdovePlozky1.GridID = Nothing
        Me.UPanelGridMzdovePlozky1.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.miNone
        Me.UPanelGridMzdovePlozky1.IsLinqDatasource = False
        Me.UPanelGridMzdovePlozky1.jePrezeraciMod = False
        Me.UPanelGridMzdovePlozky1.LinqIFSource = Nothing
        Me.UPanelGridMzdovePlozky1.Location = New System.Drawing.Point(5, 345)
        Me.UPanelGridMzdovePlozky1.MaSumary = False
        Me.UPanelGridMzdovePlozky1.Name = "UPanelGridMzdovePlozky1"
        Me.UPanelGridMzdovePlozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMzdovePlozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridMzdovePlozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridMzdovePlozky1.NotSaveRestore = False
        Me.UPanelGridMzdovePlozky1.oAplikaciaData = Nothing
        Me.UPanelGridMzdovePlozky1.oAplikaciaWin = Nothing
        Me.UPanelGridMzdovePlozky1.ObdobiePanelu = Nothing
        Me.UPanelGridMzdovePlozky1.ParentPanel = Nothing
        Me.UPanelGridMzdovePlozky1.PivotForm = Nothing
        Me.UPanelGridMzdovePlozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridMzdovePlozky1.PriamaTlac = False
        Me.UPanelGridMzdovePlozky1.QuickSearchEnabled = False
        Me.UPanelGridMzdovePlozky1.RiadkovaEditacia = False
        Me.UPanelGridMzdovePlozky1.RokVisible = False
        Me.UPanelGridMzdovePlozky1.SchovavatTooBar = False
        Me.UPanelGridMzdovePlozky1.SchovavatZalozku = False
        Me.UPanelGridMzdovePlozky1.Size = New System.Drawing.Size(424, 150)
        Me.UPanelGridMzdovePlozky1.TabIndex = 5
        Me.UPanelGridMzdovePlozky1.Uow = Nothing
        Me.UPanelGridMzdovePlozky1.UseQuickSearch = True
        Me.UPanelGridMzdovePlozky1.ZakazKopia = False
        '
        'UPanelGridMzdyVypocet1
        '
        Me.UPanelGridMzdyVypocet1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMzdyVypocet1.ChangeColumnsDict = Nothing
        Me.UPanelGridMzdyVypocet1.DataObjectType = Nothing
        Me.UPanelGridMzdyVypocet1.DataSource = Nothing
        Me.UPanelGridMzdyVypocet1.DataTypeCollection = Nothing
        Me.UPanelGridMzdyVypocet1.DC_Postfix = ""
        Me.UPanelGridMzdyVypocet1.filteringUIContext = Nothing
        Me.UPanelGridMzdyVypocet1.FormatColumnsDict = Nothing
        Me.UPanelGridMzdyVypocet1.GridID = Nothing
        Me.UPanelGridMzdyVypocet1.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.miNone
        Me.UPanelGridMzdyVypocet1.IsLinqDatasource = False
        Me.UPanelGridMzdyVypocet1.jePrezeraciMod = False
        Me.UPanelGridMzdyVypocet1.LinqIFSource = Nothing
        Me.UPanelGridMzdyVypocet1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridMzdyVypocet1.MaSumary = False
        Me.UPanelGridMzdyVypocet1.Name = "UPanelGridMzdyVypocet1"
        Me.UPanelGridMzdyVypocet1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMzdyVypocet1.NechcemNacitavatPohlady = False
        Me.UPanelGridMzdyVypocet1.NechcemSpravuFiltrov = False
        Me.UPanelGridMzdyVypocet1.NotSaveRestore = False
        Me.UPanelGridMzdyVypocet1.oAplikaciaData = Nothing
        Me.UPanelGridMzdyVypocet1.oAplikaciaWin = Nothing
        Me.UPanelGridMzdyVypocet1.ObdobiePanelu = Nothing
        Me.UPanelGridMzdyVypocet1.ParentPanel = Nothing
        Me.UPanelGridMzdyVypocet1.PivotForm = Nothing
        Me.UPanelGridMzdyVypocet1.PovolDragDropNaPaneli = False
        Me.UPanelGridMzdyVypocet1.PriamaTlac = False
        Me.UPanelGridMzdyVypocet1.QuickSearchEnabled = False
        Me.UPanelGridMzdyVypocet1.RiadkovaEditacia = False
        Me.UPanelGridMzdyVypocet1.RokVisible = False
        Me.UPanelGridMzdyVypocet1.SchovavatTooBar = False
        Me.UPanelGridMzdyVypocet1.SchovavatZalozku = False
        Me.UPanelGridMzdyVypocet1.Size = New System.Drawing.Size(822, 325)
        Me.UPanelGridMzdyVypocet1.TabIndex = 4
        Me.UPanelGridMzdyVypocet1.Uow = Nothing
        Me.UPanelGridMzdyVypocet1.UseQuickSearch = True
        Me.UPanelGridMzdyVypocet1.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3, Me.SplitterItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(832, 500)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridMzdyVypocet1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(832, 335)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridMzdovePlozky1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 340)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(434, 160)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Inverted = False
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 335)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(832, 5)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridVypMzdPolozky1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(439, 340)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(393, 160)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Inverted = False
        Me.SplitterItem2.Location = New System.Drawing.Point(434, 340)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 160)
        '
        'GridVypocitaneMzdoveUdaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(832, 500)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVypocitaneMzdoveUdaje"
        Me.RokVisible = True
        Me.Text = "Vypočítané mzdy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridMzdyVypocet1 As ObneDor.EcoSun.Win.Pam.uPanelGridMzdyVypocet
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridMzdovePlozky1 As ObneDor.EcoSun.Win.Pam.uPanelGridMzdovePlozky
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridVypMzdPolozky1 As ObneDor.EcoSun.Win.Pam.uPanelGridVypMzdPolozky
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
