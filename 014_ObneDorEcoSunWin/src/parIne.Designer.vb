<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parIne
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parIne))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnPrepniLicencie24 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditSyncAuditLog = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditLimitKontrolyPamate = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditCPU = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditCPU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkZapisovatLenZmenenePolia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.VerziaSpinData = New ObneDor.Fw.Win.bSpinEdit()
        Me.chkVyvojarskyMod = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVerDat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCPU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPercento = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCPUKriticka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditSyncAuditLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLimitKontrolyPamate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZapisovatLenZmenenePolia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VerziaSpinData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyvojarskyMod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVerDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCPUKriticka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnPrepniLicencie24)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSyncAuditLog)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditLimitKontrolyPamate)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditCPU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCPU)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.chkZapisovatLenZmenenePolia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.VerziaSpinData)
        Me.BLayoutControl1.Controls.Add(Me.chkVyvojarskyMod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(524, 93, 308, 403)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'btnPrepniLicencie24
        '
        Me.btnPrepniLicencie24.EnterIndex = 0
        Me.btnPrepniLicencie24.EnterMoveNextControl = False
        Me.btnPrepniLicencie24.EnterStop = False
        resources.ApplyResources(Me.btnPrepniLicencie24, "btnPrepniLicencie24")
        Me.btnPrepniLicencie24.Name = "btnPrepniLicencie24"
        Me.btnPrepniLicencie24.PaintDisabledAsEnabled = False
        Me.btnPrepniLicencie24.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSyncAuditLog
        '
        Me.BCheckEditSyncAuditLog.EnterIndex = 0
        Me.BCheckEditSyncAuditLog.EnterMoveNextControl = True
        Me.BCheckEditSyncAuditLog.EnterStop = False
        Me.BCheckEditSyncAuditLog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSyncAuditLog, "BCheckEditSyncAuditLog")
        Me.BCheckEditSyncAuditLog.Name = "BCheckEditSyncAuditLog"
        Me.BCheckEditSyncAuditLog.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSyncAuditLog.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSyncAuditLog.Properties.Caption = resources.GetString("BCheckEditSyncAuditLog.Properties.Caption")
        Me.BCheckEditSyncAuditLog.StyleController = Me.BLayoutControl1
        '
        'BSpinEditLimitKontrolyPamate
        '
        resources.ApplyResources(Me.BSpinEditLimitKontrolyPamate, "BSpinEditLimitKontrolyPamate")
        Me.BSpinEditLimitKontrolyPamate.Name = "BSpinEditLimitKontrolyPamate"
        Me.BSpinEditLimitKontrolyPamate.NoUpAndDown = True
        Me.BSpinEditLimitKontrolyPamate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditLimitKontrolyPamate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditLimitKontrolyPamate.StyleController = Me.BLayoutControl1
        '
        'BSpinEditCPU
        '
        resources.ApplyResources(Me.BSpinEditCPU, "BSpinEditCPU")
        Me.BSpinEditCPU.Name = "BSpinEditCPU"
        Me.BSpinEditCPU.NoUpAndDown = True
        Me.BSpinEditCPU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditCPU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditCPU.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.BSpinEditCPU.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCPU
        '
        Me.BCheckEditCPU.EnterIndex = 0
        Me.BCheckEditCPU.EnterStop = False
        Me.BCheckEditCPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCPU, "BCheckEditCPU")
        Me.BCheckEditCPU.Name = "BCheckEditCPU"
        Me.BCheckEditCPU.Properties.Caption = resources.GetString("BCheckEditCPU.Properties.Caption")
        Me.BCheckEditCPU.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'chkZapisovatLenZmenenePolia
        '
        Me.chkZapisovatLenZmenenePolia.EnterIndex = 0
        Me.chkZapisovatLenZmenenePolia.EnterMoveNextControl = True
        Me.chkZapisovatLenZmenenePolia.EnterStop = False
        Me.chkZapisovatLenZmenenePolia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkZapisovatLenZmenenePolia, "chkZapisovatLenZmenenePolia")
        Me.chkZapisovatLenZmenenePolia.Name = "chkZapisovatLenZmenenePolia"
        Me.chkZapisovatLenZmenenePolia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkZapisovatLenZmenenePolia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkZapisovatLenZmenenePolia.Properties.Caption = resources.GetString("chkZapisovatLenZmenenePolia.Properties.Caption")
        Me.chkZapisovatLenZmenenePolia.StyleController = Me.BLayoutControl1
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
        'VerziaSpinData
        '
        resources.ApplyResources(Me.VerziaSpinData, "VerziaSpinData")
        Me.VerziaSpinData.EnterMoveNextControl = True
        Me.VerziaSpinData.Name = "VerziaSpinData"
        Me.VerziaSpinData.NoUpAndDown = True
        Me.VerziaSpinData.Properties.Appearance.Options.UseFont = True
        Me.VerziaSpinData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("VerziaSpinData.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.VerziaSpinData.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.VerziaSpinData.StyleController = Me.BLayoutControl1
        '
        'chkVyvojarskyMod
        '
        Me.chkVyvojarskyMod.EnterIndex = 0
        Me.chkVyvojarskyMod.EnterMoveNextControl = True
        Me.chkVyvojarskyMod.EnterStop = False
        Me.chkVyvojarskyMod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVyvojarskyMod, "chkVyvojarskyMod")
        Me.chkVyvojarskyMod.Name = "chkVyvojarskyMod"
        Me.chkVyvojarskyMod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVyvojarskyMod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVyvojarskyMod.Properties.Caption = resources.GetString("chkVyvojarskyMod.Properties.Caption")
        Me.chkVyvojarskyMod.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItemVerDat, Me.BLayoutControlItemCPU, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleLabelItemPercento, Me.BLayoutControlItem1, Me.EmptySpaceItem4, Me.BLayoutControlItemCPUKriticka, Me.LayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkVyvojarskyMod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(520, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.VerziaSpinData
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(129, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItemVerDat
        '
        Me.LayoutControlItemVerDat.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItemVerDat, "LayoutControlItemVerDat")
        Me.LayoutControlItemVerDat.Location = New System.Drawing.Point(129, 100)
        Me.LayoutControlItemVerDat.Name = "LayoutControlItemVerDat"
        Me.LayoutControlItemVerDat.Size = New System.Drawing.Size(142, 32)
        Me.LayoutControlItemVerDat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVerDat.TextVisible = False
        Me.LayoutControlItemVerDat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemCPU
        '
        Me.BLayoutControlItemCPU.Control = Me.BCheckEditCPU
        Me.BLayoutControlItemCPU.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemCPU.Name = "BLayoutControlItemCPU"
        Me.BLayoutControlItemCPU.Size = New System.Drawing.Size(129, 30)
        Me.BLayoutControlItemCPU.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemCPU.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 256)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 64)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(510, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 60)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 132)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(271, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(271, 132)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(249, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(271, 100)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(249, 32)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(520, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPercento
        '
        Me.SimpleLabelItemPercento.AllowHotTrack = False
        Me.SimpleLabelItemPercento.Location = New System.Drawing.Point(271, 30)
        Me.SimpleLabelItemPercento.Name = "SimpleLabelItemPercento"
        Me.SimpleLabelItemPercento.Size = New System.Drawing.Size(239, 30)
        resources.ApplyResources(Me.SimpleLabelItemPercento, "SimpleLabelItemPercento")
        Me.SimpleLabelItemPercento.TextSize = New System.Drawing.Size(161, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSpinEditLimitKontrolyPamate
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(226, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(226, 60)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(284, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCPUKriticka
        '
        Me.BLayoutControlItemCPUKriticka.Control = Me.BSpinEditCPU
        Me.BLayoutControlItemCPUKriticka.Location = New System.Drawing.Point(129, 30)
        Me.BLayoutControlItemCPUKriticka.Name = "BLayoutControlItemCPUKriticka"
        Me.BLayoutControlItemCPUKriticka.Size = New System.Drawing.Size(142, 30)
        resources.ApplyResources(Me.BLayoutControlItemCPUKriticka, "BLayoutControlItemCPUKriticka")
        Me.BLayoutControlItemCPUKriticka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemCPUKriticka.TextSize = New System.Drawing.Size(77, 13)
        Me.BLayoutControlItemCPUKriticka.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkZapisovatLenZmenenePolia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(520, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditSyncAuditLog
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 194)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(520, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.btnPrepniLicencie24
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 224)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(271, 32)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(271, 224)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(249, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'parIne
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parIne"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditSyncAuditLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLimitKontrolyPamate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZapisovatLenZmenenePolia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerziaSpinData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyvojarskyMod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVerDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCPUKriticka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents chkVyvojarskyMod As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents VerziaSpinData As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemVerDat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkZapisovatLenZmenenePolia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditCPU As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemCPU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditCPU As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCPUKriticka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPercento As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditLimitKontrolyPamate As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSyncAuditLog As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnPrepniLicencie24 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
End Class
