Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelPaletySSCC
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ButtonVygenerovatPalety = New DevExpress.XtraBars.BarButtonItem()
        Me.BLayoutControlPalety = New ObneDor.Fw.Win.bLayoutControl()
        Me.RootPalety = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridPalety = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridObsahPalety = New ObneDor.Fw.Win.uPanelGrid()
        Me.layPaletyDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObsahPalety = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterPalety = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControlPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlPalety.SuspendLayout()
        CType(Me.RootPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPaletyDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObsahPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterPalety, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonVygenerovatPalety
        '
        Me.ButtonVygenerovatPalety.Name = "ButtonVygenerovatPalety"
        Me.ButtonVygenerovatPalety.Caption = "Vygenerovať palety"
        '
        'BLayoutControlPalety
        '
        Me.BLayoutControlPalety.Controls.Add(Me.UPanelGridPalety)
        Me.BLayoutControlPalety.Controls.Add(Me.UPanelGridObsahPalety)
        Me.BLayoutControlPalety.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlPalety.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPalety.Name = "BLayoutControlPalety"
        Me.BLayoutControlPalety.Root = Me.RootPalety
        Me.BLayoutControlPalety.Size = New System.Drawing.Size(1100, 420)
        Me.BLayoutControlPalety.TabIndex = 0
        '
        'RootPalety
        '
        Me.RootPalety.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootPalety.GroupBordersVisible = False
        Me.RootPalety.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {
            Me.layPaletyDokladu,
            Me.SplitterPalety,
            Me.layObsahPalety})
        Me.RootPalety.Name = "RootPalety"
        Me.RootPalety.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.RootPalety.Size = New System.Drawing.Size(1100, 420)
        Me.RootPalety.TextVisible = False
        '
        'UPanelGridPalety
        '
        Me.UPanelGridPalety.Enabled = False
        Me.UPanelGridPalety.GridID = "SSCC_Palety"
        Me.UPanelGridPalety.Location = New System.Drawing.Point(2, 22)
        Me.UPanelGridPalety.Name = "UPanelGridPalety"
        Me.UPanelGridPalety.NechcemNovyDvojklik = True
        Me.UPanelGridPalety.NotSaveRestore = True
        Me.UPanelGridPalety.NovyDisabled = True
        Me.UPanelGridPalety.OpravaDisabled = True
        Me.UPanelGridPalety.VymazDisabled = True
        Me.UPanelGridPalety.ZakazEdit = True
        Me.UPanelGridPalety.ZakazKopia = True
        Me.UPanelGridPalety.Size = New System.Drawing.Size(1096, 181)
        Me.UPanelGridPalety.UseQuickSearch = False
        Me.UPanelGridPalety.ZobrazitBarNadpis = False
        '
        'UPanelGridObsahPalety
        '
        Me.UPanelGridObsahPalety.Enabled = False
        Me.UPanelGridObsahPalety.GridID = "SSCC_ObsahPalety"
        Me.UPanelGridObsahPalety.Location = New System.Drawing.Point(2, 237)
        Me.UPanelGridObsahPalety.Name = "UPanelGridObsahPalety"
        Me.UPanelGridObsahPalety.NechcemNovyDvojklik = True
        Me.UPanelGridObsahPalety.NotSaveRestore = True
        Me.UPanelGridObsahPalety.NovyDisabled = True
        Me.UPanelGridObsahPalety.OpravaDisabled = True
        Me.UPanelGridObsahPalety.VymazDisabled = True
        Me.UPanelGridObsahPalety.ZakazEdit = True
        Me.UPanelGridObsahPalety.ZakazKopia = True
        Me.UPanelGridObsahPalety.Size = New System.Drawing.Size(1096, 181)
        Me.UPanelGridObsahPalety.UseQuickSearch = False
        Me.UPanelGridObsahPalety.ZobrazitBarNadpis = False
        '
        'layPaletyDokladu
        '
        Me.layPaletyDokladu.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.layPaletyDokladu.AppearanceItemCaption.Options.UseFont = True
        Me.layPaletyDokladu.Control = Me.UPanelGridPalety
        Me.layPaletyDokladu.Location = New System.Drawing.Point(0, 0)
        Me.layPaletyDokladu.MinSize = New System.Drawing.Size(200, 110)
        Me.layPaletyDokladu.Name = "layPaletyDokladu"
        Me.layPaletyDokladu.Size = New System.Drawing.Size(1100, 205)
        Me.layPaletyDokladu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPaletyDokladu.Text = "Palety dokladu"
        Me.layPaletyDokladu.TextLocation = DevExpress.Utils.Locations.Top
        '
        'layObsahPalety
        '
        Me.layObsahPalety.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.layObsahPalety.AppearanceItemCaption.Options.UseFont = True
        Me.layObsahPalety.Control = Me.UPanelGridObsahPalety
        Me.layObsahPalety.Location = New System.Drawing.Point(0, 215)
        Me.layObsahPalety.MinSize = New System.Drawing.Size(200, 110)
        Me.layObsahPalety.Name = "layObsahPalety"
        Me.layObsahPalety.Size = New System.Drawing.Size(1100, 205)
        Me.layObsahPalety.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layObsahPalety.Text = "Obsah vybranej palety"
        Me.layObsahPalety.TextLocation = DevExpress.Utils.Locations.Top
        '
        'SplitterPalety
        '
        Me.SplitterPalety.AllowHotTrack = True
        Me.SplitterPalety.Location = New System.Drawing.Point(0, 205)
        Me.SplitterPalety.Name = "SplitterPalety"
        Me.SplitterPalety.Size = New System.Drawing.Size(1100, 10)
        '
        'uPanelPaletySSCC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlPalety)
        Me.Name = "uPanelPaletySSCC"
        Me.Size = New System.Drawing.Size(1100, 420)
        CType(Me.BLayoutControlPalety, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlPalety.ResumeLayout(False)
        CType(Me.RootPalety, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPaletyDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObsahPalety, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterPalety, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlPalety As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents RootPalety As ObneDor.Fw.Win.bLayoutControlGroup
    Public WithEvents UPanelGridPalety As ObneDor.Fw.Win.uPanelGrid
    Public WithEvents UPanelGridObsahPalety As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents layPaletyDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layObsahPalety As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterPalety As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents ButtonVygenerovatPalety As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
