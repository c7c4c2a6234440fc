<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicNOAS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicNOAS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditBRILETOR = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZapozicky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModVyroba = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModVarianty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCalcEditPocet = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditLimit = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditFENREVELModFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditViacSkladPozicie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozvozy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrepravy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModVyrobaRozsirena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDORRATIX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVytazovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditParametre = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTrvaleOBJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton11 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditBRILETOR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapozicky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModVyroba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModVarianty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditViacSkladPozicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozvozy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModVyrobaRozsirena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDORRATIX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytazovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditParametre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTrvaleOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditBRILETOR)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapozicky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModSarze)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModVyroba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModVarianty)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocet)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLimit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModFaktury)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditViacSkladPozicie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozvozy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepravy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModVyrobaRozsirena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDORRATIX)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVytazovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditParametre)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTrvaleOBJ)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton11)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(567, 42, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditBRILETOR
        '
        Me.BCheckEditBRILETOR.EnterIndex = 0
        Me.BCheckEditBRILETOR.EnterStop = False
        Me.BCheckEditBRILETOR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBRILETOR, "BCheckEditBRILETOR")
        Me.BCheckEditBRILETOR.Name = "BCheckEditBRILETOR"
        Me.BCheckEditBRILETOR.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditBRILETOR.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZapozicky
        '
        Me.BCheckEditZapozicky.EnterIndex = 0
        Me.BCheckEditZapozicky.EnterStop = False
        Me.BCheckEditZapozicky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapozicky, "BCheckEditZapozicky")
        Me.BCheckEditZapozicky.Name = "BCheckEditZapozicky"
        Me.BCheckEditZapozicky.Properties.Caption = resources.GetString("BCheckEditZapozicky.Properties.Caption")
        Me.BCheckEditZapozicky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModSarze
        '
        Me.BCheckEditFENREVELModSarze.EnterIndex = 0
        Me.BCheckEditFENREVELModSarze.EnterStop = False
        Me.BCheckEditFENREVELModSarze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModSarze, "BCheckEditFENREVELModSarze")
        Me.BCheckEditFENREVELModSarze.Name = "BCheckEditFENREVELModSarze"
        Me.BCheckEditFENREVELModSarze.Properties.Caption = resources.GetString("BCheckEditFENREVELModSarze.Properties.Caption")
        Me.BCheckEditFENREVELModSarze.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModVyroba
        '
        Me.BCheckEditFENREVELModVyroba.EnterIndex = 0
        Me.BCheckEditFENREVELModVyroba.EnterStop = False
        Me.BCheckEditFENREVELModVyroba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModVyroba, "BCheckEditFENREVELModVyroba")
        Me.BCheckEditFENREVELModVyroba.Name = "BCheckEditFENREVELModVyroba"
        Me.BCheckEditFENREVELModVyroba.Properties.Caption = resources.GetString("BCheckEditFENREVELModVyroba.Properties.Caption")
        Me.BCheckEditFENREVELModVyroba.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModVarianty
        '
        Me.BCheckEditFENREVELModVarianty.EnterIndex = 0
        Me.BCheckEditFENREVELModVarianty.EnterMoveNextControl = True
        Me.BCheckEditFENREVELModVarianty.EnterStop = False
        Me.BCheckEditFENREVELModVarianty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModVarianty, "BCheckEditFENREVELModVarianty")
        Me.BCheckEditFENREVELModVarianty.Name = "BCheckEditFENREVELModVarianty"
        Me.BCheckEditFENREVELModVarianty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFENREVELModVarianty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFENREVELModVarianty.Properties.Caption = resources.GetString("BCheckEditFENREVELModVarianty.Properties.Caption")
        Me.BCheckEditFENREVELModVarianty.StyleController = Me.BLayoutControl1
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
        'BCheckEditFENREVELModFaktury
        '
        resources.ApplyResources(Me.BCheckEditFENREVELModFaktury, "BCheckEditFENREVELModFaktury")
        Me.BCheckEditFENREVELModFaktury.EnterIndex = 0
        Me.BCheckEditFENREVELModFaktury.EnterMoveNextControl = True
        Me.BCheckEditFENREVELModFaktury.EnterStop = False
        Me.BCheckEditFENREVELModFaktury.HodnotaAutomatickyPamatat = False
        Me.BCheckEditFENREVELModFaktury.Name = "BCheckEditFENREVELModFaktury"
        Me.BCheckEditFENREVELModFaktury.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFENREVELModFaktury.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFENREVELModFaktury.Properties.Caption = resources.GetString("BCheckEditFENREVELModFaktury.Properties.Caption")
        Me.BCheckEditFENREVELModFaktury.StyleController = Me.BLayoutControl1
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
        'BCheckEditViacSkladPozicie
        '
        Me.BCheckEditViacSkladPozicie.EnterIndex = 0
        Me.BCheckEditViacSkladPozicie.EnterStop = False
        Me.BCheckEditViacSkladPozicie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditViacSkladPozicie, "BCheckEditViacSkladPozicie")
        Me.BCheckEditViacSkladPozicie.Name = "BCheckEditViacSkladPozicie"
        Me.BCheckEditViacSkladPozicie.Properties.Caption = resources.GetString("BCheckEditViacSkladPozicie.Properties.Caption")
        Me.BCheckEditViacSkladPozicie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRozvozy
        '
        Me.BCheckEditRozvozy.EnterIndex = 0
        Me.BCheckEditRozvozy.EnterStop = False
        Me.BCheckEditRozvozy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozvozy, "BCheckEditRozvozy")
        Me.BCheckEditRozvozy.Name = "BCheckEditRozvozy"
        Me.BCheckEditRozvozy.Properties.Caption = resources.GetString("BCheckEditRozvozy.Properties.Caption")
        Me.BCheckEditRozvozy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrepravy
        '
        Me.BCheckEditPrepravy.EnterIndex = 0
        Me.BCheckEditPrepravy.EnterStop = False
        Me.BCheckEditPrepravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrepravy, "BCheckEditPrepravy")
        Me.BCheckEditPrepravy.Name = "BCheckEditPrepravy"
        Me.BCheckEditPrepravy.Properties.Caption = resources.GetString("BCheckEditPrepravy.Properties.Caption")
        Me.BCheckEditPrepravy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModVyrobaRozsirena
        '
        Me.BCheckEditFENREVELModVyrobaRozsirena.EnterIndex = 0
        Me.BCheckEditFENREVELModVyrobaRozsirena.EnterStop = False
        Me.BCheckEditFENREVELModVyrobaRozsirena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModVyrobaRozsirena, "BCheckEditFENREVELModVyrobaRozsirena")
        Me.BCheckEditFENREVELModVyrobaRozsirena.Name = "BCheckEditFENREVELModVyrobaRozsirena"
        Me.BCheckEditFENREVELModVyrobaRozsirena.Properties.Caption = resources.GetString("BCheckEditFENREVELModVyrobaRozsirena.Properties.Caption")
        Me.BCheckEditFENREVELModVyrobaRozsirena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDORRATIX
        '
        Me.BCheckEditDORRATIX.EnterIndex = 0
        Me.BCheckEditDORRATIX.EnterStop = False
        Me.BCheckEditDORRATIX.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDORRATIX, "BCheckEditDORRATIX")
        Me.BCheckEditDORRATIX.Name = "BCheckEditDORRATIX"
        Me.BCheckEditDORRATIX.Properties.Caption = resources.GetString("BCheckEditDORRATIX.Properties.Caption")
        Me.BCheckEditDORRATIX.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVytazovanie
        '
        Me.BCheckEditVytazovanie.EnterIndex = 0
        Me.BCheckEditVytazovanie.EnterStop = False
        Me.BCheckEditVytazovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVytazovanie, "BCheckEditVytazovanie")
        Me.BCheckEditVytazovanie.Name = "BCheckEditVytazovanie"
        Me.BCheckEditVytazovanie.Properties.Caption = resources.GetString("BCheckEditVytazovanie.Properties.Caption")
        Me.BCheckEditVytazovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditParametre
        '
        Me.BCheckEditParametre.EnterIndex = 0
        Me.BCheckEditParametre.EnterStop = False
        Me.BCheckEditParametre.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditParametre, "BCheckEditParametre")
        Me.BCheckEditParametre.Name = "BCheckEditParametre"
        Me.BCheckEditParametre.Properties.Caption = resources.GetString("BCheckEditParametre.Properties.Caption")
        Me.BCheckEditParametre.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTrvaleOBJ
        '
        Me.BCheckEditTrvaleOBJ.EnterIndex = 0
        Me.BCheckEditTrvaleOBJ.EnterStop = False
        Me.BCheckEditTrvaleOBJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTrvaleOBJ, "BCheckEditTrvaleOBJ")
        Me.BCheckEditTrvaleOBJ.Name = "BCheckEditTrvaleOBJ"
        Me.BCheckEditTrvaleOBJ.Properties.Caption = resources.GetString("BCheckEditTrvaleOBJ.Properties.Caption")
        Me.BCheckEditTrvaleOBJ.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton11
        '
        Me.BSimpleButton11.EnterIndex = 0
        Me.BSimpleButton11.EnterMoveNextControl = False
        Me.BSimpleButton11.EnterStop = False
        Me.BSimpleButton11.ImageOptions.Image = My.Resources.Resources.backward_16x16
        resources.ApplyResources(Me.BSimpleButton11, "BSimpleButton11")
        Me.BSimpleButton11.Name = "BSimpleButton11"
        Me.BSimpleButton11.PaintDisabledAsEnabled = False
        Me.BSimpleButton11.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem7, Me.BLayoutControlItem9, Me.BLayoutControlItem1, Me.BLayoutControlItem8, Me.BLayoutControlItem6, Me.BLayoutControlItem10})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 504)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditFENREVELModFaktury
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditLimit
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(124, 42)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(158, 30)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(282, 42)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(238, 420)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditFENREVELModVarianty
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 132)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 462)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(520, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(233, 472)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(287, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditFENREVELModSarze
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditFENREVELModVyroba
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPocet
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(158, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(239, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditFENREVELModVyrobaRozsirena
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 312)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLinkLabel1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 472)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(233, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditViacSkladPozicie
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditPrepravy
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditRozvozy
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 222)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditDORRATIX
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 102)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditParametre
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 252)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BSimpleButton11
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(397, 0)
        Me.BLayoutControlItem9.MaxSize = New System.Drawing.Size(123, 32)
        Me.BLayoutControlItem9.MinSize = New System.Drawing.Size(123, 32)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(123, 32)
        Me.BLayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZapozicky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 342)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditTrvaleOBJ
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 372)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditVytazovanie
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 432)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditBRILETOR
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 402)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(282, 30)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'parLicNOAS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicNOAS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditBRILETOR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapozicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModVyroba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModVarianty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditViacSkladPozicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozvozy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModVyrobaRozsirena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDORRATIX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytazovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditParametre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTrvaleOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditFENREVELModFaktury As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditLimit As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocet As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLinkLabel1 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFENREVELModVarianty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditFENREVELModVyroba As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFENREVELModSarze As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZapozicky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditViacSkladPozicie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozvozy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrepravy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFENREVELModVyrobaRozsirena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDORRATIX As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVytazovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditParametre As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTrvaleOBJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton11 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditBRILETOR As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
End Class
