Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBjPracovisko
    Inherits _frmEditDetail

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBjPracovisko))
    Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
    Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
    Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
    Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
    Me.BLookUpEditOddelenie = New ObneDor.Fw.Win.bLookUpEdit()
    Me.BButtonEditScannerID = New ObneDor.Fw.Win.bButtonEdit()
    Me.BImageComboBoxEditStrana = New ObneDor.Fw.Win.bImageComboBoxEdit()
    Me.BLookUpEditStroj = New ObneDor.Fw.Win.bLookUpEdit()
    Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
    Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItemStroj = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItemScannerID = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BLayoutControlItemStrana = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItemOddelenie = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlMain,System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControlMain.SuspendLayout()
    CType(Me.BComboBoxEditTlaciaren.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditOddelenie.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BButtonEditScannerID.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BImageComboBoxEditStrana.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditStroj.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditNazov.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditKod.Properties,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Root,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemKod,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemNazov,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemStroj,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemScannerID,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemStrana,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemOddelenie,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3,System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BarButtonItemNovy
    '
    Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"),System.Drawing.Image)
    '
    'BarButtonItemUlozZavri
    '
    Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"),System.Drawing.Image)
    '
    'UcStyriEditTlacitka1
    '
    Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 301)
    Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(541, 44)
    '
    'BarButtonItemStromObjektu
    '
    Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"),System.Drawing.Image)
    '
    'BarHlavny
    '
    Me.BarHlavny.OptionsBar.AllowQuickCustomization = false
    Me.BarHlavny.OptionsBar.DisableClose = true
    Me.BarHlavny.OptionsBar.DisableCustomization = true
    Me.BarHlavny.OptionsBar.DrawDragBorder = false
    Me.BarHlavny.OptionsBar.UseWholeRow = true
    '
    'BarButtonItemTlacUni
    '
    Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"),System.Drawing.Image)
    '
    'BarSubItemFnc
    '
    Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"),System.Drawing.Image)
    '
    'BarStaticItemNadpis
    '
    Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
    Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
    Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
    Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = true
    Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = true
    '
    'BarButtonItemUloz
    '
    Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"),System.Drawing.Image)
    '
    'BLayoutControlMain
    '
    Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditTlaciaren)
    Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditOddelenie)
    Me.BLayoutControlMain.Controls.Add(Me.BButtonEditScannerID)
    Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditStrana)
    Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditStroj)
    Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
    Me.BLayoutControlMain.Controls.Add(Me.BTextEditKod)
    Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControlMain.LayoutVersion = "2"
    Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
    Me.BLayoutControlMain.Name = "BLayoutControlMain"
    Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(832, 219, 650, 400))
    Me.BLayoutControlMain.Root = Me.Root
    Me.BLayoutControlMain.Size = New System.Drawing.Size(541, 277)
    Me.BLayoutControlMain.TabIndex = 9
    Me.BLayoutControlMain.Text = "BLayoutControl1"
    '
    'BComboBoxEditTlaciaren
    '
    Me.BComboBoxEditTlaciaren.EnterIndex = 0
    Me.BComboBoxEditTlaciaren.EnterStop = false
    Me.BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = false
    Me.BComboBoxEditTlaciaren.Location = New System.Drawing.Point(72, 132)
    Me.BComboBoxEditTlaciaren.MenuManager = Me.BarManagerEdit
    Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
    Me.BComboBoxEditTlaciaren.NoUpAndDown = false
    Me.BComboBoxEditTlaciaren.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BComboBoxEditTlaciaren.Size = New System.Drawing.Size(457, 20)
    Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControlMain
    Me.BComboBoxEditTlaciaren.TabIndex = 11
    '
    'BLookUpEditOddelenie
    '
    Me.BLookUpEditOddelenie.DajLenPrezeranie = false
    Me.BLookUpEditOddelenie.EditValueObject = Nothing
    Me.BLookUpEditOddelenie.EnterIndex = 0
    Me.BLookUpEditOddelenie.EnterStop = false
    Me.BLookUpEditOddelenie.HodnotaAutomatickyPamatat = false
    Me.BLookUpEditOddelenie.Location = New System.Drawing.Point(72, 60)
    Me.BLookUpEditOddelenie.MenuManager = Me.BarManagerEdit
    Me.BLookUpEditOddelenie.Name = "BLookUpEditOddelenie"
    Me.BLookUpEditOddelenie.NoCriteriaAutoHodnota = false
    Me.BLookUpEditOddelenie.NoUpAndDown = true
    Me.BLookUpEditOddelenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BLookUpEditOddelenie.Size = New System.Drawing.Size(195, 20)
    Me.BLookUpEditOddelenie.StyleController = Me.BLayoutControlMain
    Me.BLookUpEditOddelenie.TabIndex = 10
    Me.BLookUpEditOddelenie.VypniTriBodkyTlacitka = false
    '
    'BButtonEditScannerID
    '
    Me.BButtonEditScannerID.EnterIndex = 0
    Me.BButtonEditScannerID.EnterStop = false
    Me.BButtonEditScannerID.HodnotaAutomatickyPamatat = false
    Me.BButtonEditScannerID.Location = New System.Drawing.Point(72, 108)
    Me.BButtonEditScannerID.MenuManager = Me.BarManagerEdit
    Me.BButtonEditScannerID.Name = "BButtonEditScannerID"
    Me.BButtonEditScannerID.NoUpAndDown = true
    Me.BButtonEditScannerID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, true, true, false, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Vymazanie údajov", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Automatická detekcia zariadenia", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
    Me.BButtonEditScannerID.Size = New System.Drawing.Size(457, 20)
    Me.BButtonEditScannerID.StyleController = Me.BLayoutControlMain
    Me.BButtonEditScannerID.TabIndex = 9
    '
    'BImageComboBoxEditStrana
    '
    Me.BImageComboBoxEditStrana.EnterIndex = 0
    Me.BImageComboBoxEditStrana.EnterStop = false
    Me.BImageComboBoxEditStrana.HodnotaAutomatickyPamatat = false
    Me.BImageComboBoxEditStrana.Location = New System.Drawing.Point(341, 84)
    Me.BImageComboBoxEditStrana.MenuManager = Me.BarManagerEdit
    Me.BImageComboBoxEditStrana.Name = "BImageComboBoxEditStrana"
    Me.BImageComboBoxEditStrana.NoUpAndDown = true
    Me.BImageComboBoxEditStrana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BImageComboBoxEditStrana.Size = New System.Drawing.Size(188, 20)
    Me.BImageComboBoxEditStrana.StyleController = Me.BLayoutControlMain
    Me.BImageComboBoxEditStrana.TabIndex = 8
    '
    'BLookUpEditStroj
    '
    Me.BLookUpEditStroj.DajLenPrezeranie = false
    Me.BLookUpEditStroj.EditValueObject = Nothing
    Me.BLookUpEditStroj.EnterIndex = 0
    Me.BLookUpEditStroj.EnterStop = false
    Me.BLookUpEditStroj.HodnotaAutomatickyPamatat = false
    Me.BLookUpEditStroj.Location = New System.Drawing.Point(72, 84)
    Me.BLookUpEditStroj.MenuManager = Me.BarManagerEdit
    Me.BLookUpEditStroj.Name = "BLookUpEditStroj"
    Me.BLookUpEditStroj.NoCriteriaAutoHodnota = false
    Me.BLookUpEditStroj.NoUpAndDown = true
    Me.BLookUpEditStroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BLookUpEditStroj.Size = New System.Drawing.Size(195, 20)
    Me.BLookUpEditStroj.StyleController = Me.BLayoutControlMain
    Me.BLookUpEditStroj.TabIndex = 7
    Me.BLookUpEditStroj.VypniTriBodkyTlacitka = false
    '
    'BTextEditNazov
    '
    Me.BTextEditNazov.EnterIndex = 0
    Me.BTextEditNazov.EnterStop = false
    Me.BTextEditNazov.HodnotaAutomatickyPamatat = false
    Me.BTextEditNazov.Location = New System.Drawing.Point(72, 36)
    Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
    Me.BTextEditNazov.Name = "BTextEditNazov"
    Me.BTextEditNazov.NoUpAndDown = true
    Me.BTextEditNazov.ReadOnlyKeepNormalColors = true
    Me.BTextEditNazov.Size = New System.Drawing.Size(457, 20)
    Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
    Me.BTextEditNazov.TabIndex = 5
    '
    'BTextEditKod
    '
    Me.BTextEditKod.EnterIndex = 0
    Me.BTextEditKod.EnterStop = false
    Me.BTextEditKod.HodnotaAutomatickyPamatat = false
    Me.BTextEditKod.Location = New System.Drawing.Point(72, 12)
    Me.BTextEditKod.MenuManager = Me.BarManagerEdit
    Me.BTextEditKod.Name = "BTextEditKod"
    Me.BTextEditKod.NoUpAndDown = true
    Me.BTextEditKod.ReadOnlyKeepNormalColors = true
    Me.BTextEditKod.Size = New System.Drawing.Size(196, 20)
    Me.BTextEditKod.StyleController = Me.BLayoutControlMain
    Me.BTextEditKod.TabIndex = 4
    '
    'Root
    '
    Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.Root.GroupBordersVisible = false
    Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKod, Me.EmptySpaceItem1, Me.BLayoutControlItemNazov, Me.BLayoutControlItemStroj, Me.BLayoutControlItemScannerID, Me.EmptySpaceItem2, Me.BLayoutControlItemStrana, Me.BLayoutControlItemOddelenie, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.BLayoutControlItem1})
    Me.Root.Name = "Root"
    Me.Root.Size = New System.Drawing.Size(541, 277)
    Me.Root.TextVisible = false
    '
    'BLayoutControlItemKod
    '
    Me.BLayoutControlItemKod.Control = Me.BTextEditKod
    Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
    Me.BLayoutControlItemKod.Size = New System.Drawing.Size(260, 24)
    Me.BLayoutControlItemKod.Text = "Kód"
    Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(48, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = false
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(521, 113)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLayoutControlItemNazov
    '
    Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
    Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 24)
    Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
    Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(521, 24)
    Me.BLayoutControlItemNazov.Text = "Názov"
    Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(48, 13)
    '
    'BLayoutControlItemStroj
    '
    Me.BLayoutControlItemStroj.Control = Me.BLookUpEditStroj
    Me.BLayoutControlItemStroj.Location = New System.Drawing.Point(0, 72)
    Me.BLayoutControlItemStroj.Name = "BLayoutControlItemStroj"
    Me.BLayoutControlItemStroj.Size = New System.Drawing.Size(259, 24)
    Me.BLayoutControlItemStroj.Text = "Stroj"
    Me.BLayoutControlItemStroj.TextSize = New System.Drawing.Size(48, 13)
    '
    'BLayoutControlItemScannerID
    '
    Me.BLayoutControlItemScannerID.Control = Me.BButtonEditScannerID
    Me.BLayoutControlItemScannerID.Location = New System.Drawing.Point(0, 96)
    Me.BLayoutControlItemScannerID.Name = "BLayoutControlItemScannerID"
    Me.BLayoutControlItemScannerID.Size = New System.Drawing.Size(521, 24)
    Me.BLayoutControlItemScannerID.Text = "Skener ID"
    Me.BLayoutControlItemScannerID.TextSize = New System.Drawing.Size(48, 13)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = false
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(260, 0)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(261, 24)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLayoutControlItemStrana
    '
    Me.BLayoutControlItemStrana.Control = Me.BImageComboBoxEditStrana
    Me.BLayoutControlItemStrana.Location = New System.Drawing.Point(269, 72)
    Me.BLayoutControlItemStrana.Name = "BLayoutControlItemStrana"
    Me.BLayoutControlItemStrana.Size = New System.Drawing.Size(252, 24)
    Me.BLayoutControlItemStrana.Text = "Strana"
    Me.BLayoutControlItemStrana.TextSize = New System.Drawing.Size(48, 13)
    '
    'BLayoutControlItemOddelenie
    '
    Me.BLayoutControlItemOddelenie.Control = Me.BLookUpEditOddelenie
    Me.BLayoutControlItemOddelenie.Location = New System.Drawing.Point(0, 48)
    Me.BLayoutControlItemOddelenie.Name = "BLayoutControlItemOddelenie"
    Me.BLayoutControlItemOddelenie.Size = New System.Drawing.Size(259, 24)
    Me.BLayoutControlItemOddelenie.Text = "Oddelenie"
    Me.BLayoutControlItemOddelenie.TextSize = New System.Drawing.Size(48, 13)
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = false
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(269, 48)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(252, 24)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = false
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(259, 48)
    Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BComboBoxEditTlaciaren
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(521, 24)
    Me.BLayoutControlItem1.Text = "Tlačiareň"
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(48, 13)
    '
    'EditBjPracovisko
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(541, 345)
    Me.Controls.Add(Me.BLayoutControlMain)
    Me.Name = "EditBjPracovisko"
    Me.Text = "Pracovisko"
    Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
    Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
    CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlMain,System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControlMain.ResumeLayout(false)
    CType(Me.BComboBoxEditTlaciaren.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditOddelenie.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BButtonEditScannerID.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BImageComboBoxEditStrana.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditStroj.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditNazov.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditKod.Properties,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Root,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemKod,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemNazov,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemStroj,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemScannerID,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemStrana,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemOddelenie,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3,System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1,System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BTextEditKod As bTextEdit
    Friend WithEvents BLayoutControlItemKod As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStrana As bImageComboBoxEdit
    Friend WithEvents BLookUpEditStroj As bLookUpEdit
    Friend WithEvents BLayoutControlItemStroj As bLayoutControlItem
    Friend WithEvents BLayoutControlItemStrana As bLayoutControlItem
    Friend WithEvents BButtonEditScannerID As bButtonEdit
    Friend WithEvents BLayoutControlItemScannerID As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditOddelenie As bLookUpEdit
    Friend WithEvents BLayoutControlItemOddelenie As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BComboBoxEditTlaciaren As bComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
