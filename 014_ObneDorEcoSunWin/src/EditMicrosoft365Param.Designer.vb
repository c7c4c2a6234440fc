<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMicrosoft365Param
    Inherits Fw.Win._frmEditDetail

    'Requird by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMicrosoft365Param))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditClientSecret = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTenantId = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditClientId = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSenderEmail = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditClientSecret.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTenantId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditClientId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSenderEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1})
        Me.BarManagerEdit.MaxItemId = 20
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditClientSecret)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTenantId)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditClientId)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSenderEmail)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(518, 131, 846, 603)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditClientSecret
        '
        Me.BTextEditClientSecret.EnterIndex = 0
        Me.BTextEditClientSecret.EnterMoveNextControl = True
        Me.BTextEditClientSecret.EnterStop = False
        Me.BTextEditClientSecret.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditClientSecret, "BTextEditClientSecret")
        Me.BTextEditClientSecret.MenuManager = Me.BarManagerEdit
        Me.BTextEditClientSecret.Name = "BTextEditClientSecret"
        Me.BTextEditClientSecret.NoUpAndDown = True
        Me.BTextEditClientSecret.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditClientSecret.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditClientSecret.ReadOnlyKeepNormalColors = True
        Me.BTextEditClientSecret.StyleController = Me.BLayoutControl1
        '
        'BTextEditTenantId
        '
        Me.BTextEditTenantId.EnterIndex = 0
        Me.BTextEditTenantId.EnterMoveNextControl = True
        Me.BTextEditTenantId.EnterStop = False
        Me.BTextEditTenantId.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTenantId, "BTextEditTenantId")
        Me.BTextEditTenantId.MenuManager = Me.BarManagerEdit
        Me.BTextEditTenantId.Name = "BTextEditTenantId"
        Me.BTextEditTenantId.NoUpAndDown = True
        Me.BTextEditTenantId.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTenantId.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTenantId.ReadOnlyKeepNormalColors = True
        Me.BTextEditTenantId.StyleController = Me.BLayoutControl1
        '
        'BTextEditClientId
        '
        Me.BTextEditClientId.EnterIndex = 0
        Me.BTextEditClientId.EnterMoveNextControl = True
        Me.BTextEditClientId.EnterStop = False
        Me.BTextEditClientId.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditClientId, "BTextEditClientId")
        Me.BTextEditClientId.Name = "BTextEditClientId"
        Me.BTextEditClientId.NoUpAndDown = True
        Me.BTextEditClientId.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditClientId.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditClientId.ReadOnlyKeepNormalColors = True
        Me.BTextEditClientId.StyleController = Me.BLayoutControl1
        '
        'BTextEditSenderEmail
        '
        Me.BTextEditSenderEmail.EnterIndex = 0
        Me.BTextEditSenderEmail.EnterMoveNextControl = True
        Me.BTextEditSenderEmail.EnterStop = False
        Me.BTextEditSenderEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSenderEmail, "BTextEditSenderEmail")
        Me.BTextEditSenderEmail.Name = "BTextEditSenderEmail"
        Me.BTextEditSenderEmail.NoUpAndDown = True
        Me.BTextEditSenderEmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSenderEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSenderEmail.ReadOnlyKeepNormalColors = True
        Me.BTextEditSenderEmail.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(470, 324)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditTenantId
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(344, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditClientSecret
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(470, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(84, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(344, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(126, 30)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditClientId
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(470, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditSenderEmail
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(470, 234)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(84, 13)
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 19
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'EditMicrosoft365Param
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditMicrosoft365Param.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditMicrosoft365Param"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditClientSecret.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTenantId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditClientId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSenderEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditClientSecret As Fw.Win.bTextEdit
    Friend WithEvents BTextEditTenantId As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditClientId As Fw.Win.bTextEdit
    Friend WithEvents BTextEditSenderEmail As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
