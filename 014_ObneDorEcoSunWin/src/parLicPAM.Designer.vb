<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicPAM
    Inherits ObneDor.EcoSun.Win._parEcoSun


    'Form esgmtʹsent uvolň tečn?reference sp o zkasn
    '                                                                                     [ch]mt.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Vyžadova je n?p?tomnosť tvorbu konštruktovä p?novogo komponent z tvorbu d?t 
    'Mo?no modifiků je n? použ tvorbu nav?rča p?novogo komponent z tvorbu d?t.
    'Nem r tvorbe n? použ tvorbu p?novogo komponent z tvorbu d?t v editoroch n?g konštruktov.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicPAM))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPamModDochadzky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCalcEditPocet = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditLicencia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditLimit = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditPamModPracPomery = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditPamModFinPrispStrava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPamModDochadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPamModPracPomery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPamModFinPrispStrava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPamModFinPrispStrava)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPamModDochadzky)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLicencia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLimit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPamModPracPomery)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditPamModDochadzky
        '
        Me.BCheckEditPamModDochadzky.EnterIndex = 0
        Me.BCheckEditPamModDochadzky.EnterMoveNextControl = True
        Me.BCheckEditPamModDochadzky.EnterStop = False
        Me.BCheckEditPamModDochadzky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPamModDochadzky, "BCheckEditPamModDochadzky")
        Me.BCheckEditPamModDochadzky.Name = "BCheckEditPamModDochadzky"
        Me.BCheckEditPamModDochadzky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPamModDochadzky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPamModDochadzky.Properties.Caption = resources.GetString("BCheckEditPamModDochadzky.Properties.Caption")
        Me.BCheckEditPamModDochadzky.StyleController = Me.BLayoutControl1
        '
        'BLinkLabel1
        '
        Me.BLinkLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabel1, "BLinkLabel1")
        Me.BLinkLabel1.Name = "BLinkLabel1"
        '
        'BCalcEditPocet
        '
        resources.ApplyResources(Me.BCalcEditPocet, "BCalcEditPocet")
        Me.BCalcEditPocet.EnterMoveNextControl = True
        Me.BCalcEditPocet.Name = "BCalcEditPocet"
        Me.BCalcEditPocet.NoUpAndDown = True
        Me.BCalcEditPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocet.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.BCalcEditPocet.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BCalcEditPocet.StyleController = Me.BLayoutControl1
        '
        'BTextEditLicencia
        '
        Me.BTextEditLicencia.EnterIndex = 0
        Me.BTextEditLicencia.EnterMoveNextControl = True
        Me.BTextEditLicencia.EnterStop = False
        Me.BTextEditLicencia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLicencia, "BTextEditLicencia")
        Me.BTextEditLicencia.Name = "BTextEditLicencia"
        Me.BTextEditLicencia.NoUpAndDown = True
        Me.BTextEditLicencia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditLicencia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditLicencia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditLicencia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditLicencia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLicencia.Properties.ReadOnly = True
        Me.BTextEditLicencia.ReadOnlyKeepNormalColors = True
        Me.BTextEditLicencia.StyleController = Me.BLayoutControl1
        Me.BTextEditLicencia.TabStop = False
        '
        'BCalcEditLimit
        '
        resources.ApplyResources(Me.BCalcEditLimit, "BCalcEditLimit")
        Me.BCalcEditLimit.EnterIndex = 0
        Me.BCalcEditLimit.EnterMoveNextControl = True
        Me.BCalcEditLimit.EnterStop = False
        Me.BCalcEditLimit.HodnotaAutomatickyPamatat = False
        Me.BCalcEditLimit.Name = "BCalcEditLimit"
        Me.BCalcEditLimit.NoUpAndDown = True
        Me.BCalcEditLimit.Properties.ReadOnly = True
        Me.BCalcEditLimit.ReadOnlyKeepNormalColors = True
        Me.BCalcEditLimit.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPamModPracPomery
        '
        Me.BCheckEditPamModPracPomery.EnterIndex = 0
        Me.BCheckEditPamModPracPomery.EnterMoveNextControl = True
        Me.BCheckEditPamModPracPomery.EnterStop = False
        Me.BCheckEditPamModPracPomery.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPamModPracPomery, "BCheckEditPamModPracPomery")
        Me.BCheckEditPamModPracPomery.Name = "BCheckEditPamModPracPomery"
        Me.BCheckEditPamModPracPomery.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPamModPracPomery.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPamModPracPomery.Properties.Caption = resources.GetString("BCheckEditPamModPracPomery.Properties.Caption")
        Me.BCheckEditPamModPracPomery.StyleController = Me.BLayoutControl1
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem18})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 38)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditLicencia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(270, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPocet
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(270, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(428, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(53, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(481, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditPamModPracPomery
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 61)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(117, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditLimit
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(117, 61)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(158, 30)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(275, 61)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(245, 90)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditPamModDochadzky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(275, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLinkLabel1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 290)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(520, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 151)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(520, 139)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 38)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 23)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditPamModFinPrispStrava
        '
        Me.BCheckEditPamModFinPrispStrava.EnterIndex = 0
        Me.BCheckEditPamModFinPrispStrava.EnterStop = False
        Me.BCheckEditPamModFinPrispStrava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPamModFinPrispStrava, "BCheckEditPamModFinPrispStrava")
        Me.BCheckEditPamModFinPrispStrava.Name = "BCheckEditPamModFinPrispStrava"
        Me.BCheckEditPamModFinPrispStrava.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditPamModFinPrispStrava.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPamModFinPrispStrava
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 121)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(275, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parLicPAM
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicPAM"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPamModDochadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPamModPracPomery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPamModFinPrispStrava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditPamModPracPomery As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditLimit As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLicencia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPocet As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLinkLabel1 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPamModDochadzky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPamModFinPrispStrava As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
