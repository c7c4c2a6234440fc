<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridDruhNedostatkuUTZV3
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridDruhNedostatkuUTZ = New uPanelGridDruhNedostatkuUTZ()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDruhNedostatkuUTZ)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridDruhNedostatkuUTZ
        '
        Me.UPanelGridDruhNedostatkuUTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDruhNedostatkuUTZ.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDruhNedostatkuUTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.DataObjectType = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.DataSource = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.DataTypeCollection = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.DC_Postfix = ""
        Me.UPanelGridDruhNedostatkuUTZ.filteringUIContext = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.FormatColumnsDict = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.GridID = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.GridStatusBar = 0
        Me.UPanelGridDruhNedostatkuUTZ.IsLinqDatasource = False
        Me.UPanelGridDruhNedostatkuUTZ.jePrezeraciMod = False
        Me.UPanelGridDruhNedostatkuUTZ.LinqIFSource = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridDruhNedostatkuUTZ.MaSumary = False
        Me.UPanelGridDruhNedostatkuUTZ.Name = "UPanelGridDruhNedostatkuUTZ"
        Me.UPanelGridDruhNedostatkuUTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridDruhNedostatkuUTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridDruhNedostatkuUTZ.NotSaveRestore = False
        Me.UPanelGridDruhNedostatkuUTZ.oAplikaciaData = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.oAplikaciaWin = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.ObdobiePanelu = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.ParentPanel = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.PivotForm = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridDruhNedostatkuUTZ.PriamaTlac = False
        Me.UPanelGridDruhNedostatkuUTZ.QuickSearchEnabled = False
        Me.UPanelGridDruhNedostatkuUTZ.RiadkovaEditacia = False
        Me.UPanelGridDruhNedostatkuUTZ.RokVisible = False
        Me.UPanelGridDruhNedostatkuUTZ.SchovavatTooBar = False
        Me.UPanelGridDruhNedostatkuUTZ.SchovavatZalozku = False
        Me.UPanelGridDruhNedostatkuUTZ.Size = New System.Drawing.Size(774, 551)
        Me.UPanelGridDruhNedostatkuUTZ.SpravcaRozlozeni = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.StlpcePostFix = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.StlpcePostFixPivot = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.TabIndex = 4
        Me.UPanelGridDruhNedostatkuUTZ.Uow = Nothing
        Me.UPanelGridDruhNedostatkuUTZ.UseQuickSearch = True
        Me.UPanelGridDruhNedostatkuUTZ.ZakazKopia = False
        Me.UPanelGridDruhNedostatkuUTZ.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDruhNedostatkuUTZ
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridDruhNedostatkuUTZ3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDruhNedostatkuUTZ3"
        Me.Text = "Číselník nedostatkov UTZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDruhNedostatkuUTZ As uPanelGridDruhNedostatkuUTZ
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
