Option Strict On
Option Explicit On

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelHlKnihaObratyNaUctoch
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelHlKnihaObratyNaUctoch))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditRozdiel = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMaDAT = New ObneDor.Fw.Win.bTextEdit()
        Me.BButtonEditEx1 = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BTextEditNazUctu = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPrepocet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditDAL = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupAll = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupTable = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem19 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTextEditCelkMaDat = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCelkDal = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCelkRozdiel = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMaDAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditEx1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazUctu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkMaDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkDal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMaDAT)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditEx1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazUctu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepocet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDAL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkMaDat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkDal)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkRozdiel)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(119, 359, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1086, 564)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditRozdiel
        '
        Me.BTextEditRozdiel.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozdiel.Location = New System.Drawing.Point(214, 122)
        Me.BTextEditRozdiel.Name = "BTextEditRozdiel"
        Me.BTextEditRozdiel.NoUpAndDown = True
        Me.BTextEditRozdiel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditRozdiel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditRozdiel.Properties.DisplayFormat.FormatString = "{0: #,##0.00}"
        Me.BTextEditRozdiel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditRozdiel.Properties.ReadOnly = True
        Me.BTextEditRozdiel.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditRozdiel.StyleController = Me.BLayoutControl1
        Me.BTextEditRozdiel.TabIndex = 198
        Me.BTextEditRozdiel.TabStop = False
        '
        'BTextEditMaDAT
        '
        Me.BTextEditMaDAT.HodnotaAutomatickyPamatat = False
        Me.BTextEditMaDAT.Location = New System.Drawing.Point(214, 92)
        Me.BTextEditMaDAT.Name = "BTextEditMaDAT"
        Me.BTextEditMaDAT.NoUpAndDown = True
        Me.BTextEditMaDAT.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditMaDAT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditMaDAT.Properties.DisplayFormat.FormatString = "{0: #,##0.00}"
        Me.BTextEditMaDAT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMaDAT.Properties.ReadOnly = True
        Me.BTextEditMaDAT.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditMaDAT.StyleController = Me.BLayoutControl1
        Me.BTextEditMaDAT.TabIndex = 197
        Me.BTextEditMaDAT.TabStop = False
        '
        'BButtonEditEx1
        '
        Me.BButtonEditEx1.HodnotaAutomatickyPamatat = False
        Me.BButtonEditEx1.Location = New System.Drawing.Point(51, 71)
        Me.BButtonEditEx1.Name = "BButtonEditEx1"
        Me.BButtonEditEx1.NoUpAndDown = True
        Me.BButtonEditEx1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditEx1.Size = New System.Drawing.Size(97, 20)
        Me.BButtonEditEx1.StyleController = Me.BLayoutControl1
        Me.BButtonEditEx1.TabIndex = 196
        '
        'BTextEditNazUctu
        '
        Me.BTextEditNazUctu.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazUctu.Location = New System.Drawing.Point(8, 41)
        Me.BTextEditNazUctu.Name = "BTextEditNazUctu"
        Me.BTextEditNazUctu.NoUpAndDown = True
        Me.BTextEditNazUctu.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTextEditNazUctu.Properties.Appearance.Options.UseFont = True
        Me.BTextEditNazUctu.Properties.ReadOnly = True
        Me.BTextEditNazUctu.Size = New System.Drawing.Size(692, 20)
        Me.BTextEditNazUctu.StyleController = Me.BLayoutControl1
        Me.BTextEditNazUctu.TabIndex = 170
        Me.BTextEditNazUctu.TabStop = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(8, 193)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.Size = New System.Drawing.Size(140, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 168
        Me.BSimpleButton2.Text = "Tlač"
        '
        'BSimpleButtonPrepocet
        '
        Me.BSimpleButtonPrepocet.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocet.Image = CType(resources.GetObject("BSimpleButtonPrepocet.Image"), System.Drawing.Image)
        Me.BSimpleButtonPrepocet.Location = New System.Drawing.Point(8, 161)
        Me.BSimpleButtonPrepocet.Name = "BSimpleButtonPrepocet"
        Me.BSimpleButtonPrepocet.Size = New System.Drawing.Size(140, 22)
        Me.BSimpleButtonPrepocet.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocet.TabIndex = 167
        Me.BSimpleButtonPrepocet.Text = "Prepočítať"
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcHS.Location = New System.Drawing.Point(51, 101)
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcHS.Properties.NullText = "-"
        Me.BLookUpEditXpcHS.Size = New System.Drawing.Size(97, 20)
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.TabIndex = 9
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMena
        '
        Me.BLookUpEditXpcMena.EditValueObject = Nothing
        Me.BLookUpEditXpcMena.EnterMoveNextControl = True
        Me.BLookUpEditXpcMena.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcMena.Location = New System.Drawing.Point(51, 131)
        Me.BLookUpEditXpcMena.Name = "BLookUpEditXpcMena"
        Me.BLookUpEditXpcMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMena.NoUpAndDown = True
        Me.BLookUpEditXpcMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcMena.Properties.NullText = "-"
        Me.BLookUpEditXpcMena.Size = New System.Drawing.Size(97, 20)
        Me.BLookUpEditXpcMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMena.TabIndex = 9
        Me.BLookUpEditXpcMena.VypniTriBodkyTlacitka = True
        '
        'BTextEditDAL
        '
        Me.BTextEditDAL.HodnotaAutomatickyPamatat = False
        Me.BTextEditDAL.Location = New System.Drawing.Point(344, 92)
        Me.BTextEditDAL.Name = "BTextEditDAL"
        Me.BTextEditDAL.NoUpAndDown = True
        Me.BTextEditDAL.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDAL.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDAL.Properties.DisplayFormat.FormatString = "{0: #,##0.00}"
        Me.BTextEditDAL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditDAL.Properties.ReadOnly = True
        Me.BTextEditDAL.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditDAL.StyleController = Me.BLayoutControl1
        Me.BTextEditDAL.TabIndex = 197
        Me.BTextEditDAL.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupAll})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1086, 564)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupAll
        '
        Me.LayoutControlGroupAll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupTable})
        Me.LayoutControlGroupAll.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupAll.Name = "LayoutControlGroupAll"
        Me.LayoutControlGroupAll.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupAll.Size = New System.Drawing.Size(1086, 564)
        Me.LayoutControlGroupAll.TextVisible = False
        '
        'LayoutControlGroupTable
        '
        Me.LayoutControlGroupTable.GroupBordersVisible = False
        Me.LayoutControlGroupTable.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem34, Me.EmptySpaceItem19, Me.LayoutControlItem7, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem15, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem10, Me.EmptySpaceItem12, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.LayoutControlGroup5})
        Me.LayoutControlGroupTable.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTable.Name = "LayoutControlGroupTable"
        Me.LayoutControlGroupTable.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTable.Size = New System.Drawing.Size(1080, 558)
        Me.LayoutControlGroupTable.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(160, 63)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(266, 154)
        Me.LayoutControlGroup2.Text = "Za účet"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRozdiel
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem8.Text = "Rozdiel"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(38, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(150, 63)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 154)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditNazUctu
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(702, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BButtonEditEx1
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "Účet"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(38, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.AppearanceItemCaption.FontSizeDelta = 1
        Me.EmptySpaceItem19.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItem19.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 33)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(965, 33)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "Nadpis"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(38, 0)
        Me.EmptySpaceItem19.TextVisible = True
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItem7.CustomizationFormText = "Sklad"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "HS"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(38, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcMena
        Me.LayoutControlItem1.CustomizationFormText = "Sklad"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Mena"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(38, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonPrepocet
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem3.Size = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 217)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(965, 341)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(702, 33)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(263, 30)
        Me.EmptySpaceItem1.Text = "Celkom"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem4.Size = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(426, 63)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 154)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(965, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(115, 558)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditMaDAT
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "MÁ DAŤ"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(38, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDAL
        Me.LayoutControlItem6.CustomizationFormText = "MÁ DAŤ"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(130, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "DAL"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(38, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(130, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(130, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(260, 70)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditCelkMaDat
        '
        Me.BTextEditCelkMaDat.HodnotaAutomatickyPamatat = False
        Me.BTextEditCelkMaDat.Location = New System.Drawing.Point(490, 92)
        Me.BTextEditCelkMaDat.Name = "BTextEditCelkMaDat"
        Me.BTextEditCelkMaDat.NoUpAndDown = True
        Me.BTextEditCelkMaDat.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCelkMaDat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCelkMaDat.Properties.DisplayFormat.FormatString = "{0: #,##0.00}"
        Me.BTextEditCelkMaDat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCelkMaDat.Properties.ReadOnly = True
        Me.BTextEditCelkMaDat.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditCelkMaDat.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkMaDat.TabIndex = 197
        Me.BTextEditCelkMaDat.TabStop = False
        '
        'BTextEditCelkDal
        '
        Me.BTextEditCelkDal.HodnotaAutomatickyPamatat = False
        Me.BTextEditCelkDal.Location = New System.Drawing.Point(620, 92)
        Me.BTextEditCelkDal.Name = "BTextEditCelkDal"
        Me.BTextEditCelkDal.NoUpAndDown = True
        Me.BTextEditCelkDal.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCelkDal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCelkDal.Properties.DisplayFormat.FormatString = "{0: #,##0.00}"
        Me.BTextEditCelkDal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCelkDal.Properties.ReadOnly = True
        Me.BTextEditCelkDal.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditCelkDal.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkDal.TabIndex = 197
        Me.BTextEditCelkDal.TabStop = False
        '
        'BTextEditCelkRozdiel
        '
        Me.BTextEditCelkRozdiel.HodnotaAutomatickyPamatat = False
        Me.BTextEditCelkRozdiel.Location = New System.Drawing.Point(490, 122)
        Me.BTextEditCelkRozdiel.Name = "BTextEditCelkRozdiel"
        Me.BTextEditCelkRozdiel.NoUpAndDown = True
        Me.BTextEditCelkRozdiel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCelkRozdiel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCelkRozdiel.Properties.DisplayFormat.FormatString = "{0: #,##0.00}"
        Me.BTextEditCelkRozdiel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCelkRozdiel.Properties.ReadOnly = True
        Me.BTextEditCelkRozdiel.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditCelkRozdiel.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkRozdiel.TabIndex = 198
        Me.BTextEditCelkRozdiel.TabStop = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Za účet"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(436, 63)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(266, 154)
        Me.LayoutControlGroup5.Text = "Celkom za denník"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(260, 70)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditCelkMaDat
        Me.LayoutControlItem12.CustomizationFormText = "MÁ DAŤ"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "MÁ DAŤ"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(38, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditCelkDal
        Me.LayoutControlItem13.CustomizationFormText = "MÁ DAŤ"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(130, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "DAL"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(38, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditCelkRozdiel
        Me.LayoutControlItem14.CustomizationFormText = "Rozdiel"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Rozdiel"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(38, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(130, 30)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(130, 30)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(702, 63)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(263, 154)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelHlavnaObraNaUctoch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelHlavnaObraNaUctoch"
        Me.Size = New System.Drawing.Size(1086, 564)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMaDAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditEx1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazUctu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkMaDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkDal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupAll As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupTable As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPrepocet As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazUctu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditEx1 As ObneDor.Fw.Win.bButtonEditEx
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMaDAT As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDAL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditRozdiel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCelkMaDat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCelkDal As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCelkRozdiel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
