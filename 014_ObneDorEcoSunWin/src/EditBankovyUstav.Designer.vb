<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBankovyUstav
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBankovyUstav))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPolozkyHB = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkratka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSwift = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCisUctu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPopisBanky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkratka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyHB)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkratka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSwift)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPolozkyHB
        '
        Me.UPanelGridPolozkyHB.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyHB.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyHB.DataObjectType = Nothing
        Me.UPanelGridPolozkyHB.DataSource = Nothing
        Me.UPanelGridPolozkyHB.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyHB.DC_Postfix = ""
        Me.UPanelGridPolozkyHB.filteringUIContext = Nothing
        Me.UPanelGridPolozkyHB.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyHB.GridID = Nothing
        Me.UPanelGridPolozkyHB.IsLinqDatasource = False
        Me.UPanelGridPolozkyHB.jePrezeraciMod = False
        Me.UPanelGridPolozkyHB.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyHB, "UPanelGridPolozkyHB")
        Me.UPanelGridPolozkyHB.MaSumary = False
        Me.UPanelGridPolozkyHB.Name = "UPanelGridPolozkyHB"
        Me.UPanelGridPolozkyHB.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyHB.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyHB.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyHB.NotSaveRestore = False
        Me.UPanelGridPolozkyHB.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyHB.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyHB.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyHB.PivotForm = Nothing
        Me.UPanelGridPolozkyHB.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyHB.PriamaTlac = False
        Me.UPanelGridPolozkyHB.QuickSearchEnabled = False
        Me.UPanelGridPolozkyHB.RiadkovaEditacia = False
        Me.UPanelGridPolozkyHB.RokVisible = False
        Me.UPanelGridPolozkyHB.SchovavatTooBar = False
        Me.UPanelGridPolozkyHB.SchovavatZalozku = False
        Me.UPanelGridPolozkyHB.Uow = Nothing
        Me.UPanelGridPolozkyHB.UseQuickSearch = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkratka
        '
        Me.BTextEditSkratka.EnterIndex = 0
        Me.BTextEditSkratka.EnterMoveNextControl = True
        Me.BTextEditSkratka.EnterStop = False
        Me.BTextEditSkratka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkratka, "BTextEditSkratka")
        Me.BTextEditSkratka.Name = "BTextEditSkratka"
        Me.BTextEditSkratka.NoUpAndDown = True
        Me.BTextEditSkratka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSkratka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSkratka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkratka.StyleController = Me.BLayoutControl1
        '
        'BTextEditSwift
        '
        Me.BTextEditSwift.EnterIndex = 0
        Me.BTextEditSwift.EnterMoveNextControl = True
        Me.BTextEditSwift.EnterStop = False
        Me.BTextEditSwift.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSwift, "BTextEditSwift")
        Me.BTextEditSwift.Name = "BTextEditSwift"
        Me.BTextEditSwift.NoUpAndDown = True
        Me.BTextEditSwift.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSwift.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSwift.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSwift.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisUctu, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItemPopisBanky, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(465, 347)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemCisUctu
        '
        Me.LayoutControlItemCisUctu.Control = Me.BTextEditSkratka
        resources.ApplyResources(Me.LayoutControlItemCisUctu, "LayoutControlItemCisUctu")
        Me.LayoutControlItemCisUctu.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemCisUctu.Name = "LayoutControlItemCisUctu"
        Me.LayoutControlItemCisUctu.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItemCisUctu.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(125, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(36, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(125, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(338, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(160, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(303, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPopisBanky
        '
        Me.LayoutControlItemPopisBanky.Control = Me.BTextEditSwift
        resources.ApplyResources(Me.LayoutControlItemPopisBanky, "LayoutControlItemPopisBanky")
        Me.LayoutControlItemPopisBanky.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemPopisBanky.Name = "LayoutControlItemPopisBanky"
        Me.LayoutControlItemPopisBanky.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItemPopisBanky.TextSize = New System.Drawing.Size(36, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(201, 60)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(262, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(463, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(463, 225)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPolozkyHB
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(457, 201)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EditBankovyUstav
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditBankovyUstav"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkratka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSwift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisUctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditSkratka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSwift As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopisBanky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCisUctu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPolozkyHB As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
