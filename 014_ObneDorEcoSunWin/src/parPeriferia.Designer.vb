<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPeriferia
    Inherits _parEcoSun

    'Form prepisuje metodu Dispose a vycistuje zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje to Windows Form Designer.
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná Windows Form Designerom
    'Mùže to byś modifikované použitím Windows Form Designera.  
    'Nemodifikujte to pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditMartesNT = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDigiDSP800 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZebraMP7001 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMettlerToledobPlus = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTScale = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAndroidDorraTix = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditBrinotiaHT630 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMettlerToledoFreshWay = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditBrinotiaHT682 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDataLogic = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemTerminaly = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemBrinotiaHT682 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemVahy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemMettlerToledoFreshWay = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBrinotiaHT630 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTScale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAndroidDorraTix = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMettlerToledobPlus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDataLogic = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZebraMP7001 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDigiDSP800 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditMartesNT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDigiDSP800.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZebraMP7001.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMettlerToledobPlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTScale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAndroidDorraTix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditBrinotiaHT630.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMettlerToledoFreshWay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditBrinotiaHT682.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDataLogic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTerminaly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBrinotiaHT682, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVahy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMettlerToledoFreshWay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBrinotiaHT630, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAndroidDorraTix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMettlerToledobPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDataLogic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZebraMP7001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDigiDSP800, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMartesNT)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDigiDSP800)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZebraMP7001)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMettlerToledobPlus)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTScale)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAndroidDorraTix)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditBrinotiaHT630)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMettlerToledoFreshWay)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditBrinotiaHT682)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDataLogic)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 297, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditMartesNT
        '
        Me.BCheckEditMartesNT.EnterIndex = 0
        Me.BCheckEditMartesNT.EnterStop = False
        Me.BCheckEditMartesNT.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMartesNT, "BCheckEditMartesNT")
        Me.BCheckEditMartesNT.Name = "BCheckEditMartesNT"
        Me.BCheckEditMartesNT.Properties.Caption = resources.GetString("BCheckEditMartesNT.Properties.Caption")
        Me.BCheckEditMartesNT.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDigiDSP800
        '
        Me.BCheckEditDigiDSP800.EnterIndex = 0
        Me.BCheckEditDigiDSP800.EnterStop = False
        Me.BCheckEditDigiDSP800.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDigiDSP800, "BCheckEditDigiDSP800")
        Me.BCheckEditDigiDSP800.Name = "BCheckEditDigiDSP800"
        Me.BCheckEditDigiDSP800.Properties.Caption = resources.GetString("BCheckEditDigiDSP800.Properties.Caption")
        Me.BCheckEditDigiDSP800.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZebraMP7001
        '
        Me.BCheckEditZebraMP7001.EnterIndex = 0
        Me.BCheckEditZebraMP7001.EnterStop = False
        Me.BCheckEditZebraMP7001.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZebraMP7001, "BCheckEditZebraMP7001")
        Me.BCheckEditZebraMP7001.Name = "BCheckEditZebraMP7001"
        Me.BCheckEditZebraMP7001.Properties.Caption = resources.GetString("BCheckEditZebraMP7001.Properties.Caption")
        Me.BCheckEditZebraMP7001.StyleController = Me.BLayoutControl1
        '
        'BCheckEditMettlerToledobPlus
        '
        Me.BCheckEditMettlerToledobPlus.EnterIndex = 0
        Me.BCheckEditMettlerToledobPlus.EnterStop = False
        Me.BCheckEditMettlerToledobPlus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMettlerToledobPlus, "BCheckEditMettlerToledobPlus")
        Me.BCheckEditMettlerToledobPlus.Name = "BCheckEditMettlerToledobPlus"
        Me.BCheckEditMettlerToledobPlus.Properties.Caption = resources.GetString("BCheckEditMettlerToledobPlus.Properties.Caption")
        Me.BCheckEditMettlerToledobPlus.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTScale
        '
        Me.BCheckEditTScale.EnterIndex = 0
        Me.BCheckEditTScale.EnterStop = False
        Me.BCheckEditTScale.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTScale, "BCheckEditTScale")
        Me.BCheckEditTScale.Name = "BCheckEditTScale"
        Me.BCheckEditTScale.Properties.Caption = resources.GetString("BCheckEditTScale.Properties.Caption")
        Me.BCheckEditTScale.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAndroidDorraTix
        '
        Me.BCheckEditAndroidDorraTix.EnterIndex = 0
        Me.BCheckEditAndroidDorraTix.EnterStop = False
        Me.BCheckEditAndroidDorraTix.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAndroidDorraTix, "BCheckEditAndroidDorraTix")
        Me.BCheckEditAndroidDorraTix.Name = "BCheckEditAndroidDorraTix"
        Me.BCheckEditAndroidDorraTix.Properties.Caption = resources.GetString("BCheckEditAndroidDorraTix.Properties.Caption")
        Me.BCheckEditAndroidDorraTix.StyleController = Me.BLayoutControl1
        '
        'BCheckEditBrinotiaHT630
        '
        Me.BCheckEditBrinotiaHT630.EnterIndex = 0
        Me.BCheckEditBrinotiaHT630.EnterStop = False
        Me.BCheckEditBrinotiaHT630.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBrinotiaHT630, "BCheckEditBrinotiaHT630")
        Me.BCheckEditBrinotiaHT630.Name = "BCheckEditBrinotiaHT630"
        Me.BCheckEditBrinotiaHT630.Properties.Caption = resources.GetString("BCheckEditBrinotiaHT630.Properties.Caption")
        Me.BCheckEditBrinotiaHT630.StyleController = Me.BLayoutControl1
        '
        'BCheckEditMettlerToledoFreshWay
        '
        Me.BCheckEditMettlerToledoFreshWay.EnterIndex = 0
        Me.BCheckEditMettlerToledoFreshWay.EnterStop = False
        Me.BCheckEditMettlerToledoFreshWay.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMettlerToledoFreshWay, "BCheckEditMettlerToledoFreshWay")
        Me.BCheckEditMettlerToledoFreshWay.Name = "BCheckEditMettlerToledoFreshWay"
        Me.BCheckEditMettlerToledoFreshWay.Properties.Caption = resources.GetString("BCheckEditMettlerToledoFreshWay.Properties.Caption")
        Me.BCheckEditMettlerToledoFreshWay.StyleController = Me.BLayoutControl1
        '
        'BCheckEditBrinotiaHT682
        '
        Me.BCheckEditBrinotiaHT682.EnterIndex = 0
        Me.BCheckEditBrinotiaHT682.EnterStop = False
        Me.BCheckEditBrinotiaHT682.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBrinotiaHT682, "BCheckEditBrinotiaHT682")
        Me.BCheckEditBrinotiaHT682.Name = "BCheckEditBrinotiaHT682"
        Me.BCheckEditBrinotiaHT682.Properties.Caption = resources.GetString("BCheckEditBrinotiaHT682.Properties.Caption")
        Me.BCheckEditBrinotiaHT682.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDataLogic
        '
        Me.BCheckEditDataLogic.EnterIndex = 0
        Me.BCheckEditDataLogic.EnterStop = False
        Me.BCheckEditDataLogic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDataLogic, "BCheckEditDataLogic")
        Me.BCheckEditDataLogic.Name = "BCheckEditDataLogic"
        Me.BCheckEditDataLogic.Properties.Caption = resources.GetString("BCheckEditDataLogic.Properties.Caption")
        Me.BCheckEditDataLogic.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemTerminaly, Me.BLayoutControlItemBrinotiaHT682, Me.EmptySpaceItem2, Me.SimpleLabelItemVahy, Me.BLayoutControlItemMettlerToledoFreshWay, Me.BLayoutControlItemBrinotiaHT630, Me.BLayoutControlItemTScale, Me.BLayoutControlItemAndroidDorraTix, Me.BLayoutControlItemMettlerToledobPlus, Me.BLayoutControlItemDataLogic, Me.BLayoutControlItemZebraMP7001, Me.BLayoutControlItemDigiDSP800, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 16)
        '
        'SimpleLabelItemTerminaly
        '
        Me.SimpleLabelItemTerminaly.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTerminaly.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTerminaly.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemTerminaly.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemTerminaly.Name = "SimpleLabelItemTerminaly"
        Me.SimpleLabelItemTerminaly.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemTerminaly, "SimpleLabelItemTerminaly")
        Me.SimpleLabelItemTerminaly.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemTerminaly.TextSize = New System.Drawing.Size(135, 13)
        '
        'BLayoutControlItemBrinotiaHT682
        '
        Me.BLayoutControlItemBrinotiaHT682.Control = Me.BCheckEditBrinotiaHT682
        Me.BLayoutControlItemBrinotiaHT682.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemBrinotiaHT682.Name = "BLayoutControlItemBrinotiaHT682"
        Me.BLayoutControlItemBrinotiaHT682.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemBrinotiaHT682.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemVahy
        '
        Me.SimpleLabelItemVahy.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemVahy.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemVahy.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemVahy.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItemVahy.Name = "SimpleLabelItemVahy"
        Me.SimpleLabelItemVahy.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemVahy, "SimpleLabelItemVahy")
        Me.SimpleLabelItemVahy.TextSize = New System.Drawing.Size(28, 13)
        '
        'BLayoutControlItemMettlerToledoFreshWay
        '
        Me.BLayoutControlItemMettlerToledoFreshWay.Control = Me.BCheckEditMettlerToledoFreshWay
        Me.BLayoutControlItemMettlerToledoFreshWay.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemMettlerToledoFreshWay.Name = "BLayoutControlItemMettlerToledoFreshWay"
        Me.BLayoutControlItemMettlerToledoFreshWay.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemMettlerToledoFreshWay.TextVisible = False
        '
        'BLayoutControlItemBrinotiaHT630
        '
        Me.BLayoutControlItemBrinotiaHT630.Control = Me.BCheckEditBrinotiaHT630
        Me.BLayoutControlItemBrinotiaHT630.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemBrinotiaHT630.Name = "BLayoutControlItemBrinotiaHT630"
        Me.BLayoutControlItemBrinotiaHT630.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemBrinotiaHT630.TextVisible = False
        '
        'BLayoutControlItemTScale
        '
        Me.BLayoutControlItemTScale.Control = Me.BCheckEditTScale
        Me.BLayoutControlItemTScale.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItemTScale.Name = "BLayoutControlItemTScale"
        Me.BLayoutControlItemTScale.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemTScale.TextVisible = False
        '
        'BLayoutControlItemAndroidDorraTix
        '
        Me.BLayoutControlItemAndroidDorraTix.Control = Me.BCheckEditAndroidDorraTix
        Me.BLayoutControlItemAndroidDorraTix.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemAndroidDorraTix.Name = "BLayoutControlItemAndroidDorraTix"
        Me.BLayoutControlItemAndroidDorraTix.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemAndroidDorraTix.TextVisible = False
        '
        'BLayoutControlItemMettlerToledobPlus
        '
        Me.BLayoutControlItemMettlerToledobPlus.Control = Me.BCheckEditMettlerToledobPlus
        Me.BLayoutControlItemMettlerToledobPlus.Location = New System.Drawing.Point(0, 260)
        Me.BLayoutControlItemMettlerToledobPlus.Name = "BLayoutControlItemMettlerToledobPlus"
        Me.BLayoutControlItemMettlerToledobPlus.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemMettlerToledobPlus.TextVisible = False
        '
        'BLayoutControlItemDataLogic
        '
        Me.BLayoutControlItemDataLogic.Control = Me.BCheckEditDataLogic
        Me.BLayoutControlItemDataLogic.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItemDataLogic.Name = "BLayoutControlItemDataLogic"
        Me.BLayoutControlItemDataLogic.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemDataLogic.TextVisible = False
        '
        'BLayoutControlItemZebraMP7001
        '
        Me.BLayoutControlItemZebraMP7001.Control = Me.BCheckEditZebraMP7001
        Me.BLayoutControlItemZebraMP7001.Location = New System.Drawing.Point(0, 188)
        Me.BLayoutControlItemZebraMP7001.Name = "BLayoutControlItemZebraMP7001"
        Me.BLayoutControlItemZebraMP7001.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemZebraMP7001.TextVisible = False
        '
        'BLayoutControlItemDigiDSP800
        '
        Me.BLayoutControlItemDigiDSP800.Control = Me.BCheckEditDigiDSP800
        Me.BLayoutControlItemDigiDSP800.Location = New System.Drawing.Point(0, 212)
        Me.BLayoutControlItemDigiDSP800.Name = "BLayoutControlItemDigiDSP800"
        Me.BLayoutControlItemDigiDSP800.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemDigiDSP800.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditMartesNT
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 236)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'parPeriferia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditMartesNT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDigiDSP800.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZebraMP7001.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMettlerToledobPlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTScale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAndroidDorraTix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBrinotiaHT630.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMettlerToledoFreshWay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBrinotiaHT682.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDataLogic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTerminaly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBrinotiaHT682, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVahy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMettlerToledoFreshWay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBrinotiaHT630, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAndroidDorraTix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMettlerToledobPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDataLogic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZebraMP7001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDigiDSP800, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemTerminaly As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditBrinotiaHT682 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemBrinotiaHT682 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMettlerToledoFreshWay As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemVahy As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemMettlerToledoFreshWay As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditBrinotiaHT630 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemBrinotiaHT630 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAndroidDorraTix As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemAndroidDorraTix As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTScale As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTScale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMettlerToledobPlus As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemMettlerToledobPlus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDataLogic As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZebraMP7001 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZebraMP7001 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDigiDSP800 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemDigiDSP800 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMartesNT As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDataLogic As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
