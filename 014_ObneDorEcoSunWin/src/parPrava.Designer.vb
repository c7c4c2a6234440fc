Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPrava
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPrava))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditExtUzivatel = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditZamykanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditOkremIDPodriad = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOkremIDNadriad = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditOrgStrukPodriad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFixFilter = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit1UcastUlohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUlohyPodriad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOrgStrukNadriad = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupUplatniOpr1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemUP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditExtUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamykanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOkremIDPodriad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOkremIDNadriad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOrgStrukPodriad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFixFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1UcastUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUlohyPodriad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOrgStrukNadriad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupUplatniOpr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditExtUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamykanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOkremIDPodriad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOkremIDNadriad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOrgStrukPodriad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFixFilter)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1UcastUlohy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUlohyPodriad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOrgStrukNadriad)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 74, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditExtUzivatel
        '
        Me.BLookUpEditExtUzivatel.DajLenPrezeranie = False
        Me.BLookUpEditExtUzivatel.EditValueObject = Nothing
        Me.BLookUpEditExtUzivatel.EnterIndex = 0
        Me.BLookUpEditExtUzivatel.EnterStop = False
        Me.BLookUpEditExtUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditExtUzivatel, "BLookUpEditExtUzivatel")
        Me.BLookUpEditExtUzivatel.Name = "BLookUpEditExtUzivatel"
        Me.BLookUpEditExtUzivatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditExtUzivatel.NoUpAndDown = True
        Me.BLookUpEditExtUzivatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditExtUzivatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditExtUzivatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditExtUzivatel.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZamykanie
        '
        Me.BCheckEditZamykanie.EnterIndex = 0
        Me.BCheckEditZamykanie.EnterMoveNextControl = True
        Me.BCheckEditZamykanie.EnterStop = False
        Me.BCheckEditZamykanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamykanie, "BCheckEditZamykanie")
        Me.BCheckEditZamykanie.Name = "BCheckEditZamykanie"
        Me.BCheckEditZamykanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZamykanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZamykanie.Properties.Caption = resources.GetString("BCheckEditZamykanie.Properties.Caption")
        Me.BCheckEditZamykanie.StyleController = Me.BLayoutControl1
        '
        'BTextEditOkremIDPodriad
        '
        Me.BTextEditOkremIDPodriad.EnterIndex = 0
        Me.BTextEditOkremIDPodriad.EnterStop = False
        Me.BTextEditOkremIDPodriad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOkremIDPodriad, "BTextEditOkremIDPodriad")
        Me.BTextEditOkremIDPodriad.Name = "BTextEditOkremIDPodriad"
        Me.BTextEditOkremIDPodriad.NoUpAndDown = True
        Me.BTextEditOkremIDPodriad.ReadOnlyKeepNormalColors = True
        Me.BTextEditOkremIDPodriad.StyleController = Me.BLayoutControl1
        '
        'BTextEditOkremIDNadriad
        '
        Me.BTextEditOkremIDNadriad.EnterIndex = 0
        Me.BTextEditOkremIDNadriad.EnterStop = False
        Me.BTextEditOkremIDNadriad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOkremIDNadriad, "BTextEditOkremIDNadriad")
        Me.BTextEditOkremIDNadriad.Name = "BTextEditOkremIDNadriad"
        Me.BTextEditOkremIDNadriad.NoUpAndDown = True
        Me.BTextEditOkremIDNadriad.ReadOnlyKeepNormalColors = True
        Me.BTextEditOkremIDNadriad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOrgStrukPodriad
        '
        Me.BCheckEditOrgStrukPodriad.EnterIndex = 0
        Me.BCheckEditOrgStrukPodriad.EnterStop = False
        Me.BCheckEditOrgStrukPodriad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOrgStrukPodriad, "BCheckEditOrgStrukPodriad")
        Me.BCheckEditOrgStrukPodriad.Name = "BCheckEditOrgStrukPodriad"
        Me.BCheckEditOrgStrukPodriad.Properties.Caption = resources.GetString("BCheckEditOrgStrukPodriad.Properties.Caption")
        Me.BCheckEditOrgStrukPodriad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFixFilter
        '
        Me.BCheckEditFixFilter.EnterIndex = 0
        Me.BCheckEditFixFilter.EnterMoveNextControl = True
        Me.BCheckEditFixFilter.EnterStop = False
        Me.BCheckEditFixFilter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFixFilter, "BCheckEditFixFilter")
        Me.BCheckEditFixFilter.Name = "BCheckEditFixFilter"
        Me.BCheckEditFixFilter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFixFilter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFixFilter.Properties.Caption = resources.GetString("BCheckEditFixFilter.Properties.Caption")
        Me.BCheckEditFixFilter.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit1UcastUlohy
        '
        Me.BCheckEdit1UcastUlohy.EnterIndex = 0
        Me.BCheckEdit1UcastUlohy.EnterMoveNextControl = True
        Me.BCheckEdit1UcastUlohy.EnterStop = False
        Me.BCheckEdit1UcastUlohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit1UcastUlohy, "BCheckEdit1UcastUlohy")
        Me.BCheckEdit1UcastUlohy.Name = "BCheckEdit1UcastUlohy"
        Me.BCheckEdit1UcastUlohy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEdit1UcastUlohy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit1UcastUlohy.Properties.Caption = resources.GetString("BCheckEdit1UcastUlohy.Properties.Caption")
        Me.BCheckEdit1UcastUlohy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUlohyPodriad
        '
        Me.BCheckEditUlohyPodriad.EnterIndex = 0
        Me.BCheckEditUlohyPodriad.EnterMoveNextControl = True
        Me.BCheckEditUlohyPodriad.EnterStop = False
        Me.BCheckEditUlohyPodriad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUlohyPodriad, "BCheckEditUlohyPodriad")
        Me.BCheckEditUlohyPodriad.Name = "BCheckEditUlohyPodriad"
        Me.BCheckEditUlohyPodriad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUlohyPodriad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUlohyPodriad.Properties.Caption = resources.GetString("BCheckEditUlohyPodriad.Properties.Caption")
        Me.BCheckEditUlohyPodriad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOrgStrukNadriad
        '
        Me.BCheckEditOrgStrukNadriad.EnterIndex = 0
        Me.BCheckEditOrgStrukNadriad.EnterMoveNextControl = True
        Me.BCheckEditOrgStrukNadriad.EnterStop = False
        Me.BCheckEditOrgStrukNadriad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOrgStrukNadriad, "BCheckEditOrgStrukNadriad")
        Me.BCheckEditOrgStrukNadriad.Name = "BCheckEditOrgStrukNadriad"
        Me.BCheckEditOrgStrukNadriad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOrgStrukNadriad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOrgStrukNadriad.Properties.Caption = resources.GetString("BCheckEditOrgStrukNadriad.Properties.Caption")
        Me.BCheckEditOrgStrukNadriad.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupUplatniOpr1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.LayoutControlItemUP2, Me.LayoutControlItemUP1, Me.BLayoutControlItem1, Me.EmptySpaceItem4, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(665, 372)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupUplatniOpr1
        '
        resources.ApplyResources(Me.LayoutControlGroupUplatniOpr1, "LayoutControlGroupUplatniOpr1")
        Me.LayoutControlGroupUplatniOpr1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.SimpleLabelItem2, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.LayoutControlItem6})
        Me.LayoutControlGroupUplatniOpr1.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlGroupUplatniOpr1.Name = "LayoutControlGroupUplatniOpr1"
        Me.LayoutControlGroupUplatniOpr1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupUplatniOpr1.Size = New System.Drawing.Size(645, 209)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditUlohyPodriad
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(621, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(621, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(223, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditOkremIDPodriad
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(621, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(374, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditOrgStrukPodriad
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(621, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(621, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(223, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(621, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditOrgStrukNadriad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(621, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditOkremIDNadriad
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(621, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(374, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(645, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(645, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(645, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(223, 13)
        '
        'LayoutControlItemUP2
        '
        Me.LayoutControlItemUP2.Control = Me.BCheckEdit1UcastUlohy
        resources.ApplyResources(Me.LayoutControlItemUP2, "LayoutControlItemUP2")
        Me.LayoutControlItemUP2.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItemUP2.Name = "LayoutControlItemUP2"
        Me.LayoutControlItemUP2.Size = New System.Drawing.Size(645, 24)
        Me.LayoutControlItemUP2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUP2.TextVisible = False
        '
        'LayoutControlItemUP1
        '
        Me.LayoutControlItemUP1.Control = Me.BCheckEditFixFilter
        resources.ApplyResources(Me.LayoutControlItemUP1, "LayoutControlItemUP1")
        Me.LayoutControlItemUP1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemUP1.Name = "LayoutControlItemUP1"
        Me.LayoutControlItemUP1.Size = New System.Drawing.Size(645, 24)
        Me.LayoutControlItemUP1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUP1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZamykanie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 318)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(645, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 342)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(645, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditExtUzivatel
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 294)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(645, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(223, 13)
        '
        'parPrava
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPrava"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditExtUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamykanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOkremIDPodriad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOkremIDNadriad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOrgStrukPodriad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFixFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1UcastUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUlohyPodriad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOrgStrukNadriad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupUplatniOpr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BCheckEdit1UcastUlohy As bCheckEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BCheckEditFixFilter As bCheckEdit
    Friend WithEvents BCheckEditUlohyPodriad As bCheckEdit
    Friend WithEvents BCheckEditOrgStrukNadriad As bCheckEdit
    Friend WithEvents LayoutControlGroupUplatniOpr1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BCheckEditOrgStrukPodriad As bCheckEdit
    Friend WithEvents BTextEditOkremIDPodriad As bTextEdit
    Friend WithEvents BTextEditOkremIDNadriad As bTextEdit
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItemUP2 As bLayoutControlItem
    Friend WithEvents LayoutControlItemUP1 As bLayoutControlItem
    Friend WithEvents BCheckEditZamykanie As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditExtUzivatel As bLookUpEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class
