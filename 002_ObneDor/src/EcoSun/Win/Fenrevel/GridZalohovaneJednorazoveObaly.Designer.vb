Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZalohovaneJednorazoveObaly
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.UPanelGridPol = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPolFS
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPol)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(770, 392)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(770, 392)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(770, 392)
        '
        'UPanelGridPol
        '
        Me.UPanelGridPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPol.ChangeColumnsDict = Nothing
        Me.UPanelGridPol.DataObjectType = Nothing
        Me.UPanelGridPol.DataSource = Nothing
        Me.UPanelGridPol.DataTypeCollection = Nothing
        Me.UPanelGridPol.DC_Postfix = ""
        Me.UPanelGridPol.filteringUIContext = Nothing
        Me.UPanelGridPol.FormatColumnsDict = Nothing
        Me.UPanelGridPol.GridID = Nothing
        Me.UPanelGridPol.GridStatusBar = 0
        Me.UPanelGridPol.IsLinqDatasource = False
        Me.UPanelGridPol.jePrezeraciMod = False
        Me.UPanelGridPol.LinqIFSource = Nothing
        Me.UPanelGridPol.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridPol.MaSumary = False
        Me.UPanelGridPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPol.Name = "UPanelGridPolObaly"
        Me.UPanelGridPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPol.NechcemNacitavatPohlady = False
        Me.UPanelGridPol.NechcemSpravuFiltrov = False
        Me.UPanelGridPol.NotSaveRestore = False
        Me.UPanelGridPol.oAplikaciaData = Nothing
        Me.UPanelGridPol.oAplikaciaWin = Nothing
        Me.UPanelGridPol.ObdobiePanelu = Nothing
        Me.UPanelGridPol.Oid = ""
        Me.UPanelGridPol.ParentPanel = Nothing
        Me.UPanelGridPol.PivotForm = Nothing
        Me.UPanelGridPol.PovolDragDropNaPaneli = False
        Me.UPanelGridPol.PriamaTlac = False
        Me.UPanelGridPol.QuickSearchEnabled = False
        Me.UPanelGridPol.RiadkovaEditacia = False
        Me.UPanelGridPol.RokVisible = False
        Me.UPanelGridPol.SchovavatTooBar = False
        Me.UPanelGridPol.SchovavatZalozku = False
        Me.UPanelGridPol.Size = New System.Drawing.Size(760, 382)
        Me.UPanelGridPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridPol.StlpcePostFix = Nothing
        Me.UPanelGridPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridPol.TabIndex = 4
        Me.UPanelGridPol.Uow = Nothing
        Me.UPanelGridPol.UseQuickSearch = True
        Me.UPanelGridPol.ZakazKopia = False
        Me.UPanelGridPol.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPol
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(770, 392)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridZalohovaneJednorazoveObaly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 392)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZalohovaneJednorazoveObaly"
        Me.Text = "GridPolozkyObjednavok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPol As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPol
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
