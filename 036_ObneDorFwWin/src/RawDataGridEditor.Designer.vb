<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RawDataGridEditor
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RawDataGridEditor))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BComboBoxEditColumn = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditFK = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSpinEditRozsah = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditOdZaznamu = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonVpred = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVzad = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonNavrat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonRefresh = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonDelet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BComboBoxEditIndexy = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemHGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemNavrat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BComboBoxEditColumn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditFK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditOdZaznamu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditIndexy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNavrat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.AllowCustomization = False
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditColumn)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditFK)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditOdZaznamu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVpred)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVzad)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNavrat)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRefresh)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDelet)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditIndexy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BComboBoxEditColumn
        '
        Me.BComboBoxEditColumn.EnterIndex = 0
        Me.BComboBoxEditColumn.EnterStop = False
        Me.BComboBoxEditColumn.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditColumn, "BComboBoxEditColumn")
        Me.BComboBoxEditColumn.Name = "BComboBoxEditColumn"
        Me.BComboBoxEditColumn.NoUpAndDown = False
        Me.BComboBoxEditColumn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditColumn.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditColumn.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditColumn.StyleController = Me.BLayoutControl1
        '
        'BComboBoxEditFK
        '
        Me.BComboBoxEditFK.EnterIndex = 0
        Me.BComboBoxEditFK.EnterStop = False
        Me.BComboBoxEditFK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditFK, "BComboBoxEditFK")
        Me.BComboBoxEditFK.Name = "BComboBoxEditFK"
        Me.BComboBoxEditFK.NoUpAndDown = False
        Me.BComboBoxEditFK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditFK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditFK.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditFK.StyleController = Me.BLayoutControl1
        '
        'BSpinEditRozsah
        '
        resources.ApplyResources(Me.BSpinEditRozsah, "BSpinEditRozsah")
        Me.BSpinEditRozsah.Name = "BSpinEditRozsah"
        Me.BSpinEditRozsah.NoUpAndDown = True
        Me.BSpinEditRozsah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditRozsah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditRozsah.Properties.DisplayFormat.FormatString = "n0"
        Me.BSpinEditRozsah.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditRozsah.Properties.EditFormat.FormatString = "n0"
        Me.BSpinEditRozsah.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditRozsah.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.BSpinEditRozsah.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditRozsah.StyleController = Me.BLayoutControl1
        '
        'BSpinEditOdZaznamu
        '
        resources.ApplyResources(Me.BSpinEditOdZaznamu, "BSpinEditOdZaznamu")
        Me.BSpinEditOdZaznamu.Name = "BSpinEditOdZaznamu"
        Me.BSpinEditOdZaznamu.NoUpAndDown = True
        Me.BSpinEditOdZaznamu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditOdZaznamu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditOdZaznamu.Properties.DisplayFormat.FormatString = "n0"
        Me.BSpinEditOdZaznamu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditOdZaznamu.Properties.EditFormat.FormatString = "n6"
        Me.BSpinEditOdZaznamu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditOdZaznamu.Properties.Mask.EditMask = resources.GetString("BSpinEditOdZaznamu.Properties.Mask.EditMask")
        Me.BSpinEditOdZaznamu.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVpred
        '
        Me.BSimpleButtonVpred.EnterIndex = 0
        Me.BSimpleButtonVpred.EnterMoveNextControl = False
        Me.BSimpleButtonVpred.EnterStop = False
        Me.BSimpleButtonVpred.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVpred.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVpred.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButtonVpred, "BSimpleButtonVpred")
        Me.BSimpleButtonVpred.Name = "BSimpleButtonVpred"
        Me.BSimpleButtonVpred.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVpred.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVzad
        '
        resources.ApplyResources(Me.BSimpleButtonVzad, "BSimpleButtonVzad")
        Me.BSimpleButtonVzad.EnterIndex = 0
        Me.BSimpleButtonVzad.EnterMoveNextControl = False
        Me.BSimpleButtonVzad.EnterStop = False
        Me.BSimpleButtonVzad.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVzad.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVzad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BSimpleButtonVzad.Name = "BSimpleButtonVzad"
        Me.BSimpleButtonVzad.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVzad.StyleController = Me.BLayoutControl1
        '
        'BRadioGroup1
        '
        resources.ApplyResources(Me.BRadioGroup1, "BRadioGroup1")
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = False
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroup1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroup1.Properties.Items"), Object), resources.GetString("BRadioGroup1.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroup1.Properties.Items2"), Object), resources.GetString("BRadioGroup1.Properties.Items3"))})
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNavrat
        '
        Me.BSimpleButtonNavrat.EnterIndex = 0
        Me.BSimpleButtonNavrat.EnterMoveNextControl = False
        Me.BSimpleButtonNavrat.EnterStop = False
        Me.BSimpleButtonNavrat.ImageOptions.Image = My.Resources.MenuBar_Validate
        resources.ApplyResources(Me.BSimpleButtonNavrat, "BSimpleButtonNavrat")
        Me.BSimpleButtonNavrat.Name = "BSimpleButtonNavrat"
        Me.BSimpleButtonNavrat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNavrat.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRefresh
        '
        Me.BSimpleButtonRefresh.EnterIndex = 0
        Me.BSimpleButtonRefresh.EnterMoveNextControl = False
        Me.BSimpleButtonRefresh.EnterStop = False
        Me.BSimpleButtonRefresh.ImageOptions.Image = My.Resources.MenuBar_Refresh
        resources.ApplyResources(Me.BSimpleButtonRefresh, "BSimpleButtonRefresh")
        Me.BSimpleButtonRefresh.Name = "BSimpleButtonRefresh"
        Me.BSimpleButtonRefresh.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRefresh.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = My.Resources.MenuBar_Close
        resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonDelet
        '
        Me.BSimpleButtonDelet.EnterIndex = 0
        Me.BSimpleButtonDelet.EnterMoveNextControl = False
        Me.BSimpleButtonDelet.EnterStop = False
        Me.BSimpleButtonDelet.ImageOptions.Image = My.Resources.MenuBar_Delete
        resources.ApplyResources(Me.BSimpleButtonDelet, "BSimpleButtonDelet")
        Me.BSimpleButtonDelet.Name = "BSimpleButtonDelet"
        Me.BSimpleButtonDelet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonDelet.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonSave
        '
        Me.BSimpleButtonSave.EnterIndex = 0
        Me.BSimpleButtonSave.EnterMoveNextControl = False
        Me.BSimpleButtonSave.EnterStop = False
        Me.BSimpleButtonSave.ImageOptions.Image = My.Resources.MenuBar_Save
        resources.ApplyResources(Me.BSimpleButtonSave, "BSimpleButtonSave")
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        resources.ApplyResources(Me.GridControl1, "GridControl1")
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BComboBoxEditIndexy
        '
        Me.BComboBoxEditIndexy.EnterIndex = 0
        Me.BComboBoxEditIndexy.EnterStop = False
        Me.BComboBoxEditIndexy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditIndexy, "BComboBoxEditIndexy")
        Me.BComboBoxEditIndexy.Name = "BComboBoxEditIndexy"
        Me.BComboBoxEditIndexy.NoUpAndDown = False
        Me.BComboBoxEditIndexy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditIndexy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditIndexy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditIndexy.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemHGrid, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.EmptySpaceItem3, Me.LayoutControlItemNavrat, Me.EmptySpaceItem4, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.EmptySpaceItem5, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(996, 420)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemHGrid
        '
        Me.LayoutControlItemHGrid.Control = Me.GridControl1
        Me.LayoutControlItemHGrid.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItemHGrid.Name = "LayoutControlItemHGrid"
        Me.LayoutControlItemHGrid.Size = New System.Drawing.Size(996, 355)
        Me.LayoutControlItemHGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemHGrid.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 388)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonDelet
        Me.LayoutControlItem3.Location = New System.Drawing.Point(116, 388)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem5.Location = New System.Drawing.Point(813, 388)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(183, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(543, 388)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(270, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroup1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(66, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(119, 33)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonVzad
        Me.LayoutControlItem7.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(34, 33)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonVpred
        Me.LayoutControlItem8.Location = New System.Drawing.Point(338, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(34, 33)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSpinEditOdZaznamu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(219, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(119, 33)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSpinEditRozsah
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(372, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(143, 33)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(515, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonRefresh
        Me.LayoutControlItem6.Location = New System.Drawing.Point(525, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(78, 33)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(603, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNavrat
        '
        Me.LayoutControlItemNavrat.Control = Me.BSimpleButtonNavrat
        Me.LayoutControlItemNavrat.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNavrat.Name = "LayoutControlItemNavrat"
        Me.LayoutControlItemNavrat.Size = New System.Drawing.Size(66, 33)
        Me.LayoutControlItemNavrat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNavrat.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(613, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(338, 33)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BComboBoxEditColumn
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(246, 388)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BComboBoxEditFK
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(444, 388)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(34, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(236, 388)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BComboBoxEditIndexy
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(345, 388)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(34, 13)
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(951, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(45, 33)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'RawDataGridEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "RawDataGridEditor"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BComboBoxEditColumn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditFK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditOdZaznamu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditIndexy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNavrat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemHGrid As bLayoutControlItem
    Friend WithEvents BSimpleButtonKoniec As bSimpleButton
    Friend WithEvents BSimpleButtonDelet As bSimpleButton
    Friend WithEvents BSimpleButtonSave As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonRefresh As bSimpleButton
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BSimpleButtonNavrat As bSimpleButton
    Friend WithEvents LayoutControlItemNavrat As bLayoutControlItem
    Friend WithEvents BSpinEditRozsah As bSpinEdit
    Friend WithEvents BSpinEditOdZaznamu As bSpinEdit
    Friend WithEvents BSimpleButtonVpred As bSimpleButton
    Friend WithEvents BSimpleButtonVzad As bSimpleButton
    Friend WithEvents BRadioGroup1 As bRadioGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BComboBoxEditColumn As bComboBoxEdit
    Friend WithEvents BComboBoxEditFK As bComboBoxEdit
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BComboBoxEditIndexy As bComboBoxEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
End Class
