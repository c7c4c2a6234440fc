Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KatalogCennikTlac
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KatalogCennikTlac))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditRozsah = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.PopupContainerControlCena = New DevExpress.XtraEditors.PopupContainerControl()
        Me.VyberTypuCenyCena = New ObneDor.EcoSun.Win.Fenrevel.VyberTypuCeny()
        Me.PopupContainerEditCena = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.UPanelGridCennik = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridCennikTlac()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlac = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemRozsah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BImageComboBoxEditRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControlCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControlCena.SuspendLayout()
        CType(Me.PopupContainerEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRozsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditRozsah)
        Me.BLayoutControlMain.Controls.Add(Me.PopupContainerControlCena)
        Me.BLayoutControlMain.Controls.Add(Me.PopupContainerEditCena)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridCennik)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlac)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(852, 146, 450, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(774, 394)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditRozsah
        '
        Me.BImageComboBoxEditRozsah.EnterIndex = 0
        Me.BImageComboBoxEditRozsah.EnterStop = False
        Me.BImageComboBoxEditRozsah.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditRozsah.Location = New System.Drawing.Point(50, 12)
        Me.BImageComboBoxEditRozsah.Name = "BImageComboBoxEditRozsah"
        Me.BImageComboBoxEditRozsah.NoUpAndDown = True
        Me.BImageComboBoxEditRozsah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditRozsah.Size = New System.Drawing.Size(146, 20)
        Me.BImageComboBoxEditRozsah.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditRozsah.TabIndex = 9
        '
        'PopupContainerControlCena
        '
        Me.PopupContainerControlCena.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PopupContainerControlCena.Controls.Add(Me.VyberTypuCenyCena)
        Me.PopupContainerControlCena.Location = New System.Drawing.Point(59, 211)
        Me.PopupContainerControlCena.Name = "PopupContainerControlCena"
        Me.PopupContainerControlCena.Size = New System.Drawing.Size(197, 133)
        Me.PopupContainerControlCena.TabIndex = 8
        '
        'VyberTypuCenyCena
        '
        Me.VyberTypuCenyCena.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VyberTypuCenyCena.Location = New System.Drawing.Point(5, 5)
        Me.VyberTypuCenyCena.Name = "VyberTypuCenyCena"
        Me.VyberTypuCenyCena.Size = New System.Drawing.Size(185, 118)
        Me.VyberTypuCenyCena.TabIndex = 0
        '
        'PopupContainerEditCena
        '
        Me.PopupContainerEditCena.Location = New System.Drawing.Point(50, 36)
        Me.PopupContainerEditCena.Name = "PopupContainerEditCena"
        Me.PopupContainerEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupContainerEditCena.Properties.PopupControl = Me.PopupContainerControlCena
        Me.PopupContainerEditCena.Size = New System.Drawing.Size(146, 20)
        Me.PopupContainerEditCena.StyleController = Me.BLayoutControlMain
        Me.PopupContainerEditCena.TabIndex = 7
        '
        'UPanelGridCennik
        '
        Me.UPanelGridCennik.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCennik.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridCennik.ChangeColumnsDict = Nothing
        Me.UPanelGridCennik.DataObjectType = Nothing
        Me.UPanelGridCennik.DataSource = Nothing
        Me.UPanelGridCennik.DataTypeCollection = Nothing
        Me.UPanelGridCennik.DC_Postfix = ""
        Me.UPanelGridCennik.filteringUIContext = Nothing
        Me.UPanelGridCennik.FormatColumnsDict = Nothing
        Me.UPanelGridCennik.GridID = Nothing
        Me.UPanelGridCennik.GridStatusBar = CType(0, ObneDor.Fw.Win.Moznosti)
        Me.UPanelGridCennik.IsLinqDatasource = False
        Me.UPanelGridCennik.jePrezeraciMod = False
        Me.UPanelGridCennik.LinqIFSource = Nothing
        Me.UPanelGridCennik.Location = New System.Drawing.Point(12, 70)
        Me.UPanelGridCennik.MaSumary = False
        Me.UPanelGridCennik.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridCennik.Name = "UPanelGridCennik"
        Me.UPanelGridCennik.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCennik.NechcemNacitavatPohlady = False
        Me.UPanelGridCennik.NechcemSpravuFiltrov = False
        Me.UPanelGridCennik.NotSaveRestore = False
        Me.UPanelGridCennik.oAplikaciaData = Nothing
        Me.UPanelGridCennik.oAplikaciaWin = Nothing
        Me.UPanelGridCennik.ObdobiePanelu = Nothing
        Me.UPanelGridCennik.Oid = ""
        Me.UPanelGridCennik.ParentPanel = Nothing
        Me.UPanelGridCennik.PivotForm = Nothing
        Me.UPanelGridCennik.PovolDragDropNaPaneli = False
        Me.UPanelGridCennik.PriamaTlac = False
        Me.UPanelGridCennik.QuickSearchEnabled = False
        Me.UPanelGridCennik.RiadkovaEditacia = False
        Me.UPanelGridCennik.RokVisible = False
        Me.UPanelGridCennik.SchovavatTooBar = False
        Me.UPanelGridCennik.SchovavatZalozku = False
        Me.UPanelGridCennik.Size = New System.Drawing.Size(750, 286)
        Me.UPanelGridCennik.SpravcaRozlozeni = Nothing
        Me.UPanelGridCennik.StlpcePostFix = Nothing
        Me.UPanelGridCennik.StlpcePostFixPivot = Nothing
        Me.UPanelGridCennik.TabIndex = 6
        Me.UPanelGridCennik.Uow = Nothing
        Me.UPanelGridCennik.UseQuickSearch = True
        Me.UPanelGridCennik.ZakazKopia = False
        Me.UPanelGridCennik.ZobrazitBarNadpis = True
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(577, 360)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(185, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonTlac
        '
        Me.BSimpleButtonTlac.EnterIndex = 0
        Me.BSimpleButtonTlac.EnterMoveNextControl = False
        Me.BSimpleButtonTlac.EnterStop = False
        Me.BSimpleButtonTlac.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTlac.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTlac.Location = New System.Drawing.Point(389, 360)
        Me.BSimpleButtonTlac.Name = "BSimpleButtonTlac"
        Me.BSimpleButtonTlac.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlac.Size = New System.Drawing.Size(184, 22)
        Me.BSimpleButtonTlac.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonTlac.TabIndex = 4
        Me.BSimpleButtonTlac.Text = "Tlač"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.BLayoutControlItemCena, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItemRozsah, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(774, 394)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridCennik
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(754, 290)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.PopupContainerEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItemCena.Text = "Cena"
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(35, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonTlac
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(377, 348)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(188, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(565, 348)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(189, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(754, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(377, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(377, 48)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemRozsah
        '
        Me.BLayoutControlItemRozsah.Control = Me.BImageComboBoxEditRozsah
        Me.BLayoutControlItemRozsah.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemRozsah.Name = "BLayoutControlItemRozsah"
        Me.BLayoutControlItemRozsah.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItemRozsah.Text = "Rozsah"
        Me.BLayoutControlItemRozsah.TextSize = New System.Drawing.Size(35, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 348)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(377, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(188, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(189, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(188, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(189, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'CennikTlac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(774, 394)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "CennikTlac"
        Me.Text = "Tlač cenníka"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BImageComboBoxEditRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControlCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControlCena.ResumeLayout(False)
        CType(Me.PopupContainerEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRozsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTlac As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridCennik As ObneDor.SelneRix.Win.Fenrevel.uPanelGridCennikTlac
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PopupContainerEditCena As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents BLayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PopupContainerControlCena As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents VyberTypuCenyCena As ObneDor.EcoSun.Win.Fenrevel.VyberTypuCeny
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditRozsah As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemRozsah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
