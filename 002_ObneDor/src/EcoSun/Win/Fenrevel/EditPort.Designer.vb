Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPort
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPort))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditIpPort = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditIpAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditStopBits = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditParity = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDataBits = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditSpeed = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditName = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemName = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemSpeed = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDataBits = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemParity = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemStopBits = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditIpPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIpAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditStopBits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditParity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDataBits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSpeed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDataBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemParity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStopBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 243)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(410, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIpPort)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIpAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStopBits)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditParity)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDataBits)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSpeed)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditName)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(410, 212)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditIpPort
        '
        Me.BTextEditIpPort.EnterIndex = 0
        Me.BTextEditIpPort.EnterStop = False
        Me.BTextEditIpPort.HodnotaAutomatickyPamatat = False
        Me.BTextEditIpPort.Location = New System.Drawing.Point(81, 165)
        Me.BTextEditIpPort.MenuManager = Me.BarManagerEdit
        Me.BTextEditIpPort.Name = "BTextEditIpPort"
        Me.BTextEditIpPort.NoUpAndDown = True
        Me.BTextEditIpPort.ReadOnlyKeepNormalColors = True
        Me.BTextEditIpPort.Size = New System.Drawing.Size(154, 20)
        Me.BTextEditIpPort.StyleController = Me.BLayoutControl1
        Me.BTextEditIpPort.TabIndex = 10
        '
        'BTextEditIpAdresa
        '
        Me.BTextEditIpAdresa.EnterIndex = 0
        Me.BTextEditIpAdresa.EnterStop = False
        Me.BTextEditIpAdresa.HodnotaAutomatickyPamatat = False
        Me.BTextEditIpAdresa.Location = New System.Drawing.Point(81, 135)
        Me.BTextEditIpAdresa.MenuManager = Me.BarManagerEdit
        Me.BTextEditIpAdresa.Name = "BTextEditIpAdresa"
        Me.BTextEditIpAdresa.NoUpAndDown = True
        Me.BTextEditIpAdresa.ReadOnlyKeepNormalColors = True
        Me.BTextEditIpAdresa.Size = New System.Drawing.Size(154, 20)
        Me.BTextEditIpAdresa.StyleController = Me.BLayoutControl1
        Me.BTextEditIpAdresa.TabIndex = 9
        '
        'BImageComboBoxEditStopBits
        '
        Me.BImageComboBoxEditStopBits.EnterIndex = 0
        Me.BImageComboBoxEditStopBits.EnterStop = False
        Me.BImageComboBoxEditStopBits.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditStopBits.Location = New System.Drawing.Point(81, 108)
        Me.BImageComboBoxEditStopBits.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditStopBits.Name = "BImageComboBoxEditStopBits"
        Me.BImageComboBoxEditStopBits.NoUpAndDown = True
        Me.BImageComboBoxEditStopBits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditStopBits.Size = New System.Drawing.Size(154, 20)
        Me.BImageComboBoxEditStopBits.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditStopBits.TabIndex = 8
        '
        'BImageComboBoxEditParity
        '
        Me.BImageComboBoxEditParity.EnterIndex = 0
        Me.BImageComboBoxEditParity.EnterStop = False
        Me.BImageComboBoxEditParity.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditParity.Location = New System.Drawing.Point(81, 84)
        Me.BImageComboBoxEditParity.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditParity.Name = "BImageComboBoxEditParity"
        Me.BImageComboBoxEditParity.NoUpAndDown = True
        Me.BImageComboBoxEditParity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditParity.Size = New System.Drawing.Size(154, 20)
        Me.BImageComboBoxEditParity.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditParity.TabIndex = 7
        '
        'BImageComboBoxEditDataBits
        '
        Me.BImageComboBoxEditDataBits.EnterIndex = 0
        Me.BImageComboBoxEditDataBits.EnterStop = False
        Me.BImageComboBoxEditDataBits.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDataBits.Location = New System.Drawing.Point(81, 60)
        Me.BImageComboBoxEditDataBits.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDataBits.Name = "BImageComboBoxEditDataBits"
        Me.BImageComboBoxEditDataBits.NoUpAndDown = True
        Me.BImageComboBoxEditDataBits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDataBits.Size = New System.Drawing.Size(154, 20)
        Me.BImageComboBoxEditDataBits.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDataBits.TabIndex = 6
        '
        'BImageComboBoxEditSpeed
        '
        Me.BImageComboBoxEditSpeed.EnterIndex = 0
        Me.BImageComboBoxEditSpeed.EnterStop = False
        Me.BImageComboBoxEditSpeed.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSpeed.Location = New System.Drawing.Point(81, 36)
        Me.BImageComboBoxEditSpeed.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSpeed.Name = "BImageComboBoxEditSpeed"
        Me.BImageComboBoxEditSpeed.NoUpAndDown = True
        Me.BImageComboBoxEditSpeed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSpeed.Size = New System.Drawing.Size(154, 20)
        Me.BImageComboBoxEditSpeed.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditSpeed.TabIndex = 5
        '
        'BLookUpEditName
        '
        Me.BLookUpEditName.DajLenPrezeranie = False
        Me.BLookUpEditName.EditValueObject = Nothing
        Me.BLookUpEditName.EnterIndex = 0
        Me.BLookUpEditName.EnterStop = False
        Me.BLookUpEditName.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditName.Location = New System.Drawing.Point(81, 12)
        Me.BLookUpEditName.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditName.Name = "BLookUpEditName"
        Me.BLookUpEditName.NoCriteriaAutoHodnota = False
        Me.BLookUpEditName.NoUpAndDown = True
        Me.BLookUpEditName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditName.Properties.NullText = "-"
        Me.BLookUpEditName.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditName.StyleController = Me.BLayoutControl1
        Me.BLookUpEditName.TabIndex = 4
        Me.BLookUpEditName.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemName, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItemSpeed, Me.LayoutControlItemDataBits, Me.LayoutControlItemParity, Me.LayoutControlItemStopBits, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(410, 212)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemName
        '
        Me.LayoutControlItemName.Control = Me.BLookUpEditName
        Me.LayoutControlItemName.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemName.Name = "LayoutControlItemName"
        Me.LayoutControlItemName.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemName.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItemName.Text = "Názov"
        Me.LayoutControlItemName.TextSize = New System.Drawing.Size(61, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(390, 12)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(230, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(160, 180)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSpeed
        '
        Me.LayoutControlItemSpeed.Control = Me.BImageComboBoxEditSpeed
        Me.LayoutControlItemSpeed.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemSpeed.Name = "LayoutControlItemSpeed"
        Me.LayoutControlItemSpeed.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSpeed.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItemSpeed.Text = "Rýchlosť"
        Me.LayoutControlItemSpeed.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItemDataBits
        '
        Me.LayoutControlItemDataBits.Control = Me.BImageComboBoxEditDataBits
        Me.LayoutControlItemDataBits.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemDataBits.Name = "LayoutControlItemDataBits"
        Me.LayoutControlItemDataBits.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDataBits.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItemDataBits.Text = "Údajové bity"
        Me.LayoutControlItemDataBits.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItemParity
        '
        Me.LayoutControlItemParity.Control = Me.BImageComboBoxEditParity
        Me.LayoutControlItemParity.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemParity.Name = "LayoutControlItemParity"
        Me.LayoutControlItemParity.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemParity.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItemParity.Text = "Parita"
        Me.LayoutControlItemParity.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItemStopBits
        '
        Me.LayoutControlItemStopBits.Control = Me.BImageComboBoxEditStopBits
        Me.LayoutControlItemStopBits.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemStopBits.Name = "LayoutControlItemStopBits"
        Me.LayoutControlItemStopBits.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemStopBits.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItemStopBits.Text = "Stop-bity"
        Me.LayoutControlItemStopBits.TextSize = New System.Drawing.Size(61, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditIpAdresa
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(230, 30)
        Me.BLayoutControlItem1.Text = "IP adresa"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(61, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditIpPort
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(230, 30)
        Me.BLayoutControlItem2.Text = "Port"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(61, 13)
        '
        'EditPort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 287)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPort"
        Me.Text = "Port"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditIpPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIpAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditStopBits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditParity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDataBits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSpeed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDataBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemParity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStopBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BImageComboBoxEditSpeed As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditName As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemName As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemSpeed As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDataBits As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDataBits As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditParity As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemParity As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStopBits As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemStopBits As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditIpPort As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditIpAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
