Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberKartaVariant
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridKartaVariant = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaVariant()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridKartaVariant)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(706, 389)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'PanelGridKartaVariant
        '
        Me.PanelGridKartaVariant.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridKartaVariant.ChangeColumnsDict = Nothing
        Me.PanelGridKartaVariant.DataObjectType = Nothing
        Me.PanelGridKartaVariant.DataSource = Nothing
        Me.PanelGridKartaVariant.DataTypeCollection = Nothing
        Me.PanelGridKartaVariant.DC_Postfix = ""
        Me.PanelGridKartaVariant.filteringUIContext = Nothing
        Me.PanelGridKartaVariant.FormatColumnsDict = Nothing
        Me.PanelGridKartaVariant.GridID = Nothing
        Me.PanelGridKartaVariant.IsLinqDatasource = False
        Me.PanelGridKartaVariant.jePrezeraciMod = False
        Me.PanelGridKartaVariant.LinqIFSource = Nothing
        Me.PanelGridKartaVariant.Location = New System.Drawing.Point(5, 5)
        Me.PanelGridKartaVariant.MaSumary = False
        Me.PanelGridKartaVariant.Name = "PanelGridVN"
        Me.PanelGridKartaVariant.NazovPracovnehoPrvku = Nothing
        Me.PanelGridKartaVariant.NechcemNacitavatPohlady = False
        Me.PanelGridKartaVariant.NechcemSpravuFiltrov = False
        Me.PanelGridKartaVariant.NotSaveRestore = False
        Me.PanelGridKartaVariant.oAplikaciaData = Nothing
        Me.PanelGridKartaVariant.oAplikaciaWin = Nothing
        Me.PanelGridKartaVariant.ObdobiePanelu = Nothing
        Me.PanelGridKartaVariant.PivotForm = Nothing
        Me.PanelGridKartaVariant.PovolDragDropNaPaneli = False
        Me.PanelGridKartaVariant.PriamaTlac = False
        Me.PanelGridKartaVariant.QuickSearchEnabled = False
        Me.PanelGridKartaVariant.RiadkovaEditacia = False
        Me.PanelGridKartaVariant.RokVisible = False
        Me.PanelGridKartaVariant.SchovavatTooBar = False
        Me.PanelGridKartaVariant.SchovavatZalozku = False
        Me.PanelGridKartaVariant.Size = New System.Drawing.Size(696, 379)
        Me.PanelGridKartaVariant.TabIndex = 4
        Me.PanelGridKartaVariant.Uow = Nothing
        Me.PanelGridKartaVariant.UseQuickSearch = True
        Me.PanelGridKartaVariant.ZakazKopia = False
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "LayoutControlGroupMain"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(706, 389)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelGridKartaVariant
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(706, 389)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridVyberKartaVariant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 389)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridVyberKartaVariant"
        Me.Text = "Výber z variantov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridKartaVariant As ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaVariant
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
