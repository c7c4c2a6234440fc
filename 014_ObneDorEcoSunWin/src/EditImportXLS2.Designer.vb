<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditImportXLS2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditImportXLS2))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditDetailStlpca = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditPopisImportu = New ObneDor.Fw.Win.bMemoEdit()
        Me.BImageComboBoxEditSposobImportu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonXLSPopis = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOpenSpreedSheet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditXLSFile = New ObneDor.Fw.Win.bTextEdit()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.UPanelXMLTree1 = New ObneDor.EcoSun.Win.uPanelXMLTree()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOpenDxVersion = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySposobImportu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisImportu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDetailStlpca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.ToolTipControllerDokumentacia = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditDetailStlpca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisImportu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSposobImportu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXLSFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOpenDxVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySposobImportu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisImportu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDetailStlpca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 645)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(732, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditDetailStlpca)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisImportu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSposobImportu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonXLSPopis)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpenSpreedSheet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXLSFile)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelXMLTree1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(782, 383, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(732, 621)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BMemoEditDetailStlpca
        '
        Me.BMemoEditDetailStlpca.Location = New System.Drawing.Point(12, 457)
        Me.BMemoEditDetailStlpca.Name = "BMemoEditDetailStlpca"
        Me.BMemoEditDetailStlpca.NoUpAndDown = False
        Me.BMemoEditDetailStlpca.Properties.ReadOnly = True
        Me.BMemoEditDetailStlpca.Size = New System.Drawing.Size(708, 120)
        Me.BMemoEditDetailStlpca.StyleController = Me.BLayoutControl1
        Me.BMemoEditDetailStlpca.TabIndex = 20
        Me.BMemoEditDetailStlpca.TabStop = False
        '
        'BMemoEditPopisImportu
        '
        Me.BMemoEditPopisImportu.Location = New System.Drawing.Point(12, 119)
        Me.BMemoEditPopisImportu.Name = "BMemoEditPopisImportu"
        Me.BMemoEditPopisImportu.NoUpAndDown = False
        Me.BMemoEditPopisImportu.Properties.ReadOnly = True
        Me.BMemoEditPopisImportu.Size = New System.Drawing.Size(708, 78)
        Me.BMemoEditPopisImportu.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopisImportu.TabIndex = 19
        Me.BMemoEditPopisImportu.TabStop = False
        '
        'BImageComboBoxEditSposobImportu
        '
        Me.BImageComboBoxEditSposobImportu.EnterIndex = 0
        Me.BImageComboBoxEditSposobImportu.EnterStop = False
        Me.BImageComboBoxEditSposobImportu.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSposobImportu.Location = New System.Drawing.Point(109, 90)
        Me.BImageComboBoxEditSposobImportu.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSposobImportu.Name = "BImageComboBoxEditSposobImportu"
        Me.BImageComboBoxEditSposobImportu.NoUpAndDown = True
        Me.BImageComboBoxEditSposobImportu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSposobImportu.Size = New System.Drawing.Size(611, 20)
        Me.BImageComboBoxEditSposobImportu.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditSposobImportu.TabIndex = 18
        '
        'BSimpleButtonXLSPopis
        '
        Me.BSimpleButtonXLSPopis.EnterIndex = 0
        Me.BSimpleButtonXLSPopis.EnterMoveNextControl = False
        Me.BSimpleButtonXLSPopis.EnterStop = False
        Me.BSimpleButtonXLSPopis.Location = New System.Drawing.Point(571, 38)
        Me.BSimpleButtonXLSPopis.Name = "BSimpleButtonXLSPopis"
        Me.BSimpleButtonXLSPopis.PaintDisabledAsEnabled = False
        Me.BSimpleButtonXLSPopis.Size = New System.Drawing.Size(149, 22)
        Me.BSimpleButtonXLSPopis.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonXLSPopis.TabIndex = 16
        Me.BSimpleButtonXLSPopis.Text = "Popis štruktúry XLS"
        '
        'BSimpleButtonOpenSpreedSheet
        '
        Me.BSimpleButtonOpenSpreedSheet.EnterIndex = 0
        Me.BSimpleButtonOpenSpreedSheet.EnterMoveNextControl = False
        Me.BSimpleButtonOpenSpreedSheet.EnterStop = False
        Me.BSimpleButtonOpenSpreedSheet.ImageOptions.Image = My.Resources.Resources.exporttoxlsx_16x16
        Me.BSimpleButtonOpenSpreedSheet.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonOpenSpreedSheet.Location = New System.Drawing.Point(696, 64)
        Me.BSimpleButtonOpenSpreedSheet.Name = "BSimpleButtonOpenSpreedSheet"
        Me.BSimpleButtonOpenSpreedSheet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpenSpreedSheet.Size = New System.Drawing.Size(24, 22)
        Me.BSimpleButtonOpenSpreedSheet.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOpenSpreedSheet.TabIndex = 14
        Me.BSimpleButtonOpenSpreedSheet.Text = "Otvoriť importovaný XLS (Excel súbor) v DxExcel"
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = False
        Me.BCheckEdit1.Location = New System.Drawing.Point(486, 12)
        Me.BCheckEdit1.MenuManager = Me.BarManagerEdit
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.Caption = "Rozšírené"
        Me.BCheckEdit1.Size = New System.Drawing.Size(81, 20)
        Me.BCheckEdit1.StyleController = Me.BLayoutControl1
        Me.BCheckEdit1.TabIndex = 13
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(571, 12)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(149, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 12
        Me.BSimpleButton2.Text = "Aktualizovať definíciu"
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(109, 38)
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(458, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 11
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButton1.Location = New System.Drawing.Point(668, 64)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(24, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 10
        Me.BSimpleButton1.Text = "Vybrať importovaný XLS (Excel súbor)"
        '
        'BTextEditXLSFile
        '
        Me.BTextEditXLSFile.EnterIndex = 0
        Me.BTextEditXLSFile.EnterMoveNextControl = True
        Me.BTextEditXLSFile.EnterStop = False
        Me.BTextEditXLSFile.HodnotaAutomatickyPamatat = False
        Me.BTextEditXLSFile.Location = New System.Drawing.Point(109, 64)
        Me.BTextEditXLSFile.Name = "BTextEditXLSFile"
        Me.BTextEditXLSFile.NoUpAndDown = True
        Me.BTextEditXLSFile.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Red
        Me.BTextEditXLSFile.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditXLSFile.Properties.ReadOnly = True
        Me.BTextEditXLSFile.ReadOnlyKeepNormalColors = True
        Me.BTextEditXLSFile.Size = New System.Drawing.Size(555, 20)
        Me.BTextEditXLSFile.StyleController = Me.BLayoutControl1
        Me.BTextEditXLSFile.TabIndex = 9
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ImageOptions.Image = My.Resources.Resources.Action_Export_ToExcel
        Me.SimpleButton3.Location = New System.Drawing.Point(313, 584)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(106, 22)
        Me.SimpleButton3.StyleController = Me.BLayoutControl1
        Me.SimpleButton3.TabIndex = 8
        Me.SimpleButton3.Text = "Importovať"
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(109, 12)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(339, 20)
        Me.ComboBoxEdit1.StyleController = Me.BLayoutControl1
        Me.ComboBoxEdit1.TabIndex = 7
        '
        'UPanelXMLTree1
        '
        Me.UPanelXMLTree1.AplikaciaData = Nothing
        Me.UPanelXMLTree1.AplikaciaWin = Nothing
        Me.UPanelXMLTree1.JeChildpanel = False
        Me.UPanelXMLTree1.Location = New System.Drawing.Point(12, 211)
        Me.UPanelXMLTree1.Name = "UPanelXMLTree1"
        Me.UPanelXMLTree1.NazovPracovnehoPrvku = Nothing
        Me.UPanelXMLTree1.Size = New System.Drawing.Size(708, 232)
        Me.UPanelXMLTree1.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItemOpenDxVersion, Me.BLayoutControlItem1, Me.laySposobImportu, Me.LayoutControlItemDetailStlpca, Me.SplitterItem1, Me.SplitterItem2, Me.LayoutControlItemPopisImportu})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(732, 621)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelXMLTree1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 199)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(712, 236)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComboBoxEdit1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(440, 26)
        Me.LayoutControlItem4.Text = "Typ importu"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(440, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(34, 26)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Underline
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.Blue
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.Control = Me.BTextEditXLSFile
        Me.LayoutControlItem6.CustomizationFormText = "Import z XLS"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(656, 26)
        Me.LayoutControlItem6.Text = "Importovaný súbor"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton3
        Me.LayoutControlItem5.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.FillControlToClientArea = False
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 569)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(110, 32)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(94, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(712, 32)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.TrimClientAreaToControl = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButton1
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(656, 52)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEdit1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(559, 26)
        Me.LayoutControlItem8.Text = "Popis"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(559, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(153, 26)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEdit1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(474, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(85, 26)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItemOpenDxVersion
        '
        Me.LayoutControlItemOpenDxVersion.Control = Me.BSimpleButtonOpenSpreedSheet
        Me.LayoutControlItemOpenDxVersion.Location = New System.Drawing.Point(684, 52)
        Me.LayoutControlItemOpenDxVersion.Name = "LayoutControlItemOpenDxVersion"
        Me.LayoutControlItemOpenDxVersion.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItemOpenDxVersion.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonXLSPopis
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(559, 26)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(153, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'laySposobImportu
        '
        Me.laySposobImportu.Control = Me.BImageComboBoxEditSposobImportu
        Me.laySposobImportu.Location = New System.Drawing.Point(0, 78)
        Me.laySposobImportu.Name = "laySposobImportu"
        Me.laySposobImportu.Size = New System.Drawing.Size(712, 24)
        Me.laySposobImportu.Text = "Spôsob importu"
        Me.laySposobImportu.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItemPopisImportu
        '
        Me.LayoutControlItemPopisImportu.Control = Me.BMemoEditPopisImportu
        Me.LayoutControlItemPopisImportu.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItemPopisImportu.Name = "LayoutControlItemPopisImportu"
        Me.LayoutControlItemPopisImportu.Size = New System.Drawing.Size(712, 87)
        Me.LayoutControlItemPopisImportu.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        Me.LayoutControlItemPopisImportu.Text = "Popis importu"
        Me.LayoutControlItemPopisImportu.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemPopisImportu.TextVisible = False
        '
        'LayoutControlItemDetailStlpca
        '
        Me.LayoutControlItemDetailStlpca.Control = Me.BMemoEditDetailStlpca
        Me.LayoutControlItemDetailStlpca.Location = New System.Drawing.Point(0, 445)
        Me.LayoutControlItemDetailStlpca.Name = "LayoutControlItemDetailStlpca"
        Me.LayoutControlItemDetailStlpca.Size = New System.Drawing.Size(712, 124)
        Me.LayoutControlItemDetailStlpca.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 189)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(712, 10)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 435)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(712, 10)
        '
        'ToolTipControllerDokumentacia
        '
        '
        'EditImportXLS2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(732, 689)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(734, 650)
        Me.Name = "EditImportXLS2"
        Me.Text = "Definícia importu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditDetailStlpca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisImportu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSposobImportu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXLSFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOpenDxVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySposobImportu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisImportu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDetailStlpca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditXLSFile As Fw.Win.bTextEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UPanelXMLTree1 As ObneDor.EcoSun.Win.uPanelXMLTree
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit1 As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOpenSpreedSheet As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemOpenDxVersion As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonXLSPopis As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSposobImportu As Fw.Win.bImageComboBoxEdit
    Friend WithEvents laySposobImportu As Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopisImportu As Fw.Win.bMemoEdit
    Friend WithEvents BMemoEditDetailStlpca As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItemPopisImportu As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDetailStlpca As Fw.Win.bLayoutControlItem
    Friend WithEvents ToolTipControllerDokumentacia As DevExpress.Utils.ToolTipController
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
