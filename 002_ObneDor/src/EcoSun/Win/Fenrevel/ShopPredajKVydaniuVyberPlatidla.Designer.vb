Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPredajKVydaniuVyberPlatidla
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Me.bLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.uPanelGridPlatidlo = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControl.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControl
        '
        Me.bLayoutControl.Controls.Add(Me.uPanelGridPlatidlo)
        Me.bLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControl.Name = "bLayoutControl"
        Me.bLayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.bLayoutControl.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.bLayoutControl.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.bLayoutControl.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.bLayoutControl.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.bLayoutControl.OptionsView.UseSkinIndents = False
        Me.bLayoutControl.Root = Me.Root
        Me.bLayoutControl.Size = New System.Drawing.Size(523, 388)
        Me.bLayoutControl.TabIndex = 0
        Me.bLayoutControl.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(523, 388)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'uPanelGridPlatidlo
        '
        Me.uPanelGridPlatidlo.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridPlatidlo.DataSource = Nothing
        Me.uPanelGridPlatidlo.LinqIFSource = Nothing
        Me.uPanelGridPlatidlo.Location = New System.Drawing.Point(5, 5)
        Me.uPanelGridPlatidlo.Name = "uPanelGridPlatidlo"
        Me.uPanelGridPlatidlo.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridPlatidlo.NechcemNacitavatPohlady = False
        Me.uPanelGridPlatidlo.NechcemSpravuFiltrov = False
        Me.uPanelGridPlatidlo.NotSaveRestore = False
        Me.uPanelGridPlatidlo.oAplikaciaData = Nothing
        Me.uPanelGridPlatidlo.oAplikaciaWin = Nothing
        Me.uPanelGridPlatidlo.PivotForm = Nothing
        Me.uPanelGridPlatidlo.PovolDragDropNaPaneli = False
        Me.uPanelGridPlatidlo.PriamaTlac = False
        Me.uPanelGridPlatidlo.RiadkovaEditacia = False
        Me.uPanelGridPlatidlo.RokVisible = False
        Me.uPanelGridPlatidlo.SchovavatTooBar = False
        Me.uPanelGridPlatidlo.SchovavatZalozku = False
        Me.uPanelGridPlatidlo.Size = New System.Drawing.Size(513, 378)
        Me.uPanelGridPlatidlo.TabIndex = 4
        Me.uPanelGridPlatidlo.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridPlatidlo
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(523, 388)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ShopPredajKVydaniuVyberPlatidla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 388)
        Me.Controls.Add(Me.bLayoutControl)
        Me.Name = "ShopPredajKVydaniuVyberPlatidla"
        Me.Text = "Výber druhu platidla"
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControl.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridPlatidlo As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
