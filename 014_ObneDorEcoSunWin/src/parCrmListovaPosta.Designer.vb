<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parCrmListovaPosta
    Inherits _parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrmListovaPosta))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkNeprecitaneZadavatel = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.chkNeprecitaneZodpovedny = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkZmenaZodpovedneho = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditSablonaNovaPosta = New ObneDor.Fw.Win.bLookUpEditSablona()
        Me.chkNovaPosta = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkNeprecitaneZadavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNeprecitaneZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZmenaZodpovedneho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSablonaNovaPosta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNovaPosta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkNeprecitaneZadavatel)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.chkNeprecitaneZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.chkZmenaZodpovedneho)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSablonaNovaPosta)
        Me.BLayoutControl1.Controls.Add(Me.chkNovaPosta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 166, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkNeprecitaneZadavatel
        '
        Me.chkNeprecitaneZadavatel.EnterIndex = 0
        Me.chkNeprecitaneZadavatel.EnterStop = False
        Me.chkNeprecitaneZadavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkNeprecitaneZadavatel, "chkNeprecitaneZadavatel")
        Me.chkNeprecitaneZadavatel.Name = "chkNeprecitaneZadavatel"
        Me.chkNeprecitaneZadavatel.Properties.Caption = resources.GetString("chkNeprecitaneZadavatel.Properties.Caption")
        Me.chkNeprecitaneZadavatel.StyleController = Me.BLayoutControl1
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'chkNeprecitaneZodpovedny
        '
        Me.chkNeprecitaneZodpovedny.EnterIndex = 0
        Me.chkNeprecitaneZodpovedny.EnterStop = False
        Me.chkNeprecitaneZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkNeprecitaneZodpovedny, "chkNeprecitaneZodpovedny")
        Me.chkNeprecitaneZodpovedny.Name = "chkNeprecitaneZodpovedny"
        Me.chkNeprecitaneZodpovedny.Properties.Caption = resources.GetString("chkNeprecitaneZodpovedny.Properties.Caption")
        Me.chkNeprecitaneZodpovedny.StyleController = Me.BLayoutControl1
        '
        'chkZmenaZodpovedneho
        '
        Me.chkZmenaZodpovedneho.EnterIndex = 0
        Me.chkZmenaZodpovedneho.EnterStop = False
        Me.chkZmenaZodpovedneho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkZmenaZodpovedneho, "chkZmenaZodpovedneho")
        Me.chkZmenaZodpovedneho.Name = "chkZmenaZodpovedneho"
        Me.chkZmenaZodpovedneho.Properties.Caption = resources.GetString("chkZmenaZodpovedneho.Properties.Caption")
        Me.chkZmenaZodpovedneho.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSablonaNovaPosta
        '
        Me.BLookUpEditSablonaNovaPosta.DajLenPrezeranie = False
        Me.BLookUpEditSablonaNovaPosta.EditValueObject = Nothing
        Me.BLookUpEditSablonaNovaPosta.EditValueString = Nothing
        Me.BLookUpEditSablonaNovaPosta.EnterIndex = 0
        Me.BLookUpEditSablonaNovaPosta.EnterStop = False
        Me.BLookUpEditSablonaNovaPosta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSablonaNovaPosta, "BLookUpEditSablonaNovaPosta")
        Me.BLookUpEditSablonaNovaPosta.Name = "BLookUpEditSablonaNovaPosta"
        Me.BLookUpEditSablonaNovaPosta.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablonaNovaPosta.NoUpAndDown = True
        Me.BLookUpEditSablonaNovaPosta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSablonaNovaPosta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSablonaNovaPosta.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSablonaNovaPosta.VypniTriBodkyTlacitka = False
        '
        'chkNovaPosta
        '
        Me.chkNovaPosta.EnterIndex = 0
        Me.chkNovaPosta.EnterMoveNextControl = True
        Me.chkNovaPosta.EnterStop = False
        Me.chkNovaPosta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkNovaPosta, "chkNovaPosta")
        Me.chkNovaPosta.Name = "chkNovaPosta"
        Me.chkNovaPosta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkNovaPosta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkNovaPosta.Properties.Caption = resources.GetString("chkNovaPosta.Properties.Caption")
        Me.chkNovaPosta.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItem3, Me.LayoutControlItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 252)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 171)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 61)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkNovaPosta
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditSablonaNovaPosta
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(150, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.chkZmenaZodpovedneho
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.chkNeprecitaneZodpovedny
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLabel1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(24, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.chkNeprecitaneZadavatel
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 89)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'parCrmListovaPosta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrmListovaPosta"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkNeprecitaneZadavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNeprecitaneZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZmenaZodpovedneho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSablonaNovaPosta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNovaPosta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkNovaPosta As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSablonaNovaPosta As ObneDor.Fw.Win.bLookUpEditSablona
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkZmenaZodpovedneho As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents chkNeprecitaneZodpovedny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkNeprecitaneZadavatel As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
