Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamVykazKurzArbeit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamVykazKurzArbeit))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditZamok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditObmedzeniaHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrekazkyHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdpracovaneHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriemer = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditZamestnanec = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BMemoEditObmedzeniaRozpis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObmedzeniaHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrekazkyHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdpracovaneHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditObmedzeniaRozpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 287)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(2)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 30)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(469, 30)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditObmedzeniaRozpis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObmedzeniaHod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrekazkyHod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdpracovaneHod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriemer)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZamestnanec)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1434, 88, 975, 600)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(469, 256)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.Enabled = False
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(387, 12)
        Me.BTextEditCislo.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(70, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 10
        '
        'BCheckEditZamok
        '
        Me.BCheckEditZamok.EnterIndex = 0
        Me.BCheckEditZamok.EnterStop = False
        Me.BCheckEditZamok.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZamok.Location = New System.Drawing.Point(12, 185)
        Me.BCheckEditZamok.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditZamok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZamok.Name = "BCheckEditZamok"
        Me.BCheckEditZamok.Properties.Caption = "Uzamknutie záznamu pre opakované načítanie výkazu"
        Me.BCheckEditZamok.Size = New System.Drawing.Size(280, 19)
        Me.BCheckEditZamok.StyleController = Me.BLayoutControl1
        Me.BCheckEditZamok.TabIndex = 9
        '
        'BCalcEditObmedzeniaHod
        '
        Me.BCalcEditObmedzeniaHod.Enabled = False
        Me.BCalcEditObmedzeniaHod.EnterIndex = 0
        Me.BCalcEditObmedzeniaHod.EnterStop = False
        Me.BCalcEditObmedzeniaHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditObmedzeniaHod.Location = New System.Drawing.Point(151, 108)
        Me.BCalcEditObmedzeniaHod.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditObmedzeniaHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObmedzeniaHod.Name = "BCalcEditObmedzeniaHod"
        Me.BCalcEditObmedzeniaHod.NemenitDisabledColor = False
        Me.BCalcEditObmedzeniaHod.NezobrazovatKalkulacku = True
        Me.BCalcEditObmedzeniaHod.NezobrazovatNulu = False
        Me.BCalcEditObmedzeniaHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditObmedzeniaHod.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditObmedzeniaHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditObmedzeniaHod.TabIndex = 8
        Me.BCalcEditObmedzeniaHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrekazkyHod
        '
        Me.BCalcEditPrekazkyHod.EnterIndex = 0
        Me.BCalcEditPrekazkyHod.EnterStop = False
        Me.BCalcEditPrekazkyHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrekazkyHod.Location = New System.Drawing.Point(151, 84)
        Me.BCalcEditPrekazkyHod.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrekazkyHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrekazkyHod.Name = "BCalcEditPrekazkyHod"
        Me.BCalcEditPrekazkyHod.NemenitDisabledColor = False
        Me.BCalcEditPrekazkyHod.NezobrazovatKalkulacku = True
        Me.BCalcEditPrekazkyHod.NezobrazovatNulu = False
        Me.BCalcEditPrekazkyHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrekazkyHod.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditPrekazkyHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrekazkyHod.TabIndex = 7
        Me.BCalcEditPrekazkyHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpracovaneHod
        '
        Me.BCalcEditOdpracovaneHod.EnterIndex = 0
        Me.BCalcEditOdpracovaneHod.EnterStop = False
        Me.BCalcEditOdpracovaneHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOdpracovaneHod.Location = New System.Drawing.Point(151, 60)
        Me.BCalcEditOdpracovaneHod.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditOdpracovaneHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpracovaneHod.Name = "BCalcEditOdpracovaneHod"
        Me.BCalcEditOdpracovaneHod.NemenitDisabledColor = False
        Me.BCalcEditOdpracovaneHod.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpracovaneHod.NezobrazovatNulu = False
        Me.BCalcEditOdpracovaneHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOdpracovaneHod.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditOdpracovaneHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpracovaneHod.TabIndex = 6
        Me.BCalcEditOdpracovaneHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemer
        '
        Me.BCalcEditPriemer.EnterIndex = 0
        Me.BCalcEditPriemer.EnterStop = False
        Me.BCalcEditPriemer.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPriemer.Location = New System.Drawing.Point(151, 36)
        Me.BCalcEditPriemer.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPriemer.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriemer.Name = "BCalcEditPriemer"
        Me.BCalcEditPriemer.NemenitDisabledColor = False
        Me.BCalcEditPriemer.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemer.NezobrazovatNulu = False
        Me.BCalcEditPriemer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPriemer.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditPriemer.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriemer.TabIndex = 5
        Me.BCalcEditPriemer.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZamestnanec
        '
        Me.BTextEditZamestnanec.Enabled = False
        Me.BTextEditZamestnanec.EnterIndex = 0
        Me.BTextEditZamestnanec.EnterStop = False
        Me.BTextEditZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BTextEditZamestnanec.Location = New System.Drawing.Point(151, 12)
        Me.BTextEditZamestnanec.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEditZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BTextEditZamestnanec.Name = "BTextEditZamestnanec"
        Me.BTextEditZamestnanec.NoUpAndDown = True
        Me.BTextEditZamestnanec.ReadOnlyKeepNormalColors = True
        Me.BTextEditZamestnanec.Size = New System.Drawing.Size(232, 20)
        Me.BTextEditZamestnanec.StyleController = Me.BLayoutControl1
        Me.BTextEditZamestnanec.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem7, Me.EmptySpaceItem3, Me.BLayoutControlItem6, Me.EmptySpaceItem4, Me.BLayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(469, 256)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPriemer
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItem2.Text = "Priemerný hodinový zárobok"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(136, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditOdpracovaneHod
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItem3.Text = "Počet odpracovaných hodín"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(136, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPrekazkyHod
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItem4.Text = "Počet hodín prekážok"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(136, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditObmedzeniaHod
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItem5.Text = "Počet hodín obmedzenia"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(136, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(278, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(171, 96)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditZamestnanec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(375, 24)
        Me.BLayoutControlItem1.Text = "Zamestnanec"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(136, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditCislo
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(375, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(74, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(284, 173)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(165, 23)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditZamok
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 173)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(284, 23)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 196)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(449, 40)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BMemoEditObmedzeniaRozpis
        '
        Me.BMemoEditObmedzeniaRozpis.Location = New System.Drawing.Point(151, 132)
        Me.BMemoEditObmedzeniaRozpis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditObmedzeniaRozpis.Name = "BMemoEditObmedzeniaRozpis"
        Me.BMemoEditObmedzeniaRozpis.NoUpAndDown = False
        Me.BMemoEditObmedzeniaRozpis.Size = New System.Drawing.Size(306, 49)
        Me.BMemoEditObmedzeniaRozpis.StyleController = Me.BLayoutControl1
        Me.BMemoEditObmedzeniaRozpis.TabIndex = 12
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BMemoEditObmedzeniaRozpis
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(449, 53)
        Me.BLayoutControlItem9.Text = "Obmedzenia - rozpis"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(136, 13)
        '
        'EditPamVykazKurzArbeit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(469, 317)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "EditPamVykazKurzArbeit"
        Me.Text = "Výkaz podpory"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObmedzeniaHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrekazkyHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpracovaneHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditObmedzeniaRozpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditZamok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditObmedzeniaHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrekazkyHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpracovaneHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPriemer As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditZamestnanec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BMemoEditObmedzeniaRozpis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
