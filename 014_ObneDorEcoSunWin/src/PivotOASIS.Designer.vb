<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PivotOASIS
    Inherits ObneDor.Fw.Win.bXtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotOASIS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelOV = New ObneDor.Fw.Win.uPanelPivot()
        Me.PanelOD = New ObneDor.Fw.Win.uPanelPivot()
        Me.PanelZavazky = New ObneDor.Fw.Win.uPanelPivot()
        Me.PanelPohladavky = New ObneDor.Fw.Win.uPanelPivot()
        Me.PanelPE = New ObneDor.Fw.Win.uPanelPivot()
        Me.PanelVE = New ObneDor.Fw.Win.uPanelPivot()
        Me.BTextOV = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextOD = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextZav = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPoh = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPE = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextVE = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextZav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPoh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PanelOV)
        Me.BLayoutControl1.Controls.Add(Me.PanelOD)
        Me.BLayoutControl1.Controls.Add(Me.PanelZavazky)
        Me.BLayoutControl1.Controls.Add(Me.PanelPohladavky)
        Me.BLayoutControl1.Controls.Add(Me.PanelPE)
        Me.BLayoutControl1.Controls.Add(Me.PanelVE)
        Me.BLayoutControl1.Controls.Add(Me.BTextOV)
        Me.BLayoutControl1.Controls.Add(Me.BTextOD)
        Me.BLayoutControl1.Controls.Add(Me.BTextZav)
        Me.BLayoutControl1.Controls.Add(Me.BTextPoh)
        Me.BLayoutControl1.Controls.Add(Me.BTextPE)
        Me.BLayoutControl1.Controls.Add(Me.BTextVE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(499, 351, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'PanelOV
        '
        Me.PanelOV.LayoutNacitany = False
        resources.ApplyResources(Me.PanelOV, "PanelOV")
        Me.PanelOV.Name = "PanelOV"
        Me.PanelOV.NazovPracovnehoPrvku = Nothing
        Me.PanelOV.oAplikaciaData = Nothing
        Me.PanelOV.oAplikaciaWin = Nothing
        '
        'PanelOD
        '
        Me.PanelOD.LayoutNacitany = False
        resources.ApplyResources(Me.PanelOD, "PanelOD")
        Me.PanelOD.Name = "PanelOD"
        Me.PanelOD.NazovPracovnehoPrvku = Nothing
        Me.PanelOD.oAplikaciaData = Nothing
        Me.PanelOD.oAplikaciaWin = Nothing
        '
        'PanelZavazky
        '
        Me.PanelZavazky.LayoutNacitany = False
        resources.ApplyResources(Me.PanelZavazky, "PanelZavazky")
        Me.PanelZavazky.Name = "PanelZavazky"
        Me.PanelZavazky.NazovPracovnehoPrvku = Nothing
        Me.PanelZavazky.oAplikaciaData = Nothing
        Me.PanelZavazky.oAplikaciaWin = Nothing
        '
        'PanelPohladavky
        '
        Me.PanelPohladavky.LayoutNacitany = False
        resources.ApplyResources(Me.PanelPohladavky, "PanelPohladavky")
        Me.PanelPohladavky.Name = "PanelPohladavky"
        Me.PanelPohladavky.NazovPracovnehoPrvku = Nothing
        Me.PanelPohladavky.oAplikaciaData = Nothing
        Me.PanelPohladavky.oAplikaciaWin = Nothing
        '
        'PanelPE
        '
        Me.PanelPE.LayoutNacitany = False
        resources.ApplyResources(Me.PanelPE, "PanelPE")
        Me.PanelPE.Name = "PanelPE"
        Me.PanelPE.NazovPracovnehoPrvku = Nothing
        Me.PanelPE.oAplikaciaData = Nothing
        Me.PanelPE.oAplikaciaWin = Nothing
        '
        'PanelVE
        '
        Me.PanelVE.LayoutNacitany = False
        resources.ApplyResources(Me.PanelVE, "PanelVE")
        Me.PanelVE.Name = "PanelVE"
        Me.PanelVE.NazovPracovnehoPrvku = Nothing
        Me.PanelVE.oAplikaciaData = Nothing
        Me.PanelVE.oAplikaciaWin = Nothing
        '
        'BTextOV
        '
        Me.BTextOV.EnterMoveNextControl = True
        Me.BTextOV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextOV, "BTextOV")
        Me.BTextOV.Name = "BTextOV"
        Me.BTextOV.Properties.AllowFocused = False
        Me.BTextOV.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextOV.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextOV.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BTextOV.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BTextOV.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextOV.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextOV.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BTextOV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextOV.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BTextOV.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BTextOV.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextOV.Properties.ReadOnly = True
        Me.BTextOV.StyleController = Me.BLayoutControl1
        '
        'BTextOD
        '
        Me.BTextOD.EnterMoveNextControl = True
        Me.BTextOD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextOD, "BTextOD")
        Me.BTextOD.Name = "BTextOD"
        Me.BTextOD.Properties.AllowFocused = False
        Me.BTextOD.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextOD.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextOD.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BTextOD.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BTextOD.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextOD.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextOD.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BTextOD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextOD.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BTextOD.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BTextOD.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextOD.Properties.ReadOnly = True
        Me.BTextOD.StyleController = Me.BLayoutControl1
        '
        'BTextZav
        '
        Me.BTextZav.EnterMoveNextControl = True
        Me.BTextZav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextZav, "BTextZav")
        Me.BTextZav.Name = "BTextZav"
        Me.BTextZav.Properties.AllowFocused = False
        Me.BTextZav.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextZav.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextZav.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BTextZav.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BTextZav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextZav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextZav.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BTextZav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextZav.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BTextZav.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BTextZav.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextZav.Properties.ReadOnly = True
        Me.BTextZav.StyleController = Me.BLayoutControl1
        '
        'BTextPoh
        '
        Me.BTextPoh.EnterMoveNextControl = True
        Me.BTextPoh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoh, "BTextPoh")
        Me.BTextPoh.Name = "BTextPoh"
        Me.BTextPoh.Properties.AllowFocused = False
        Me.BTextPoh.Properties.Appearance.ForeColor = CType(resources.GetObject("BTextPoh.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BTextPoh.Properties.Appearance.Options.UseForeColor = True
        Me.BTextPoh.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextPoh.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextPoh.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BTextPoh.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BTextPoh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPoh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPoh.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BTextPoh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoh.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BTextPoh.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BTextPoh.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextPoh.Properties.ReadOnly = True
        Me.BTextPoh.StyleController = Me.BLayoutControl1
        '
        'BTextPE
        '
        Me.BTextPE.EnterMoveNextControl = True
        Me.BTextPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPE, "BTextPE")
        Me.BTextPE.Name = "BTextPE"
        Me.BTextPE.Properties.AllowFocused = False
        Me.BTextPE.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextPE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextPE.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BTextPE.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BTextPE.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPE.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPE.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BTextPE.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPE.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BTextPE.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BTextPE.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextPE.Properties.ReadOnly = True
        Me.BTextPE.StyleController = Me.BLayoutControl1
        '
        'BTextVE
        '
        Me.BTextVE.EnterMoveNextControl = True
        Me.BTextVE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextVE, "BTextVE")
        Me.BTextVE.Name = "BTextVE"
        Me.BTextVE.Properties.AllowFocused = False
        Me.BTextVE.Properties.Appearance.ForeColor = CType(resources.GetObject("BTextVE.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BTextVE.Properties.Appearance.Options.UseForeColor = True
        Me.BTextVE.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextVE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextVE.Properties.AppearanceDisabled.BackColor = CType(resources.GetObject("BTextVE.Properties.AppearanceDisabled.BackColor"), System.Drawing.Color)
        Me.BTextVE.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextVE.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextVE.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.BTextVE.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextVE.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BTextVE.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BTextVE.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextVE.Properties.DisplayFormat.FormatString = "#,##0.00"
        Me.BTextVE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextVE.Properties.EditFormat.FormatString = "#,##0.00"
        Me.BTextVE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextVE.Properties.Mask.EditMask = resources.GetString("BTextVE.Properties.Mask.EditMask")
        Me.BTextVE.Properties.Mask.MaskType = CType(resources.GetObject("BTextVE.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextVE.Properties.ReadOnly = True
        Me.BTextVE.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(699, 530)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(697, 466)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(689, 436)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelVE
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(689, 436)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(689, 436)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.PanelPE
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(689, 436)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(689, 436)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelPohladavky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(689, 436)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(689, 436)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PanelZavazky
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(689, 436)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(689, 436)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.PanelOD
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(689, 436)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup7
        '
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(689, 436)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelOV
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(689, 436)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(660, 466)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(37, 62)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem7.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.BTextVE
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 466)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(216, 31)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(216, 31)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(216, 31)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem8.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem8.Control = Me.BTextPE
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 497)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(216, 31)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(216, 31)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(216, 31)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem9.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem9.Control = Me.BTextPoh
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(216, 466)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem10.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem10.Control = Me.BTextZav
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(216, 497)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem11.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem11.Control = Me.BTextOD
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(438, 466)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.ForeColor = CType(resources.GetObject("LayoutControlItem12.AppearanceItemCaption.ForeColor"), System.Drawing.Color)
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem12.Control = Me.BTextOV
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(438, 497)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(222, 31)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'PivotOASIS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "PivotOASIS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextZav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPoh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextVE As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextOV As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextOD As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextZav As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextPoh As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextPE As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelVE As ObneDor.Fw.Win.uPanelPivot
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelPE As ObneDor.Fw.Win.uPanelPivot
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelZavazky As ObneDor.Fw.Win.uPanelPivot
    Friend WithEvents PanelPohladavky As ObneDor.Fw.Win.uPanelPivot
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelOV As ObneDor.Fw.Win.uPanelPivot
    Friend WithEvents PanelOD As ObneDor.Fw.Win.uPanelPivot
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
End Class
