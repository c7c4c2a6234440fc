Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridShopGetCmat
  Inherits bXtraForm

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
    Me.components = New System.ComponentModel.Container()
    Me.BLayoutControl1 = New bLayoutControl()
    Me.uPanelGridShopGetCmat = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridShopGetCmat()
    Me.LayoutControlGroup1 = New bLayoutControlGroup()
    Me.LayoutControlItem1 = New bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.uPanelGridShopGetCmat)
    Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    Me.BLayoutControl1.Size = New System.Drawing.Size(749, 557)
    Me.BLayoutControl1.TabIndex = 0
    Me.BLayoutControl1.Text = "BLayoutControl1"
    '
    'uPanelGridShopGetCmat
    '
    Me.uPanelGridShopGetCmat.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.uPanelGridShopGetCmat.DataSource = Nothing
    Me.uPanelGridShopGetCmat.LinqIFSource = Nothing
    Me.uPanelGridShopGetCmat.Location = New System.Drawing.Point(5, 5)
    Me.uPanelGridShopGetCmat.Name = "uPanelGridShopGetCmat"
    Me.uPanelGridShopGetCmat.NazovPracovnehoPrvku = Nothing
    Me.uPanelGridShopGetCmat.NechcemNacitavatPohlady = False
    Me.uPanelGridShopGetCmat.NechcemSpravuFiltrov = False
    Me.uPanelGridShopGetCmat.NotSaveRestore = False
    Me.uPanelGridShopGetCmat.oAplikaciaData = Nothing
    Me.uPanelGridShopGetCmat.oAplikaciaWin = Nothing
    Me.uPanelGridShopGetCmat.PivotForm = Nothing
    Me.uPanelGridShopGetCmat.PovolDragDropNaPaneli = False
    Me.uPanelGridShopGetCmat.RiadkovaEditacia = False
    Me.uPanelGridShopGetCmat.RokVisible = False
    Me.uPanelGridShopGetCmat.SchovavatTooBar = False
    Me.uPanelGridShopGetCmat.SchovavatZalozku = False
    Me.uPanelGridShopGetCmat.Size = New System.Drawing.Size(739, 547)
    Me.uPanelGridShopGetCmat.TabIndex = 4
    Me.uPanelGridShopGetCmat.Uow = Nothing
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(749, 557)
    Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.uPanelGridShopGetCmat
    Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(749, 557)
    Me.LayoutControlItem1.Text = "LayoutControlItem1"
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'GridShopGetCmat
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(749, 557)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GridShopGetCmat"
    Me.Text = "Výber karty"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BLayoutControl1 As bLayoutControl
  Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
  Friend WithEvents uPanelGridShopGetCmat As ObneDor.SelneRix.Win.Fenrevel.uPanelGridShopGetCmat
  Friend WithEvents LayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
