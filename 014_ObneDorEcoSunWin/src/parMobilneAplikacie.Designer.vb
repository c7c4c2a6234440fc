<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parMobilneAplikacie
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parMobilneAplikacie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BSimpleButtonGenDefValues = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTestWcfDir = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonLoadWcfDir = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditWcfDir = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditServerLan = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonTestServerLan = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTestServerWeb = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditServerWeb = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditMobAplikacia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonEdit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVerDat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMobZariad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditWcfDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServerLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServerWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMobAplikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVerDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMobZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenDefValues)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestWcfDir)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLoadWcfDir)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWcfDir)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditServerLan)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestServerLan)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestServerWeb)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditServerWeb)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMobAplikacia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonEdit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(524, 92, 677, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.ForeColor = CType(resources.GetObject("BLabelControl1.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControl1.Appearance.Options.UseForeColor = True
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenDefValues
        '
        Me.BSimpleButtonGenDefValues.EnterIndex = 0
        Me.BSimpleButtonGenDefValues.EnterMoveNextControl = False
        Me.BSimpleButtonGenDefValues.EnterStop = False
        Me.BSimpleButtonGenDefValues.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenDefValues.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonGenDefValues, "BSimpleButtonGenDefValues")
        Me.BSimpleButtonGenDefValues.Name = "BSimpleButtonGenDefValues"
        Me.BSimpleButtonGenDefValues.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenDefValues.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestWcfDir
        '
        Me.BSimpleButtonTestWcfDir.EnterIndex = 0
        Me.BSimpleButtonTestWcfDir.EnterMoveNextControl = False
        Me.BSimpleButtonTestWcfDir.EnterStop = False
        Me.BSimpleButtonTestWcfDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestWcfDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestWcfDir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonTestWcfDir, "BSimpleButtonTestWcfDir")
        Me.BSimpleButtonTestWcfDir.Name = "BSimpleButtonTestWcfDir"
        Me.BSimpleButtonTestWcfDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestWcfDir.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonLoadWcfDir
        '
        Me.BSimpleButtonLoadWcfDir.EnterIndex = 0
        Me.BSimpleButtonLoadWcfDir.EnterMoveNextControl = False
        Me.BSimpleButtonLoadWcfDir.EnterStop = False
        Me.BSimpleButtonLoadWcfDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadWcfDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadWcfDir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonLoadWcfDir, "BSimpleButtonLoadWcfDir")
        Me.BSimpleButtonLoadWcfDir.Name = "BSimpleButtonLoadWcfDir"
        Me.BSimpleButtonLoadWcfDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadWcfDir.StyleController = Me.BLayoutControl1
        '
        'BTextEditWcfDir
        '
        Me.BTextEditWcfDir.EnterIndex = 0
        Me.BTextEditWcfDir.EnterStop = False
        Me.BTextEditWcfDir.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWcfDir, "BTextEditWcfDir")
        Me.BTextEditWcfDir.Name = "BTextEditWcfDir"
        Me.BTextEditWcfDir.NoUpAndDown = True
        Me.BTextEditWcfDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditWcfDir.StyleController = Me.BLayoutControl1
        '
        'BTextEditServerLan
        '
        Me.BTextEditServerLan.EnterIndex = 0
        Me.BTextEditServerLan.EnterStop = False
        Me.BTextEditServerLan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditServerLan, "BTextEditServerLan")
        Me.BTextEditServerLan.Name = "BTextEditServerLan"
        Me.BTextEditServerLan.NoUpAndDown = True
        Me.BTextEditServerLan.ReadOnlyKeepNormalColors = True
        Me.BTextEditServerLan.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestServerLan
        '
        Me.BSimpleButtonTestServerLan.EnterIndex = 0
        Me.BSimpleButtonTestServerLan.EnterMoveNextControl = False
        Me.BSimpleButtonTestServerLan.EnterStop = False
        Me.BSimpleButtonTestServerLan.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestServerLan.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestServerLan.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonTestServerLan, "BSimpleButtonTestServerLan")
        Me.BSimpleButtonTestServerLan.Name = "BSimpleButtonTestServerLan"
        Me.BSimpleButtonTestServerLan.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestServerLan.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestServerWeb
        '
        Me.BSimpleButtonTestServerWeb.EnterIndex = 0
        Me.BSimpleButtonTestServerWeb.EnterMoveNextControl = False
        Me.BSimpleButtonTestServerWeb.EnterStop = False
        Me.BSimpleButtonTestServerWeb.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestServerWeb.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestServerWeb.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonTestServerWeb, "BSimpleButtonTestServerWeb")
        Me.BSimpleButtonTestServerWeb.Name = "BSimpleButtonTestServerWeb"
        Me.BSimpleButtonTestServerWeb.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestServerWeb.StyleController = Me.BLayoutControl1
        '
        'BTextEditServerWeb
        '
        Me.BTextEditServerWeb.EnterIndex = 0
        Me.BTextEditServerWeb.EnterStop = False
        Me.BTextEditServerWeb.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditServerWeb, "BTextEditServerWeb")
        Me.BTextEditServerWeb.Name = "BTextEditServerWeb"
        Me.BTextEditServerWeb.NoUpAndDown = True
        Me.BTextEditServerWeb.ReadOnlyKeepNormalColors = True
        Me.BTextEditServerWeb.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditMobAplikacia
        '
        Me.BLookUpEditMobAplikacia.DajLenPrezeranie = False
        Me.BLookUpEditMobAplikacia.EditValueObject = Nothing
        Me.BLookUpEditMobAplikacia.EnterIndex = 0
        Me.BLookUpEditMobAplikacia.EnterStop = False
        Me.BLookUpEditMobAplikacia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditMobAplikacia, "BLookUpEditMobAplikacia")
        Me.BLookUpEditMobAplikacia.Name = "BLookUpEditMobAplikacia"
        Me.BLookUpEditMobAplikacia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMobAplikacia.NoUpAndDown = True
        Me.BLookUpEditMobAplikacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMobAplikacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMobAplikacia.Properties.NullText = resources.GetString("BLookUpEditMobAplikacia.Properties.NullText")
        Me.BLookUpEditMobAplikacia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMobAplikacia.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonEdit
        '
        Me.BSimpleButtonEdit.EnterIndex = 0
        Me.BSimpleButtonEdit.EnterMoveNextControl = False
        Me.BSimpleButtonEdit.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonEdit, "BSimpleButtonEdit")
        Me.BSimpleButtonEdit.Name = "BSimpleButtonEdit"
        Me.BSimpleButtonEdit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonEdit.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVerDat, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItemMobZariad, Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BEmptySpaceItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem4, Me.BEmptySpaceItem3, Me.BLayoutControlItem8, Me.BEmptySpaceItem5, Me.BLayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(647, 357)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemVerDat
        '
        Me.LayoutControlItemVerDat.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItemVerDat, "LayoutControlItemVerDat")
        Me.LayoutControlItemVerDat.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVerDat.Name = "LayoutControlItemVerDat"
        Me.LayoutControlItemVerDat.Size = New System.Drawing.Size(244, 26)
        Me.LayoutControlItemVerDat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVerDat.TextVisible = False
        Me.LayoutControlItemVerDat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(383, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonEdit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(393, 26)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemMobZariad
        '
        Me.LayoutControlItemMobZariad.Control = Me.BLookUpEditMobAplikacia
        Me.LayoutControlItemMobZariad.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItemMobZariad.MaxSize = New System.Drawing.Size(393, 26)
        Me.LayoutControlItemMobZariad.MinSize = New System.Drawing.Size(393, 26)
        Me.LayoutControlItemMobZariad.Name = "LayoutControlItemMobZariad"
        Me.LayoutControlItemMobZariad.Size = New System.Drawing.Size(393, 26)
        Me.LayoutControlItemMobZariad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItemMobZariad, "LayoutControlItemMobZariad")
        Me.LayoutControlItemMobZariad.TextSize = New System.Drawing.Size(147, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(437, 26)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(190, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(627, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(147, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 52)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 20)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 20)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(627, 20)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditServerWeb
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(393, 26)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(393, 26)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(393, 26)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(147, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonTestServerWeb
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(393, 89)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(44, 26)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(44, 26)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(44, 26)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonTestServerLan
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(393, 115)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(44, 26)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(44, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(44, 26)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditServerLan
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 115)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(393, 26)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(393, 26)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(393, 26)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(147, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(437, 89)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(190, 52)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditWcfDir
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 141)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(535, 26)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(147, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BSimpleButtonLoadWcfDir
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(535, 141)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(46, 26)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(46, 26)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(46, 26)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BSimpleButtonTestWcfDir
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(581, 141)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(46, 26)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(46, 26)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(46, 26)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 203)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(627, 94)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 177)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(437, 26)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BSimpleButtonGenDefValues
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(437, 177)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(190, 26)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 167)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(627, 10)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLabelControl1
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 297)
        Me.BLayoutControlItem9.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(627, 40)
        Me.BLayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'parMobilneAplikacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parMobilneAplikacie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditWcfDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServerLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServerWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMobAplikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVerDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMobZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemVerDat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonEdit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMobAplikacia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemMobZariad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditServerWeb As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTestServerWeb As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditServerLan As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButtonTestServerLan As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditWcfDir As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTestWcfDir As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonLoadWcfDir As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonGenDefValues As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
End Class
