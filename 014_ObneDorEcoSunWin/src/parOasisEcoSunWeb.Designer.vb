<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parOasisEcoSunWeb
   Inherits ObneDor.EcoSun.Win._parEcoSun

   'UserControl overrides dispose to clean up the component list.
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisEcoSunWeb))
      Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
      Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
      Me.BCheckEditNotifikaciaObjednavka = New ObneDor.Fw.Win.bCheckEdit()
      Me.BCheckEditNapojenie = New ObneDor.Fw.Win.bCheckEdit()
      Me.BTextEditURL = New ObneDor.Fw.Win.bTextEdit()
      Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
      Me.SimpleLabelItemPripojenie = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.BLayoutControlItemURL = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
      Me.BLayoutControlGroupVTZ = New ObneDor.Fw.Win.bLayoutControlGroup()
      Me.BLayoutControlGroupFENREVEL = New ObneDor.Fw.Win.bLayoutControlGroup()
      Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
      Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlGroupPRO = New ObneDor.Fw.Win.bLayoutControlGroup()
      CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.BLayoutControlMain.SuspendLayout()
      CType(Me.BCheckEditNotifikaciaObjednavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BCheckEditNapojenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTextEditURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItemURL, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlGroupVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlGroupFENREVEL, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlGroupPRO, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'BLayoutControlMain
      '
      Me.BLayoutControlMain.Controls.Add(Me.BLabel1)
      Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNotifikaciaObjednavka)
      Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNapojenie)
      Me.BLayoutControlMain.Controls.Add(Me.BTextEditURL)
      resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
      Me.BLayoutControlMain.Name = "BLayoutControlMain"
      Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1155, 194, 250, 350))
      Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
      Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
      Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      '
      'BLabel1
      '
      resources.ApplyResources(Me.BLabel1, "BLabel1")
      Me.BLabel1.Name = "BLabel1"
      '
      'BCheckEditNotifikaciaObjednavka
      '
      Me.BCheckEditNotifikaciaObjednavka.EnterIndex = 0
      Me.BCheckEditNotifikaciaObjednavka.EnterStop = False
      Me.BCheckEditNotifikaciaObjednavka.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditNotifikaciaObjednavka, "BCheckEditNotifikaciaObjednavka")
      Me.BCheckEditNotifikaciaObjednavka.Name = "BCheckEditNotifikaciaObjednavka"
      Me.BCheckEditNotifikaciaObjednavka.Properties.Caption = resources.GetString("BCheckEditNotifikaciaObjednavka.Properties.Caption")
      Me.BCheckEditNotifikaciaObjednavka.StyleController = Me.BLayoutControlMain
      '
      'BCheckEditNapojenie
      '
      Me.BCheckEditNapojenie.EnterIndex = 0
      Me.BCheckEditNapojenie.EnterStop = False
      Me.BCheckEditNapojenie.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BCheckEditNapojenie, "BCheckEditNapojenie")
      Me.BCheckEditNapojenie.Name = "BCheckEditNapojenie"
      Me.BCheckEditNapojenie.Properties.Caption = resources.GetString("BCheckEditNapojenie.Properties.Caption")
      Me.BCheckEditNapojenie.StyleController = Me.BLayoutControlMain
      '
      'BTextEditURL
      '
      Me.BTextEditURL.EnterIndex = 0
      Me.BTextEditURL.EnterStop = False
      Me.BTextEditURL.HodnotaAutomatickyPamatat = False
      resources.ApplyResources(Me.BTextEditURL, "BTextEditURL")
      Me.BTextEditURL.Name = "BTextEditURL"
      Me.BTextEditURL.NoUpAndDown = True
      Me.BTextEditURL.ReadOnlyKeepNormalColors = True
      Me.BTextEditURL.StyleController = Me.BLayoutControlMain
      '
      'LayoutControlGroupRoot
      '
      Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
      Me.LayoutControlGroupRoot.GroupBordersVisible = False
      Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemPripojenie, Me.BLayoutControlItemURL, Me.BLayoutControlItem1, Me.BTabbedGroup1})
      Me.LayoutControlGroupRoot.Name = "Root"
      Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
      Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 476)
      Me.LayoutControlGroupRoot.TextVisible = False
      '
      'SimpleLabelItemPripojenie
      '
      Me.SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
      Me.SimpleLabelItemPripojenie.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelItemPripojenie.Location = New System.Drawing.Point(0, 24)
      Me.SimpleLabelItemPripojenie.Name = "SimpleLabelItemPripojenie"
      Me.SimpleLabelItemPripojenie.Size = New System.Drawing.Size(500, 17)
      resources.ApplyResources(Me.SimpleLabelItemPripojenie, "SimpleLabelItemPripojenie")
      Me.SimpleLabelItemPripojenie.TextSize = New System.Drawing.Size(57, 13)
      '
      'BLayoutControlItemURL
      '
      Me.BLayoutControlItemURL.Control = Me.BTextEditURL
      Me.BLayoutControlItemURL.Location = New System.Drawing.Point(0, 41)
      Me.BLayoutControlItemURL.Name = "BLayoutControlItemURL"
      Me.BLayoutControlItemURL.Size = New System.Drawing.Size(500, 24)
      resources.ApplyResources(Me.BLayoutControlItemURL, "BLayoutControlItemURL")
      Me.BLayoutControlItemURL.TextSize = New System.Drawing.Size(57, 13)
      '
      'BLayoutControlItem1
      '
      Me.BLayoutControlItem1.Control = Me.BCheckEditNapojenie
      Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
      Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
      Me.BLayoutControlItem1.TextVisible = False
      '
      'BTabbedGroup1
      '
      Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 65)
      Me.BTabbedGroup1.Name = "BTabbedGroup1"
      Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroupFENREVEL
      Me.BTabbedGroup1.Size = New System.Drawing.Size(500, 391)
      Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroupFENREVEL, Me.BLayoutControlGroupPRO, Me.BLayoutControlGroupVTZ})
      '
      'BLayoutControlGroupVTZ
      '
      Me.BLayoutControlGroupVTZ.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControlGroupVTZ.Name = "BLayoutControlGroupVTZ"
      Me.BLayoutControlGroupVTZ.Size = New System.Drawing.Size(476, 344)
      resources.ApplyResources(Me.BLayoutControlGroupVTZ, "BLayoutControlGroupVTZ")
      '
      'BLayoutControlGroupFENREVEL
      '
      Me.BLayoutControlGroupFENREVEL.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
      Me.BLayoutControlGroupFENREVEL.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControlGroupFENREVEL.Name = "BLayoutControlGroupFENREVEL"
      Me.BLayoutControlGroupFENREVEL.Size = New System.Drawing.Size(476, 344)
      resources.ApplyResources(Me.BLayoutControlGroupFENREVEL, "BLayoutControlGroupFENREVEL")
      '
      'BEmptySpaceItem2
      '
      Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
      Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
      Me.BEmptySpaceItem2.Size = New System.Drawing.Size(476, 296)
      '
      'BLayoutControlItem2
      '
      Me.BLayoutControlItem2.Control = Me.BCheckEditNotifikaciaObjednavka
      Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
      Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
      Me.BLayoutControlItem2.Size = New System.Drawing.Size(476, 24)
      Me.BLayoutControlItem2.TextVisible = False
      '
      'BLayoutControlItem3
      '
      Me.BLayoutControlItem3.Control = Me.BLabel1
      Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
      Me.BLayoutControlItem3.Size = New System.Drawing.Size(476, 24)
      Me.BLayoutControlItem3.TextVisible = False
      '
      'BLayoutControlGroupPRO
      '
      Me.BLayoutControlGroupPRO.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControlGroupPRO.Name = "BLayoutControlGroupPRO"
      Me.BLayoutControlGroupPRO.Size = New System.Drawing.Size(476, 344)
      resources.ApplyResources(Me.BLayoutControlGroupPRO, "BLayoutControlGroupPRO")
      '
      'parOasisEcoSunWeb
      '
      resources.ApplyResources(Me, "$this")
      Me.Controls.Add(Me.BLayoutControlMain)
      Me.Name = "parOasisEcoSunWeb"
      CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
      Me.BLayoutControlMain.ResumeLayout(False)
      CType(Me.BCheckEditNotifikaciaObjednavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BCheckEditNapojenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTextEditURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItemURL, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlGroupVTZ, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlGroupFENREVEL, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlGroupPRO, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
   Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
   Friend WithEvents SimpleLabelItemPripojenie As DevExpress.XtraLayout.SimpleLabelItem
   Friend WithEvents BTextEditURL As ObneDor.Fw.Win.bTextEdit
   Friend WithEvents BLayoutControlItemURL As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BCheckEditNapojenie As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
   Friend WithEvents BLayoutControlGroupFENREVEL As ObneDor.Fw.Win.bLayoutControlGroup
   Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
   Friend WithEvents BLayoutControlGroupPRO As ObneDor.Fw.Win.bLayoutControlGroup
   Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
   Friend WithEvents BCheckEditNotifikaciaObjednavka As ObneDor.Fw.Win.bCheckEdit
   Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BLayoutControlGroupVTZ As ObneDor.Fw.Win.bLayoutControlGroup
End Class
