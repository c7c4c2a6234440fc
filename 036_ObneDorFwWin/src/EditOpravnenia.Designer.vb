<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOpravnenia
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOpravnenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpUzivatel = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditDeleteRecord = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditWriteRecord = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditReadRecord = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDeleteRecord.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWriteRecord.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditReadRecord.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDeleteRecord)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditWriteRecord)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditReadRecord)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpUzivatel
        '
        Me.BLookUpUzivatel.DajLenPrezeranie = False
        Me.BLookUpUzivatel.EditValueObject = Nothing
        Me.BLookUpUzivatel.EnterIndex = 0
        Me.BLookUpUzivatel.EnterMoveNextControl = True
        Me.BLookUpUzivatel.EnterStop = False
        Me.BLookUpUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpUzivatel, "BLookUpUzivatel")
        Me.BLookUpUzivatel.MenuManager = Me.BarManager
        Me.BLookUpUzivatel.Name = "BLookUpUzivatel"
        Me.BLookUpUzivatel.NoCriteriaAutoHodnota = False
        Me.BLookUpUzivatel.NoUpAndDown = True
        Me.BLookUpUzivatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpUzivatel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpUzivatel.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpUzivatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpUzivatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpUzivatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpUzivatel.Properties.NullText = resources.GetString("BLookUpUzivatel.Properties.NullText")
        Me.BLookUpUzivatel.StyleController = Me.BLayoutControl1
        Me.BLookUpUzivatel.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDeleteRecord
        '
        Me.BCheckEditDeleteRecord.EnterIndex = 0
        Me.BCheckEditDeleteRecord.EnterMoveNextControl = True
        Me.BCheckEditDeleteRecord.EnterStop = False
        Me.BCheckEditDeleteRecord.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDeleteRecord, "BCheckEditDeleteRecord")
        Me.BCheckEditDeleteRecord.MenuManager = Me.BarManager
        Me.BCheckEditDeleteRecord.Name = "BCheckEditDeleteRecord"
        Me.BCheckEditDeleteRecord.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditDeleteRecord.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditDeleteRecord.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDeleteRecord.Properties.Caption = resources.GetString("BCheckEditDeleteRecord.Properties.Caption")
        Me.BCheckEditDeleteRecord.StyleController = Me.BLayoutControl1
        '
        'BCheckEditWriteRecord
        '
        Me.BCheckEditWriteRecord.EnterIndex = 0
        Me.BCheckEditWriteRecord.EnterMoveNextControl = True
        Me.BCheckEditWriteRecord.EnterStop = False
        Me.BCheckEditWriteRecord.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditWriteRecord, "BCheckEditWriteRecord")
        Me.BCheckEditWriteRecord.MenuManager = Me.BarManager
        Me.BCheckEditWriteRecord.Name = "BCheckEditWriteRecord"
        Me.BCheckEditWriteRecord.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditWriteRecord.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditWriteRecord.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditWriteRecord.Properties.Caption = resources.GetString("BCheckEditWriteRecord.Properties.Caption")
        Me.BCheckEditWriteRecord.StyleController = Me.BLayoutControl1
        '
        'BCheckEditReadRecord
        '
        Me.BCheckEditReadRecord.EnterIndex = 0
        Me.BCheckEditReadRecord.EnterMoveNextControl = True
        Me.BCheckEditReadRecord.EnterStop = False
        Me.BCheckEditReadRecord.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditReadRecord, "BCheckEditReadRecord")
        Me.BCheckEditReadRecord.MenuManager = Me.BarManager
        Me.BCheckEditReadRecord.Name = "BCheckEditReadRecord"
        Me.BCheckEditReadRecord.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditReadRecord.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditReadRecord.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditReadRecord.Properties.Caption = resources.GetString("BCheckEditReadRecord.Properties.Caption")
        Me.BCheckEditReadRecord.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(448, 149)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = Global.ObneDor.Fw.Win.My.Resources.Resources.BO_Rules
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(446, 147)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditReadRecord
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditWriteRecord
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditDeleteRecord
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 88)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpUzivatel
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(312, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(128, 117)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditOpravnenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOpravnenia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDeleteRecord.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWriteRecord.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditReadRecord.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BCheckEditReadRecord As bCheckEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BCheckEditDeleteRecord As bCheckEdit
    Friend WithEvents BCheckEditWriteRecord As bCheckEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLookUpUzivatel As bLookUpEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem

End Class
