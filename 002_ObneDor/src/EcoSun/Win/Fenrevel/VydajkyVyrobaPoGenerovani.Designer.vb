Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VydajkyVyrobaPoGenerovani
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VydajkyVyrobaPoGenerovani))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDoklVyrobPrikazu1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridDoklVyrobPrikazu()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDoklVyrobPrikazu1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(706, 39, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(676, 300)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridDoklVyrobPrikazu1
        '
        Me.UPanelGridDoklVyrobPrikazu1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDoklVyrobPrikazu1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDoklVyrobPrikazu1.ChangeColumnsDict = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.DataObjectType = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.DataSource = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.DataTypeCollection = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.DC_Postfix = ""
        Me.UPanelGridDoklVyrobPrikazu1.filteringUIContext = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.FormatColumnsDict = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.GridID = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.GridStatusBar = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.IsLinqDatasource = False
        Me.UPanelGridDoklVyrobPrikazu1.jePrezeraciMod = False
        Me.UPanelGridDoklVyrobPrikazu1.LinqIFSource = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridDoklVyrobPrikazu1.lParentPanel = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.MaSumary = False
        Me.UPanelGridDoklVyrobPrikazu1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.Name = "UPanelGridDoklVyrobPrikazu1"
        Me.UPanelGridDoklVyrobPrikazu1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.NechcemNacitavatPohlady = False
        Me.UPanelGridDoklVyrobPrikazu1.NechcemSpravuFiltrov = False
        Me.UPanelGridDoklVyrobPrikazu1.NedavatMesiacDoTextu = False
        Me.UPanelGridDoklVyrobPrikazu1.NotSaveRestore = False
        Me.UPanelGridDoklVyrobPrikazu1.oAplikaciaData = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.oAplikaciaWin = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.ObdobiePanelu = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.Oid = ""
        Me.UPanelGridDoklVyrobPrikazu1.oStlpceHelper = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.ParentPanel = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.PivotForm = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.PomObjectType = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.PovolDragDropNaPaneli = False
        Me.UPanelGridDoklVyrobPrikazu1.PriamaTlac = False
        Me.UPanelGridDoklVyrobPrikazu1.QuickSearchEnabled = False
        Me.UPanelGridDoklVyrobPrikazu1.RiadkovaEditacia = False
        Me.UPanelGridDoklVyrobPrikazu1.RokVisible = False
        Me.UPanelGridDoklVyrobPrikazu1.SchovavatTooBar = False
        Me.UPanelGridDoklVyrobPrikazu1.SchovavatZalozku = False
        Me.UPanelGridDoklVyrobPrikazu1.Size = New System.Drawing.Size(652, 240)
        Me.UPanelGridDoklVyrobPrikazu1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.StlpcePostFix = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.TabIndex = 4
        Me.UPanelGridDoklVyrobPrikazu1.Uow = Nothing
        Me.UPanelGridDoklVyrobPrikazu1.UseQuickSearch = True
        Me.UPanelGridDoklVyrobPrikazu1.ZakazKopia = False
        Me.UPanelGridDoklVyrobPrikazu1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(676, 300)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridDoklVyrobPrikazu1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(656, 244)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 254)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(492, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(504, 266)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(160, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZatvorit.TabIndex = 5
        Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZatvorit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(492, 254)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(164, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 244)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(656, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'VydajkyVyrobaPoGenerovani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(676, 300)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "VydajkyVyrobaPoGenerovani"
        Me.Text = "Vygenerované doklady výrobného príkazu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDoklVyrobPrikazu1 As uPanelGridDoklVyrobPrikazu
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZatvorit As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
