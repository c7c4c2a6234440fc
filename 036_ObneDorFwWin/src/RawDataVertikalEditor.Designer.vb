<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RawDataVertikalEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RawDataVertikalEditor))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.VGridControl1 = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.BSimpleButtonRefresh = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonDelet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonVzad = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVpred = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditOdZaznamu = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditRozsah = New ObneDor.Fw.Win.bSpinEdit()
        Me.BComboBoxEditColumn = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditFK = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditIndexy = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditOdZaznamu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditColumn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditFK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditIndexy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.VGridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRefresh)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDelet)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVzad)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVpred)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditOdZaznamu)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditColumn)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditFK)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditIndexy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'VGridControl1
        '
        resources.ApplyResources(Me.VGridControl1, "VGridControl1")
        Me.VGridControl1.Name = "VGridControl1"
        '
        'BSimpleButtonRefresh
        '
        Me.BSimpleButtonRefresh.EnterIndex = 0
        Me.BSimpleButtonRefresh.EnterMoveNextControl = False
        Me.BSimpleButtonRefresh.EnterStop = False
        Me.BSimpleButtonRefresh.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Refresh
        Me.BSimpleButtonRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.BSimpleButtonKoniec.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Close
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
        Me.BSimpleButtonDelet.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Delete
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
        Me.BSimpleButtonSave.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Save
        resources.ApplyResources(Me.BSimpleButtonSave, "BSimpleButtonSave")
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        '
        'BRadioGroup1
        '
        resources.ApplyResources(Me.BRadioGroup1, "BRadioGroup1")
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = False
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroup1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroup1.Properties.Items"), Object), resources.GetString("BRadioGroup1.Properties.Items1"))})
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVzad
        '
        resources.ApplyResources(Me.BSimpleButtonVzad, "BSimpleButtonVzad")
        Me.BSimpleButtonVzad.EnterIndex = 0
        Me.BSimpleButtonVzad.EnterMoveNextControl = False
        Me.BSimpleButtonVzad.EnterStop = False
        Me.BSimpleButtonVzad.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVzad.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVzad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonVzad.Name = "BSimpleButtonVzad"
        Me.BSimpleButtonVzad.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVzad.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVpred
        '
        Me.BSimpleButtonVpred.EnterIndex = 0
        Me.BSimpleButtonVpred.EnterMoveNextControl = False
        Me.BSimpleButtonVpred.EnterStop = False
        Me.BSimpleButtonVpred.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVpred.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVpred.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonVpred, "BSimpleButtonVpred")
        Me.BSimpleButtonVpred.Name = "BSimpleButtonVpred"
        Me.BSimpleButtonVpred.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVpred.StyleController = Me.BLayoutControl1
        '
        'BSpinEditOdZaznamu
        '
        resources.ApplyResources(Me.BSpinEditOdZaznamu, "BSpinEditOdZaznamu")
        Me.BSpinEditOdZaznamu.Name = "BSpinEditOdZaznamu"
        Me.BSpinEditOdZaznamu.NoUpAndDown = True
        Me.BSpinEditOdZaznamu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditOdZaznamu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditOdZaznamu.Properties.DisplayFormat.FormatString = "n0"
        Me.BSpinEditOdZaznamu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditOdZaznamu.Properties.EditFormat.FormatString = "n0"
        Me.BSpinEditOdZaznamu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditOdZaznamu.StyleController = Me.BLayoutControl1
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
        Me.BSpinEditRozsah.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.BSpinEditRozsah.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditRozsah.StyleController = Me.BLayoutControl1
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
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItemVGrid, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(538, 613)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 553)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(171, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonDelet
        Me.LayoutControlItem3.Location = New System.Drawing.Point(171, 553)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(181, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem5.Location = New System.Drawing.Point(352, 553)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(186, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemVGrid
        '
        Me.LayoutControlItemVGrid.Control = Me.VGridControl1
        Me.LayoutControlItemVGrid.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItemVGrid.Name = "LayoutControlItemVGrid"
        Me.LayoutControlItemVGrid.Size = New System.Drawing.Size(538, 520)
        Me.LayoutControlItemVGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVGrid.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroup1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(59, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(60, 33)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonVzad
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(119, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(34, 33)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSpinEditOdZaznamu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(153, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(98, 33)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(33, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonVpred
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(251, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(34, 33)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSpinEditRozsah
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(285, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(104, 33)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(423, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(115, 33)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonRefresh
        Me.LayoutControlItem6.Location = New System.Drawing.Point(389, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(34, 33)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BComboBoxEditIndexy
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(171, 585)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(181, 28)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BComboBoxEditColumn
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 585)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(171, 28)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BComboBoxEditFK
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(352, 585)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(186, 28)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(59, 33)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'RawDataVertikalEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "RawDataVertikalEditor"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditOdZaznamu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditColumn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditFK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditIndexy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonKoniec As bSimpleButton
    Friend WithEvents BSimpleButtonDelet As bSimpleButton
    Friend WithEvents BSimpleButtonSave As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BSimpleButtonRefresh As bSimpleButton
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents VGridControl1 As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents LayoutControlItemVGrid As bLayoutControlItem
    Friend WithEvents BRadioGroup1 As bRadioGroup
    Friend WithEvents BSimpleButtonVzad As bSimpleButton
    Friend WithEvents BSimpleButtonVpred As bSimpleButton
    Friend WithEvents BSpinEditOdZaznamu As bSpinEdit
    Friend WithEvents BSpinEditRozsah As bSpinEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BComboBoxEditColumn As bComboBoxEdit
    Friend WithEvents BComboBoxEditFK As bComboBoxEdit
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BComboBoxEditIndexy As bComboBoxEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
End Class
