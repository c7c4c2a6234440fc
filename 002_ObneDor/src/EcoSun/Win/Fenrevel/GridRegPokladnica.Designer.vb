Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridRegPokladnica
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridERP = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridERP)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(888, 437)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridERP
        '
        Me.UPanelGridERP.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridERP.ChangeColumnsDict = Nothing
        Me.UPanelGridERP.DataObjectType = Nothing
        Me.UPanelGridERP.DataSource = Nothing
        Me.UPanelGridERP.DataTypeCollection = Nothing
        Me.UPanelGridERP.DC_Postfix = ""
        Me.UPanelGridERP.filteringUIContext = Nothing
        Me.UPanelGridERP.FormatColumnsDict = Nothing
        Me.UPanelGridERP.GridID = Nothing
        Me.UPanelGridERP.GridStatusBar = ObneDor.Fw.Win.eGridStatusBarTextZoznam.rozsahOznacenychPoloziek
        Me.UPanelGridERP.IsLinqDatasource = False
        Me.UPanelGridERP.jePrezeraciMod = False
        Me.UPanelGridERP.LinqIFSource = Nothing
        Me.UPanelGridERP.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridERP.MaSumary = False
        Me.UPanelGridERP.Name = "UPanelGridERP"
        Me.UPanelGridERP.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridERP.NechcemNacitavatPohlady = False
        Me.UPanelGridERP.NechcemSpravuFiltrov = False
        Me.UPanelGridERP.NotSaveRestore = False
        Me.UPanelGridERP.oAplikaciaData = Nothing
        Me.UPanelGridERP.oAplikaciaWin = Nothing
        Me.UPanelGridERP.ObdobiePanelu = Nothing
        Me.UPanelGridERP.ParentPanel = Nothing
        Me.UPanelGridERP.PivotForm = Nothing
        Me.UPanelGridERP.PovolDragDropNaPaneli = False
        Me.UPanelGridERP.PriamaTlac = False
        Me.UPanelGridERP.QuickSearchEnabled = False
        Me.UPanelGridERP.RiadkovaEditacia = False
        Me.UPanelGridERP.RokVisible = False
        Me.UPanelGridERP.SchovavatTooBar = False
        Me.UPanelGridERP.SchovavatZalozku = False
        Me.UPanelGridERP.Size = New System.Drawing.Size(878, 427)
        Me.UPanelGridERP.TabIndex = 4
        Me.UPanelGridERP.Uow = Nothing
        Me.UPanelGridERP.UseQuickSearch = True
        Me.UPanelGridERP.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(888, 437)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridERP
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(888, 437)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridRegPokladnica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 437)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridRegPokladnica"
        Me.Text = "Registračná pokladnica"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridERP As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
