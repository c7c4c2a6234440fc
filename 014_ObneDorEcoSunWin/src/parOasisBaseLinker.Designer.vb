<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parOasisBaseLinker
    Inherits _parEcoSun

    'Base overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Base Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Base Designer
    'It can be modified using the Base Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisBaseLinker))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonAktualizujStavy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcVyberNastaveniaBase = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditObjSync = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditToken = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUrl = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItemPripojenie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemUrl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemToken = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjSync = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVyberNastaveniaBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditObjSync.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditObjSync.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemToken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjSync, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonAktualizujStavy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcVyberNastaveniaBase)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditObjSync)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditToken)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUrl)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSklad, "BLookUpEditSklad")
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypDokladu, "BLookUpEditTypDokladu")
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonAktualizujStavy
        '
        Me.BSimpleButtonAktualizujStavy.EnterIndex = 0
        Me.BSimpleButtonAktualizujStavy.EnterMoveNextControl = False
        Me.BSimpleButtonAktualizujStavy.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAktualizujStavy, "BSimpleButtonAktualizujStavy")
        Me.BSimpleButtonAktualizujStavy.Name = "BSimpleButtonAktualizujStavy"
        Me.BSimpleButtonAktualizujStavy.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAktualizujStavy.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditXpcVyberNastaveniaBase
        '
        Me.BLookUpEditXpcVyberNastaveniaBase.DajLenPrezeranie = False
        Me.BLookUpEditXpcVyberNastaveniaBase.EditValueObject = Nothing
        Me.BLookUpEditXpcVyberNastaveniaBase.EnterIndex = 0
        Me.BLookUpEditXpcVyberNastaveniaBase.EnterStop = False
        Me.BLookUpEditXpcVyberNastaveniaBase.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcVyberNastaveniaBase, "BLookUpEditXpcVyberNastaveniaBase")
        Me.BLookUpEditXpcVyberNastaveniaBase.Name = "BLookUpEditXpcVyberNastaveniaBase"
        Me.BLookUpEditXpcVyberNastaveniaBase.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVyberNastaveniaBase.NoUpAndDown = True
        Me.BLookUpEditXpcVyberNastaveniaBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVyberNastaveniaBase.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVyberNastaveniaBase.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcVyberNastaveniaBase.VypniTriBodkyTlacitka = False
        '
        'BDateEditObjSync
        '
        resources.ApplyResources(Me.BDateEditObjSync, "BDateEditObjSync")
        Me.BDateEditObjSync.EnterIndex = 0
        Me.BDateEditObjSync.EnterStop = False
        Me.BDateEditObjSync.HodnotaAutomatickyPamatat = False
        Me.BDateEditObjSync.Name = "BDateEditObjSync"
        Me.BDateEditObjSync.NoUpAndDown = True
        Me.BDateEditObjSync.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditObjSync.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditObjSync.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditObjSync.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditObjSync.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditObjSync.Properties.MaskSettings.Set("mask", "G")
        Me.BDateEditObjSync.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditObjSync.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditObjSync.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditObjSync.StyleController = Me.BLayoutControlMain
        '
        'BTextEditToken
        '
        Me.BTextEditToken.EnterIndex = 0
        Me.BTextEditToken.EnterStop = False
        Me.BTextEditToken.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditToken, "BTextEditToken")
        Me.BTextEditToken.Name = "BTextEditToken"
        Me.BTextEditToken.NoUpAndDown = True
        Me.BTextEditToken.ReadOnlyKeepNormalColors = True
        Me.BTextEditToken.StyleController = Me.BLayoutControlMain
        '
        'BTextEditUrl
        '
        Me.BTextEditUrl.EnterIndex = 0
        Me.BTextEditUrl.EnterStop = False
        Me.BTextEditUrl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUrl, "BTextEditUrl")
        Me.BTextEditUrl.Name = "BTextEditUrl"
        Me.BTextEditUrl.NoUpAndDown = True
        Me.BTextEditUrl.ReadOnlyKeepNormalColors = True
        Me.BTextEditUrl.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemPripojenie, Me.BLayoutControlItemUrl, Me.BLayoutControlItemToken, Me.BLayoutControlItemObjSync, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.SimpleLabelItem1})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 476)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'SimpleLabelItemPripojenie
        '
        Me.SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenie.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemPripojenie.Name = "SimpleLabelItemPripojenie"
        Me.SimpleLabelItemPripojenie.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenie, "SimpleLabelItemPripojenie")
        Me.SimpleLabelItemPripojenie.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItemUrl
        '
        Me.BLayoutControlItemUrl.Control = Me.BTextEditUrl
        Me.BLayoutControlItemUrl.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemUrl.Name = "BLayoutControlItemUrl"
        Me.BLayoutControlItemUrl.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemUrl, "BLayoutControlItemUrl")
        Me.BLayoutControlItemUrl.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItemToken
        '
        Me.BLayoutControlItemToken.Control = Me.BTextEditToken
        Me.BLayoutControlItemToken.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemToken.Name = "BLayoutControlItemToken"
        Me.BLayoutControlItemToken.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemToken, "BLayoutControlItemToken")
        Me.BLayoutControlItemToken.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItemObjSync
        '
        Me.BLayoutControlItemObjSync.Control = Me.BDateEditObjSync
        Me.BLayoutControlItemObjSync.Location = New System.Drawing.Point(0, 432)
        Me.BLayoutControlItemObjSync.Name = "BLayoutControlItemObjSync"
        Me.BLayoutControlItemObjSync.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjSync, "BLayoutControlItemObjSync")
        Me.BLayoutControlItemObjSync.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemObjSync.TextSize = New System.Drawing.Size(181, 13)
        Me.BLayoutControlItemObjSync.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcVyberNastaveniaBase
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonAktualizujStavy
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(250, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 156)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 276)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(250, 89)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(250, 26)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 132)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(250, 132)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(121, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 115)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'parOasisBaseLinker
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisBaseLinker"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVyberNastaveniaBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditObjSync.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditObjSync.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemToken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjSync, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItemPripojenie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BDateEditObjSync As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditToken As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUrl As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemUrl As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemToken As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObjSync As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcVyberNastaveniaBase As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonAktualizujStavy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
End Class
