<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditValretorPripadSF
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditValretorPripadSF))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditSfProductUnit = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditPripad = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditSfProductCategory = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditSfStage = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BImageComboBoxEditSfSource = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BImageComboBoxEditSfProductUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSfProductCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSfStage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSfSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 202)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(497, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditSfProductCategory)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditSfProductUnit)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPripad)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditSfStage)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditSfSource)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(510, 63, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(497, 171)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditSfProductUnit
        '
        Me.BImageComboBoxEditSfProductUnit.EnterIndex = 0
        Me.BImageComboBoxEditSfProductUnit.EnterStop = False
        Me.BImageComboBoxEditSfProductUnit.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSfProductUnit.Location = New System.Drawing.Point(101, 35)
        Me.BImageComboBoxEditSfProductUnit.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSfProductUnit.Name = "BImageComboBoxEditSfProductUnit"
        Me.BImageComboBoxEditSfProductUnit.NoUpAndDown = True
        Me.BImageComboBoxEditSfProductUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSfProductUnit.Size = New System.Drawing.Size(207, 20)
        Me.BImageComboBoxEditSfProductUnit.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditSfProductUnit.TabIndex = 7
        '
        'BTextEditPripad
        '
        Me.BTextEditPripad.EnterIndex = 0
        Me.BTextEditPripad.EnterStop = False
        Me.BTextEditPripad.HodnotaAutomatickyPamatat = False
        Me.BTextEditPripad.Location = New System.Drawing.Point(101, 5)
        Me.BTextEditPripad.MenuManager = Me.BarManagerEdit
        Me.BTextEditPripad.Name = "BTextEditPripad"
        Me.BTextEditPripad.NoUpAndDown = True
        Me.BTextEditPripad.Properties.ReadOnly = True
        Me.BTextEditPripad.ReadOnlyKeepNormalColors = True
        Me.BTextEditPripad.Size = New System.Drawing.Size(391, 20)
        Me.BTextEditPripad.StyleController = Me.BLayoutControlMain
        Me.BTextEditPripad.TabIndex = 5
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKod, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(497, 171)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(313, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(184, 120)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKod
        '
        Me.LayoutControlItemKod.Control = Me.BTextEditPripad
        Me.LayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKod.Name = "LayoutControlItemKod"
        Me.LayoutControlItemKod.Size = New System.Drawing.Size(497, 30)
        Me.LayoutControlItemKod.Text = resources.GetString("LayoutControlItemKod.Text")
        Me.LayoutControlItemKod.TextSize = New System.Drawing.Size(91, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditSfProductUnit
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(313, 30)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(91, 13)
        '
        'BImageComboBoxEditSfProductCategory
        '
        Me.BImageComboBoxEditSfProductCategory.EnterIndex = 0
        Me.BImageComboBoxEditSfProductCategory.EnterStop = False
        Me.BImageComboBoxEditSfProductCategory.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSfProductCategory.Location = New System.Drawing.Point(101, 65)
        Me.BImageComboBoxEditSfProductCategory.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSfProductCategory.Name = "BImageComboBoxEditSfProductCategory"
        Me.BImageComboBoxEditSfProductCategory.NoUpAndDown = True
        Me.BImageComboBoxEditSfProductCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSfProductCategory.Size = New System.Drawing.Size(207, 20)
        Me.BImageComboBoxEditSfProductCategory.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditSfProductCategory.TabIndex = 8
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxEditSfProductCategory
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(313, 30)
        Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(91, 13)
        '
        'BImageComboBoxEditSfStage
        '
        Me.BImageComboBoxEditSfStage.EnterIndex = 0
        Me.BImageComboBoxEditSfStage.EnterStop = False
        Me.BImageComboBoxEditSfStage.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSfStage.Location = New System.Drawing.Point(101, 95)
        Me.BImageComboBoxEditSfStage.Name = "BImageComboBoxEditSfStage"
        Me.BImageComboBoxEditSfStage.NoUpAndDown = True
        Me.BImageComboBoxEditSfStage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSfStage.Size = New System.Drawing.Size(207, 20)
        Me.BImageComboBoxEditSfStage.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditSfStage.TabIndex = 7
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditSfStage
        Me.BLayoutControlItem3.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(313, 30)
        Me.BLayoutControlItem3.Text = "Phase"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(91, 13)
        '
        'BImageComboBoxEditSfSource
        '
        Me.BImageComboBoxEditSfSource.EnterIndex = 0
        Me.BImageComboBoxEditSfSource.EnterStop = False
        Me.BImageComboBoxEditSfSource.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSfSource.Location = New System.Drawing.Point(101, 125)
        Me.BImageComboBoxEditSfSource.Name = "BImageComboBoxEditSfSource"
        Me.BImageComboBoxEditSfSource.NoUpAndDown = True
        Me.BImageComboBoxEditSfSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSfSource.Size = New System.Drawing.Size(207, 20)
        Me.BImageComboBoxEditSfSource.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditSfSource.TabIndex = 7
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditSfSource
        Me.BLayoutControlItem4.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(313, 30)
        Me.BLayoutControlItem4.Text = resources.GetString("BLayoutControlItem4.Text")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(91, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(497, 21)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditValretorPripadSF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 246)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditValretorPripadSF"
        Me.Text = "Salesforce opportunity"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BImageComboBoxEditSfProductUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSfProductCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSfStage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSfSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPripad As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKod As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditSfProductUnit As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSfProductCategory As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSfStage As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditSfSource As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

End Class
