<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parProImportDocuX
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parProImportDocuX))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditPriecinokPDL = New ObneDor.Fw.Win.bButtonEditPriecinok()
        Me.BCheckEditNeimportDuplicitne = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkDocuxPripojitPDF = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkDocuxNazvyKarietNaPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkDocuxVytvaratDosleFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditIntervalAutoScan = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpEditUzivatel = New ObneDor.Fw.Win.bLookUpEdit()
        Me.chkAutomatika = New ObneDor.Fw.Win.bCheckEdit()
        Me.txtAdresarDocuxFD = New ObneDor.Fw.Win.bButtonEditPriecinok()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.txtAdresarDocuxPDF = New ObneDor.Fw.Win.bButtonEditPriecinok()
        Me.chkDocuxVytvaratPrijateDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkDocuxDosleDlVybavitObj = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDocuxVytvaratDosleFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDocuxVytvaratDosleFaktury1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditPriecinokPDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeimportDuplicitne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDocuxPripojitPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDocuxNazvyKarietNaPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDocuxVytvaratDosleFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditIntervalAutoScan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutomatika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresarDocuxFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresarDocuxPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDocuxVytvaratPrijateDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDocuxDosleDlVybavitObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDocuxVytvaratDosleFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDocuxVytvaratDosleFaktury1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPriecinokPDL)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeimportDuplicitne)
        Me.BLayoutControl1.Controls.Add(Me.chkDocuxPripojitPDF)
        Me.BLayoutControl1.Controls.Add(Me.chkDocuxNazvyKarietNaPolozky)
        Me.BLayoutControl1.Controls.Add(Me.chkDocuxVytvaratDosleFA)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditIntervalAutoScan)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.chkAutomatika)
        Me.BLayoutControl1.Controls.Add(Me.txtAdresarDocuxFD)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.txtAdresarDocuxPDF)
        Me.BLayoutControl1.Controls.Add(Me.chkDocuxVytvaratPrijateDL)
        Me.BLayoutControl1.Controls.Add(Me.chkDocuxDosleDlVybavitObj)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(685, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BButtonEditPriecinokPDL
        '
        Me.BButtonEditPriecinokPDL.EnterIndex = 0
        Me.BButtonEditPriecinokPDL.EnterStop = False
        Me.BButtonEditPriecinokPDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditPriecinokPDL, "BButtonEditPriecinokPDL")
        Me.BButtonEditPriecinokPDL.Name = "BButtonEditPriecinokPDL"
        Me.BButtonEditPriecinokPDL.NoUpAndDown = True
        Me.BButtonEditPriecinokPDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditPriecinokPDL.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeimportDuplicitne
        '
        Me.BCheckEditNeimportDuplicitne.EnterIndex = 0
        Me.BCheckEditNeimportDuplicitne.EnterStop = False
        Me.BCheckEditNeimportDuplicitne.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditNeimportDuplicitne, "BCheckEditNeimportDuplicitne")
        Me.BCheckEditNeimportDuplicitne.Name = "BCheckEditNeimportDuplicitne"
        Me.BCheckEditNeimportDuplicitne.Properties.Caption = resources.GetString("BCheckEditNeimportDuplicitne.Properties.Caption")
        Me.BCheckEditNeimportDuplicitne.StyleController = Me.BLayoutControl1
        '
        'chkDocuxPripojitPDF
        '
        Me.chkDocuxPripojitPDF.EnterIndex = 0
        Me.chkDocuxPripojitPDF.EnterMoveNextControl = True
        Me.chkDocuxPripojitPDF.EnterStop = False
        Me.chkDocuxPripojitPDF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkDocuxPripojitPDF, "chkDocuxPripojitPDF")
        Me.chkDocuxPripojitPDF.Name = "chkDocuxPripojitPDF"
        Me.chkDocuxPripojitPDF.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkDocuxPripojitPDF.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkDocuxPripojitPDF.Properties.Caption = resources.GetString("chkDocuxPripojitPDF.Properties.Caption")
        Me.chkDocuxPripojitPDF.StyleController = Me.BLayoutControl1
        '
        'chkDocuxNazvyKarietNaPolozky
        '
        Me.chkDocuxNazvyKarietNaPolozky.EnterIndex = 0
        Me.chkDocuxNazvyKarietNaPolozky.EnterMoveNextControl = True
        Me.chkDocuxNazvyKarietNaPolozky.EnterStop = False
        Me.chkDocuxNazvyKarietNaPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkDocuxNazvyKarietNaPolozky, "chkDocuxNazvyKarietNaPolozky")
        Me.chkDocuxNazvyKarietNaPolozky.Name = "chkDocuxNazvyKarietNaPolozky"
        Me.chkDocuxNazvyKarietNaPolozky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkDocuxNazvyKarietNaPolozky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkDocuxNazvyKarietNaPolozky.Properties.Caption = resources.GetString("chkDocuxNazvyKarietNaPolozky.Properties.Caption")
        Me.chkDocuxNazvyKarietNaPolozky.StyleController = Me.BLayoutControl1
        '
        'chkDocuxVytvaratDosleFA
        '
        Me.chkDocuxVytvaratDosleFA.EnterIndex = 0
        Me.chkDocuxVytvaratDosleFA.EnterMoveNextControl = True
        Me.chkDocuxVytvaratDosleFA.EnterStop = False
        Me.chkDocuxVytvaratDosleFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkDocuxVytvaratDosleFA, "chkDocuxVytvaratDosleFA")
        Me.chkDocuxVytvaratDosleFA.Name = "chkDocuxVytvaratDosleFA"
        Me.chkDocuxVytvaratDosleFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkDocuxVytvaratDosleFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkDocuxVytvaratDosleFA.Properties.Caption = resources.GetString("chkDocuxVytvaratDosleFA.Properties.Caption")
        Me.chkDocuxVytvaratDosleFA.StyleController = Me.BLayoutControl1
        '
        'BSpinEditIntervalAutoScan
        '
        resources.ApplyResources(Me.BSpinEditIntervalAutoScan, "BSpinEditIntervalAutoScan")
        Me.BSpinEditIntervalAutoScan.Name = "BSpinEditIntervalAutoScan"
        Me.BSpinEditIntervalAutoScan.NoUpAndDown = True
        Me.BSpinEditIntervalAutoScan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditIntervalAutoScan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditIntervalAutoScan.Properties.IsFloatValue = False
        Me.BSpinEditIntervalAutoScan.Properties.MaskSettings.Set("mask", "N00")
        Me.BSpinEditIntervalAutoScan.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.BSpinEditIntervalAutoScan.Properties.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BSpinEditIntervalAutoScan.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUzivatel
        '
        Me.BLookUpEditUzivatel.DajLenPrezeranie = False
        Me.BLookUpEditUzivatel.EditValueObject = Nothing
        Me.BLookUpEditUzivatel.EnterIndex = 0
        Me.BLookUpEditUzivatel.EnterMoveNextControl = True
        Me.BLookUpEditUzivatel.EnterStop = False
        Me.BLookUpEditUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUzivatel, "BLookUpEditUzivatel")
        Me.BLookUpEditUzivatel.Name = "BLookUpEditUzivatel"
        Me.BLookUpEditUzivatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUzivatel.NoUpAndDown = True
        Me.BLookUpEditUzivatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUzivatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUzivatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUzivatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditUzivatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUzivatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUzivatel.Properties.NullText = resources.GetString("BLookUpEditUzivatel.Properties.NullText")
        Me.BLookUpEditUzivatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUzivatel.VypniTriBodkyTlacitka = False
        '
        'chkAutomatika
        '
        Me.chkAutomatika.EnterIndex = 0
        Me.chkAutomatika.EnterMoveNextControl = True
        Me.chkAutomatika.EnterStop = False
        Me.chkAutomatika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkAutomatika, "chkAutomatika")
        Me.chkAutomatika.Name = "chkAutomatika"
        Me.chkAutomatika.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkAutomatika.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkAutomatika.Properties.Caption = resources.GetString("chkAutomatika.Properties.Caption")
        Me.chkAutomatika.StyleController = Me.BLayoutControl1
        '
        'txtAdresarDocuxFD
        '
        Me.txtAdresarDocuxFD.EnterIndex = 0
        Me.txtAdresarDocuxFD.EnterMoveNextControl = True
        Me.txtAdresarDocuxFD.EnterStop = False
        Me.txtAdresarDocuxFD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtAdresarDocuxFD, "txtAdresarDocuxFD")
        Me.txtAdresarDocuxFD.Name = "txtAdresarDocuxFD"
        Me.txtAdresarDocuxFD.NoUpAndDown = True
        Me.txtAdresarDocuxFD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtAdresarDocuxFD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtAdresarDocuxFD.StyleController = Me.BLayoutControl1
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'txtAdresarDocuxPDF
        '
        Me.txtAdresarDocuxPDF.EnterIndex = 0
        Me.txtAdresarDocuxPDF.EnterMoveNextControl = True
        Me.txtAdresarDocuxPDF.EnterStop = False
        Me.txtAdresarDocuxPDF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtAdresarDocuxPDF, "txtAdresarDocuxPDF")
        Me.txtAdresarDocuxPDF.Name = "txtAdresarDocuxPDF"
        Me.txtAdresarDocuxPDF.NoUpAndDown = True
        Me.txtAdresarDocuxPDF.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtAdresarDocuxPDF.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtAdresarDocuxPDF.StyleController = Me.BLayoutControl1
        '
        'chkDocuxVytvaratPrijateDL
        '
        Me.chkDocuxVytvaratPrijateDL.EnterIndex = 0
        Me.chkDocuxVytvaratPrijateDL.EnterMoveNextControl = True
        Me.chkDocuxVytvaratPrijateDL.EnterStop = False
        Me.chkDocuxVytvaratPrijateDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkDocuxVytvaratPrijateDL, "chkDocuxVytvaratPrijateDL")
        Me.chkDocuxVytvaratPrijateDL.Name = "chkDocuxVytvaratPrijateDL"
        Me.chkDocuxVytvaratPrijateDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkDocuxVytvaratPrijateDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkDocuxVytvaratPrijateDL.Properties.Caption = resources.GetString("chkDocuxVytvaratPrijateDL.Properties.Caption")
        Me.chkDocuxVytvaratPrijateDL.StyleController = Me.BLayoutControl1
        '
        'chkDocuxDosleDlVybavitObj
        '
        Me.chkDocuxDosleDlVybavitObj.EnterIndex = 0
        Me.chkDocuxDosleDlVybavitObj.EnterMoveNextControl = True
        Me.chkDocuxDosleDlVybavitObj.EnterStop = False
        Me.chkDocuxDosleDlVybavitObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkDocuxDosleDlVybavitObj, "chkDocuxDosleDlVybavitObj")
        Me.chkDocuxDosleDlVybavitObj.Name = "chkDocuxDosleDlVybavitObj"
        Me.chkDocuxDosleDlVybavitObj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkDocuxDosleDlVybavitObj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkDocuxDosleDlVybavitObj.Properties.Caption = resources.GetString("chkDocuxNazvyKarietNaPolozky1.Properties.Caption")
        Me.chkDocuxDosleDlVybavitObj.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.layDocuxVytvaratDosleFaktury, Me.LayoutControlItem3, Me.BLayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.BLayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.BLayoutControlItem4, Me.layDocuxVytvaratDosleFaktury1, Me.BLayoutControlItem5, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(542, 469)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtAdresarDocuxFD
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 159)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(542, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'layDocuxVytvaratDosleFaktury
        '
        Me.layDocuxVytvaratDosleFaktury.Control = Me.chkDocuxVytvaratDosleFA
        resources.ApplyResources(Me.layDocuxVytvaratDosleFaktury, "layDocuxVytvaratDosleFaktury")
        Me.layDocuxVytvaratDosleFaktury.Location = New System.Drawing.Point(0, 129)
        Me.layDocuxVytvaratDosleFaktury.Name = "layDocuxVytvaratDosleFaktury"
        Me.layDocuxVytvaratDosleFaktury.Size = New System.Drawing.Size(542, 30)
        Me.layDocuxVytvaratDosleFaktury.TextSize = New System.Drawing.Size(0, 0)
        Me.layDocuxVytvaratDosleFaktury.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkAutomatika
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(542, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSpinEditIntervalAutoScan
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(258, 30)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(258, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(542, 30)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(188, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditUzivatel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(298, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(542, 30)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(283, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 39)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(30, 39)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(542, 39)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.chkDocuxPripojitPDF
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 359)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(542, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 349)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(542, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtAdresarDocuxPDF
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 389)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(542, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 419)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(542, 50)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNeimportDuplicitne
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 189)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(542, 30)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'layDocuxVytvaratDosleFaktury1
        '
        Me.layDocuxVytvaratDosleFaktury1.Control = Me.chkDocuxVytvaratPrijateDL
        resources.ApplyResources(Me.layDocuxVytvaratDosleFaktury1, "layDocuxVytvaratDosleFaktury1")
        Me.layDocuxVytvaratDosleFaktury1.Location = New System.Drawing.Point(0, 229)
        Me.layDocuxVytvaratDosleFaktury1.Name = "layDocuxVytvaratDosleFaktury1"
        Me.layDocuxVytvaratDosleFaktury1.Size = New System.Drawing.Size(542, 30)
        Me.layDocuxVytvaratDosleFaktury1.TextSize = New System.Drawing.Size(0, 0)
        Me.layDocuxVytvaratDosleFaktury1.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BButtonEditPriecinokPDL
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 259)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(542, 30)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 219)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(542, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.chkDocuxNazvyKarietNaPolozky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 319)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(542, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.chkDocuxDosleDlVybavitObj
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 289)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(542, 30)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'parProImportDocuX
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parProImportDocuX"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditPriecinokPDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeimportDuplicitne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDocuxPripojitPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDocuxNazvyKarietNaPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDocuxVytvaratDosleFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditIntervalAutoScan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutomatika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresarDocuxFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresarDocuxPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDocuxVytvaratPrijateDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDocuxDosleDlVybavitObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDocuxVytvaratDosleFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDocuxVytvaratDosleFaktury1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents txtAdresarDocuxFD As Fw.Win.bButtonEditPriecinok
    Friend WithEvents chkAutomatika As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUzivatel As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditIntervalAutoScan As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkDocuxVytvaratDosleFA As Fw.Win.bCheckEdit
    Friend WithEvents layDocuxVytvaratDosleFaktury As Fw.Win.bLayoutControlItem
    Friend WithEvents chkDocuxNazvyKarietNaPolozky As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkDocuxPripojitPDF As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtAdresarDocuxPDF As Fw.Win.bButtonEditPriecinok
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeimportDuplicitne As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkDocuxVytvaratPrijateDL As Fw.Win.bCheckEdit
    Friend WithEvents layDocuxVytvaratDosleFaktury1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BButtonEditPriecinokPDL As Fw.Win.bButtonEditPriecinok
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkDocuxDosleDlVybavitObj As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
End Class
