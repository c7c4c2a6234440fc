Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditMena
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMena))
        BLayoutControl1 = New bLayoutControl()
        BTextEditNominalneHodnoty = New bTextEdit()
        BTextEditKod = New bTextEdit()
        BTextEditNazov = New bTextEdit()
        BImageComboBoxZaokruhlovaniePredajnychCien = New bImageComboBoxEdit()
        BImageComboBoxZaokruhlovanieNakupnychCien = New bImageComboBoxEdit()
        LayoutControlGroup1 = New bLayoutControlGroup()
        LayoutControlItem1 = New bLayoutControlItem()
        LayoutControlItem2 = New bLayoutControlItem()
        LayoutControlItem7 = New bLayoutControlItem()
        LayoutControlItem35 = New bLayoutControlItem()
        EmptySpaceItem1 = New bEmptySpaceItem()
        EmptySpaceItem2 = New bEmptySpaceItem()
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutNominalneHodnoty = New bLayoutControlItem()
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BTextEditNominalneHodnoty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BImageComboBoxZaokruhlovaniePredajnychCien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BImageComboBoxZaokruhlovanieNakupnychCien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutNominalneHodnoty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNominalneHodnoty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxZaokruhlovaniePredajnychCien)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxZaokruhlovanieNakupnychCien)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(470, 248, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditNominalneHodnoty
        '
        Me.BTextEditNominalneHodnoty.EnterIndex = 0
        Me.BTextEditNominalneHodnoty.EnterStop = False
        Me.BTextEditNominalneHodnoty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNominalneHodnoty, "BTextEditNominalneHodnoty")
        Me.BTextEditNominalneHodnoty.MenuManager = Me.BarManagerEdit
        Me.BTextEditNominalneHodnoty.Name = "BTextEditNominalneHodnoty"
        Me.BTextEditNominalneHodnoty.NoUpAndDown = True
        Me.BTextEditNominalneHodnoty.Properties.NullValuePrompt = resources.GetString("BTextEditNominalneHodnoty.Properties.NullValuePrompt")
        Me.BTextEditNominalneHodnoty.ReadOnlyKeepNormalColors = True
        Me.BTextEditNominalneHodnoty.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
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
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxZaokruhlovaniePredajnychCien
        '
        resources.ApplyResources(Me.BImageComboBoxZaokruhlovaniePredajnychCien, "BImageComboBoxZaokruhlovaniePredajnychCien")
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.EnterIndex = 0
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.EnterMoveNextControl = True
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.EnterStop = False
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.Name = "BImageComboBoxZaokruhlovaniePredajnychCien"
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.NoUpAndDown = True
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxZaokruhlovaniePredajnychCien.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.Properties.NullText = resources.GetString("BImageComboBoxZaokruhlovaniePredajnychCien.Properties.NullText")
        Me.BImageComboBoxZaokruhlovaniePredajnychCien.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxZaokruhlovanieNakupnychCien
        '
        resources.ApplyResources(Me.BImageComboBoxZaokruhlovanieNakupnychCien, "BImageComboBoxZaokruhlovanieNakupnychCien")
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.EnterIndex = 0
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.EnterMoveNextControl = True
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.EnterStop = False
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.Name = "BImageComboBoxZaokruhlovanieNakupnychCien"
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.NoUpAndDown = True
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxZaokruhlovanieNakupnychCien.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.Properties.NullText = resources.GetString("BImageComboBoxZaokruhlovanieNakupnychCien.Properties.NullText")
        Me.BImageComboBoxZaokruhlovanieNakupnychCien.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem35, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.EmptySpaceItem3, Me.BLayoutNominalneHodnoty})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(408, 188)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(134, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(47, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(134, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxZaokruhlovaniePredajnychCien
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BImageComboBoxZaokruhlovanieNakupnychCien
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 99)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(388, 45)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(198, 51)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(190, 48)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(388, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(388, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutNominalneHodnoty
        '
        Me.BLayoutNominalneHodnoty.Control = Me.BTextEditNominalneHodnoty
        Me.BLayoutNominalneHodnoty.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutNominalneHodnoty.Name = "BLayoutNominalneHodnoty"
        Me.BLayoutNominalneHodnoty.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 2, 2, 2)
        Me.BLayoutNominalneHodnoty.Size = New System.Drawing.Size(388, 24)
        resources.ApplyResources(Me.BLayoutNominalneHodnoty, "BLayoutNominalneHodnoty")
        Me.BLayoutNominalneHodnoty.TextSize = New System.Drawing.Size(92, 13)
        '
        'EditMena
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMena"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BTextEditNominalneHodnoty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxZaokruhlovaniePredajnychCien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxZaokruhlovanieNakupnychCien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutNominalneHodnoty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditKod As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BImageComboBoxZaokruhlovaniePredajnychCien As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxZaokruhlovanieNakupnychCien As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNominalneHodnoty As bTextEdit
    Friend WithEvents BLayoutNominalneHodnoty As bLayoutControlItem
End Class
