Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDPHPlneniePreTypDokl
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDPHPlneniePreTypDokl))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcUcetDphZnizena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetDphZakladna = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTypDPHPlnenia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit5 = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetZaklDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetZnizDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcUcetDphZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetDphZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDPHPlnenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetZaklDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetZnizDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 200)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 36)
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(448, 42)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType((System.Drawing.FontStyle.Regular Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetDphZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetDphZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDPHPlnenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit5)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(420, 169)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcUcetDphZnizena
        '
        Me.BLookUpEditXpcUcetDphZnizena.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetDphZnizena.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetDphZnizena.EnterIndex = 0
        Me.BLookUpEditXpcUcetDphZnizena.EnterStop = False
        Me.BLookUpEditXpcUcetDphZnizena.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetDphZnizena.Location = New System.Drawing.Point(318, 108)
        Me.BLookUpEditXpcUcetDphZnizena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcetDphZnizena.Name = "BLookUpEditXpcUcetDphZnizena"
        Me.BLookUpEditXpcUcetDphZnizena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetDphZnizena.NoUpAndDown = True
        Me.BLookUpEditXpcUcetDphZnizena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcetDphZnizena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcetDphZnizena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetDphZnizena.Properties.NullText = "-"
        Me.BLookUpEditXpcUcetDphZnizena.Size = New System.Drawing.Size(90, 20)
        Me.BLookUpEditXpcUcetDphZnizena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetDphZnizena.TabIndex = 12
        Me.BLookUpEditXpcUcetDphZnizena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetDphZakladna
        '
        Me.BLookUpEditXpcUcetDphZakladna.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetDphZakladna.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetDphZakladna.EnterIndex = 0
        Me.BLookUpEditXpcUcetDphZakladna.EnterStop = False
        Me.BLookUpEditXpcUcetDphZakladna.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetDphZakladna.Location = New System.Drawing.Point(318, 84)
        Me.BLookUpEditXpcUcetDphZakladna.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcetDphZakladna.Name = "BLookUpEditXpcUcetDphZakladna"
        Me.BLookUpEditXpcUcetDphZakladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetDphZakladna.NoUpAndDown = True
        Me.BLookUpEditXpcUcetDphZakladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcetDphZakladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcetDphZakladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetDphZakladna.Properties.NullText = "-"
        Me.BLookUpEditXpcUcetDphZakladna.Size = New System.Drawing.Size(90, 20)
        Me.BLookUpEditXpcUcetDphZakladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetDphZakladna.TabIndex = 11
        Me.BLookUpEditXpcUcetDphZakladna.VypniTriBodkyTlacitka = False
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(110, 36)
        Me.BTextEdit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(298, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 10
        Me.BTextEdit1.TabStop = False
        '
        'BLookUpEditTypDPHPlnenia
        '
        Me.BLookUpEditTypDPHPlnenia.DajLenPrezeranie = False
        Me.BLookUpEditTypDPHPlnenia.EditValueObject = Nothing
        Me.BLookUpEditTypDPHPlnenia.EnterIndex = 0
        Me.BLookUpEditTypDPHPlnenia.EnterMoveNextControl = True
        Me.BLookUpEditTypDPHPlnenia.EnterStop = False
        Me.BLookUpEditTypDPHPlnenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypDPHPlnenia.Location = New System.Drawing.Point(110, 12)
        Me.BLookUpEditTypDPHPlnenia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditTypDPHPlnenia.Name = "BLookUpEditTypDPHPlnenia"
        Me.BLookUpEditTypDPHPlnenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDPHPlnenia.NoUpAndDown = True
        Me.BLookUpEditTypDPHPlnenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypDPHPlnenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypDPHPlnenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDPHPlnenia.Properties.NullText = ""
        Me.BLookUpEditTypDPHPlnenia.Size = New System.Drawing.Size(298, 20)
        Me.BLookUpEditTypDPHPlnenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDPHPlnenia.TabIndex = 9
        Me.BLookUpEditTypDPHPlnenia.VypniTriBodkyTlacitka = False
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        Me.BTextEdit2.Location = New System.Drawing.Point(110, 60)
        Me.BTextEdit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.Size = New System.Drawing.Size(96, 20)
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabIndex = 10
        Me.BTextEdit2.TabStop = False
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        Me.BTextEdit3.Location = New System.Drawing.Point(318, 60)
        Me.BTextEdit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.Properties.ReadOnly = True
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        Me.BTextEdit3.Size = New System.Drawing.Size(90, 20)
        Me.BTextEdit3.StyleController = Me.BLayoutControl1
        Me.BTextEdit3.TabIndex = 10
        Me.BTextEdit3.TabStop = False
        '
        'BTextEdit4
        '
        Me.BTextEdit4.EnterIndex = 0
        Me.BTextEdit4.EnterStop = False
        Me.BTextEdit4.HodnotaAutomatickyPamatat = False
        Me.BTextEdit4.Location = New System.Drawing.Point(110, 84)
        Me.BTextEdit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEdit4.Name = "BTextEdit4"
        Me.BTextEdit4.NoUpAndDown = True
        Me.BTextEdit4.Properties.ReadOnly = True
        Me.BTextEdit4.ReadOnlyKeepNormalColors = True
        Me.BTextEdit4.Size = New System.Drawing.Size(96, 20)
        Me.BTextEdit4.StyleController = Me.BLayoutControl1
        Me.BTextEdit4.TabIndex = 10
        Me.BTextEdit4.TabStop = False
        '
        'BTextEdit5
        '
        Me.BTextEdit5.EnterIndex = 0
        Me.BTextEdit5.EnterStop = False
        Me.BTextEdit5.HodnotaAutomatickyPamatat = False
        Me.BTextEdit5.Location = New System.Drawing.Point(110, 108)
        Me.BTextEdit5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEdit5.Name = "BTextEdit5"
        Me.BTextEdit5.NoUpAndDown = True
        Me.BTextEdit5.Properties.ReadOnly = True
        Me.BTextEdit5.ReadOnlyKeepNormalColors = True
        Me.BTextEdit5.Size = New System.Drawing.Size(96, 20)
        Me.BTextEdit5.StyleController = Me.BLayoutControl1
        Me.BTextEdit5.TabIndex = 10
        Me.BTextEdit5.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItemUcetZaklDPH, Me.LayoutControlItemUcetZnizDPH, Me.LayoutControlItem6, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(420, 169)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditTypDPHPlnenia
        Me.LayoutControlItem4.CustomizationFormText = "Druh pohybu"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(400, 24)
        Me.LayoutControlItem4.Text = "Typ DPH plnenia"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 24)
        Me.LayoutControlItem1.Text = "Názov"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEdit2
        Me.LayoutControlItem2.CustomizationFormText = "Nazov"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem2.Text = "Typ DPH"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEdit3
        Me.LayoutControlItem3.CustomizationFormText = "Nazov"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(208, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem3.Text = "PV"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEdit4
        Me.LayoutControlItem5.CustomizationFormText = "Nazov"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem5.Text = "Platné od"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemUcetZaklDPH
        '
        Me.LayoutControlItemUcetZaklDPH.Control = Me.BLookUpEditXpcUcetDphZakladna
        Me.LayoutControlItemUcetZaklDPH.Location = New System.Drawing.Point(208, 72)
        Me.LayoutControlItemUcetZaklDPH.Name = "LayoutControlItemUcetZaklDPH"
        Me.LayoutControlItemUcetZaklDPH.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItemUcetZaklDPH.Text = "Účet základnej DPH"
        Me.LayoutControlItemUcetZaklDPH.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemUcetZnizDPH
        '
        Me.LayoutControlItemUcetZnizDPH.Control = Me.BLookUpEditXpcUcetDphZnizena
        Me.LayoutControlItemUcetZnizDPH.Location = New System.Drawing.Point(208, 96)
        Me.LayoutControlItemUcetZnizDPH.Name = "LayoutControlItemUcetZnizDPH"
        Me.LayoutControlItemUcetZnizDPH.Size = New System.Drawing.Size(192, 53)
        Me.LayoutControlItemUcetZnizDPH.Text = "Účet zníženej DPH"
        Me.LayoutControlItemUcetZnizDPH.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEdit5
        Me.LayoutControlItem6.CustomizationFormText = "Nazov"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(198, 53)
        Me.LayoutControlItem6.Text = "Platné do"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(198, 48)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 101)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDPHPlneniePreTypDokl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(420, 242)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditDPHPlneniePreTypDokl"
        Me.Text = "DPH plnenie k základnému typu dokladu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcUcetDphZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetDphZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDPHPlnenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetZaklDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetZnizDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditTypDPHPlnenia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit5 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcUcetDphZnizena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetDphZakladna As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcetZaklDPH As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetZnizDPH As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
