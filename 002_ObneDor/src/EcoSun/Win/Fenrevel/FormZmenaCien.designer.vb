Namespace EcoSun.Win.Fenrevel
Partial Class FormZmenaCien
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormZmenaCien))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNakCennik = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckedComboBoxEditTovarSkupiny = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditNaZakladeCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditZaokruhlovanie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxEditOrganizacia = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCalcEditPrirazka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditCenaNakup = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTypZmeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditCena8 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena7 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena6 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena5 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditPlatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BLabelControlMark = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditValue = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditZmenaPrirazky = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPlatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupCeny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPrirazkaZmena = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPrirazkaHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPrirazkaText = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemZaokruhlovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNaZakladeCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNC = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNakCennik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTovarSkupiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditNaZakladeCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZaokruhlovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypZmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZmenaPrirazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrirazkaZmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrirazkaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrirazkaText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZaokruhlovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNaZakladeCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNakCennik)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTovarSkupiny)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditNaZakladeCeny)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZaokruhlovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrirazka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCenaNakup)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypZmeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena8)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena7)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena6)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena5)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCena1)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepocitaj)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlMark)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditValue)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZmenaPrirazky)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 104, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'BTextEditNakCennik
        '
        Me.BTextEditNakCennik.EnterIndex = 0
        Me.BTextEditNakCennik.EnterStop = False
        Me.BTextEditNakCennik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNakCennik, "BTextEditNakCennik")
        Me.BTextEditNakCennik.Name = "BTextEditNakCennik"
        Me.BTextEditNakCennik.NoUpAndDown = True
        Me.BTextEditNakCennik.ReadOnlyKeepNormalColors = True
        Me.BTextEditNakCennik.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditTovarSkupiny
        '
        Me.BCheckedComboBoxEditTovarSkupiny.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTovarSkupiny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditTovarSkupiny, "BCheckedComboBoxEditTovarSkupiny")
        Me.BCheckedComboBoxEditTovarSkupiny.Name = "BCheckedComboBoxEditTovarSkupiny"
        Me.BCheckedComboBoxEditTovarSkupiny.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTovarSkupiny.NoUpAndDown = False
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTovarSkupiny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.NullText = resources.GetString("BCheckedComboBoxEditTovarSkupiny.Properties.NullText")
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTovarSkupiny.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTovarSkupiny.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditNaZakladeCeny
        '
        Me.BImageComboBoxEditNaZakladeCeny.EnterIndex = 0
        Me.BImageComboBoxEditNaZakladeCeny.EnterStop = False
        Me.BImageComboBoxEditNaZakladeCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditNaZakladeCeny, "BImageComboBoxEditNaZakladeCeny")
        Me.BImageComboBoxEditNaZakladeCeny.Name = "BImageComboBoxEditNaZakladeCeny"
        Me.BImageComboBoxEditNaZakladeCeny.NoUpAndDown = True
        Me.BImageComboBoxEditNaZakladeCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditNaZakladeCeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditNaZakladeCeny.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZaokruhlovanie
        '
        Me.BImageComboBoxEditZaokruhlovanie.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlovanie.EnterStop = False
        Me.BImageComboBoxEditZaokruhlovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlovanie, "BImageComboBoxEditZaokruhlovanie")
        Me.BImageComboBoxEditZaokruhlovanie.Name = "BImageComboBoxEditZaokruhlovanie"
        Me.BImageComboBoxEditZaokruhlovanie.NoUpAndDown = True
        Me.BImageComboBoxEditZaokruhlovanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlovanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditOrganizacia
        '
        Me.BCheckedComboBoxEditOrganizacia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOrganizacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditOrganizacia, "BCheckedComboBoxEditOrganizacia")
        Me.BCheckedComboBoxEditOrganizacia.Name = "BCheckedComboBoxEditOrganizacia"
        Me.BCheckedComboBoxEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOrganizacia.NoUpAndDown = False
        Me.BCheckedComboBoxEditOrganizacia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOrganizacia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditOrganizacia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOrganizacia.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPrirazka
        '
        Me.BCalcEditPrirazka.EnterIndex = 0
        Me.BCalcEditPrirazka.EnterStop = False
        Me.BCalcEditPrirazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrirazka, "BCalcEditPrirazka")
        Me.BCalcEditPrirazka.Name = "BCalcEditPrirazka"
        Me.BCalcEditPrirazka.NemenitDisabledColor = False
        Me.BCalcEditPrirazka.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka.NezobrazovatNulu = False
        Me.BCalcEditPrirazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrirazka.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditPrirazka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrirazka.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditPrirazka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrirazka.Properties.Precision = 2
        Me.BCalcEditPrirazka.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrirazka.ZobrazovatNulyZaDesCiarkou = True
        '
        'BCheckEditCenaNakup
        '
        Me.BCheckEditCenaNakup.EnterIndex = 0
        Me.BCheckEditCenaNakup.EnterStop = False
        Me.BCheckEditCenaNakup.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCenaNakup, "BCheckEditCenaNakup")
        Me.BCheckEditCenaNakup.Name = "BCheckEditCenaNakup"
        Me.BCheckEditCenaNakup.Properties.Caption = resources.GetString("BCheckEditCenaNakup.Properties.Caption")
        Me.BCheckEditCenaNakup.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypVyberu, "BLookUpEditTypVyberu")
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVyberu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypVyberu.Properties.NullText = resources.GetString("BLookUpEditTypVyberu.Properties.NullText")
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTypZmeny
        '
        Me.BLookUpEditTypZmeny.EnterIndex = 0
        Me.BLookUpEditTypZmeny.EnterMoveNextControl = True
        Me.BLookUpEditTypZmeny.EnterStop = False
        Me.BLookUpEditTypZmeny.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypZmeny, "BLookUpEditTypZmeny")
        Me.BLookUpEditTypZmeny.Name = "BLookUpEditTypZmeny"
        Me.BLookUpEditTypZmeny.NoUpAndDown = True
        Me.BLookUpEditTypZmeny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypZmeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypZmeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypZmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypZmeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypZmeny.Properties.NullText = resources.GetString("BLookUpEditTypZmeny.Properties.NullText")
        Me.BLookUpEditTypZmeny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena8
        '
        Me.BCheckEditCena8.EnterIndex = 0
        Me.BCheckEditCena8.EnterMoveNextControl = True
        Me.BCheckEditCena8.EnterStop = False
        Me.BCheckEditCena8.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena8, "BCheckEditCena8")
        Me.BCheckEditCena8.Name = "BCheckEditCena8"
        Me.BCheckEditCena8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena8.Properties.Caption = resources.GetString("BCheckEditCena8.Properties.Caption")
        Me.BCheckEditCena8.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena7
        '
        Me.BCheckEditCena7.EnterIndex = 0
        Me.BCheckEditCena7.EnterMoveNextControl = True
        Me.BCheckEditCena7.EnterStop = False
        Me.BCheckEditCena7.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena7, "BCheckEditCena7")
        Me.BCheckEditCena7.Name = "BCheckEditCena7"
        Me.BCheckEditCena7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena7.Properties.Caption = resources.GetString("BCheckEditCena7.Properties.Caption")
        Me.BCheckEditCena7.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena6
        '
        Me.BCheckEditCena6.EnterIndex = 0
        Me.BCheckEditCena6.EnterMoveNextControl = True
        Me.BCheckEditCena6.EnterStop = False
        Me.BCheckEditCena6.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena6, "BCheckEditCena6")
        Me.BCheckEditCena6.Name = "BCheckEditCena6"
        Me.BCheckEditCena6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena6.Properties.Caption = resources.GetString("BCheckEditCena6.Properties.Caption")
        Me.BCheckEditCena6.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena5
        '
        Me.BCheckEditCena5.EnterIndex = 0
        Me.BCheckEditCena5.EnterMoveNextControl = True
        Me.BCheckEditCena5.EnterStop = False
        Me.BCheckEditCena5.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena5, "BCheckEditCena5")
        Me.BCheckEditCena5.Name = "BCheckEditCena5"
        Me.BCheckEditCena5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena5.Properties.Caption = resources.GetString("BCheckEditCena5.Properties.Caption")
        Me.BCheckEditCena5.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena4
        '
        Me.BCheckEditCena4.EnterIndex = 0
        Me.BCheckEditCena4.EnterMoveNextControl = True
        Me.BCheckEditCena4.EnterStop = False
        Me.BCheckEditCena4.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena4, "BCheckEditCena4")
        Me.BCheckEditCena4.Name = "BCheckEditCena4"
        Me.BCheckEditCena4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena4.Properties.Caption = resources.GetString("BCheckEditCena4.Properties.Caption")
        Me.BCheckEditCena4.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena3
        '
        Me.BCheckEditCena3.EnterIndex = 0
        Me.BCheckEditCena3.EnterMoveNextControl = True
        Me.BCheckEditCena3.EnterStop = False
        Me.BCheckEditCena3.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena3, "BCheckEditCena3")
        Me.BCheckEditCena3.Name = "BCheckEditCena3"
        Me.BCheckEditCena3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena3.Properties.Caption = resources.GetString("BCheckEditCena3.Properties.Caption")
        Me.BCheckEditCena3.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena2
        '
        Me.BCheckEditCena2.EnterIndex = 0
        Me.BCheckEditCena2.EnterMoveNextControl = True
        Me.BCheckEditCena2.EnterStop = False
        Me.BCheckEditCena2.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena2, "BCheckEditCena2")
        Me.BCheckEditCena2.Name = "BCheckEditCena2"
        Me.BCheckEditCena2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena2.Properties.Caption = resources.GetString("BCheckEditCena2.Properties.Caption")
        Me.BCheckEditCena2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCena1
        '
        Me.BCheckEditCena1.EnterIndex = 0
        Me.BCheckEditCena1.EnterMoveNextControl = True
        Me.BCheckEditCena1.EnterStop = False
        Me.BCheckEditCena1.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCena1, "BCheckEditCena1")
        Me.BCheckEditCena1.Name = "BCheckEditCena1"
        Me.BCheckEditCena1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena1.Properties.Caption = resources.GetString("BCheckEditCena1.Properties.Caption")
        Me.BCheckEditCena1.StyleController = Me.BLayoutControl1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'btnPrepocitaj
        '
        Me.btnPrepocitaj.EnterIndex = 0
        Me.btnPrepocitaj.EnterMoveNextControl = False
        Me.btnPrepocitaj.EnterStop = False
        Me.btnPrepocitaj.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.apply_16x16
        resources.ApplyResources(Me.btnPrepocitaj, "btnPrepocitaj")
        Me.btnPrepocitaj.Name = "btnPrepocitaj"
        Me.btnPrepocitaj.PaintDisabledAsEnabled = False
        Me.btnPrepocitaj.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlatnost
        '
        resources.ApplyResources(Me.BDateEditPlatnost, "BDateEditPlatnost")
        Me.BDateEditPlatnost.EnterIndex = 0
        Me.BDateEditPlatnost.EnterMoveNextControl = True
        Me.BDateEditPlatnost.EnterStop = False
        Me.BDateEditPlatnost.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnost.Name = "BDateEditPlatnost"
        Me.BDateEditPlatnost.NoUpAndDown = True
        Me.BDateEditPlatnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnost.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnost.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnost.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnost.Properties.Mask.EditMask")
        Me.BDateEditPlatnost.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnost.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnost.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnost.StyleController = Me.BLayoutControl1
        '
        'BLabelControlMark
        '
        resources.ApplyResources(Me.BLabelControlMark, "BLabelControlMark")
        Me.BLabelControlMark.FontAutoSize = False
        Me.BLabelControlMark.Name = "BLabelControlMark"
        Me.BLabelControlMark.StyleController = Me.BLayoutControl1
        '
        'BCalcEditValue
        '
        Me.BCalcEditValue.EnterIndex = 0
        Me.BCalcEditValue.EnterStop = False
        Me.BCalcEditValue.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditValue, "BCalcEditValue")
        Me.BCalcEditValue.Name = "BCalcEditValue"
        Me.BCalcEditValue.NemenitDisabledColor = False
        Me.BCalcEditValue.NezobrazovatKalkulacku = True
        Me.BCalcEditValue.NezobrazovatNulu = False
        Me.BCalcEditValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditValue.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditValue.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditValue.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditValue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditValue.Properties.Precision = 2
        Me.BCalcEditValue.StyleController = Me.BLayoutControl1
        Me.BCalcEditValue.ZobrazovatNulyZaDesCiarkou = True
        '
        'BImageComboBoxEditZmenaPrirazky
        '
        Me.BImageComboBoxEditZmenaPrirazky.EnterIndex = 0
        Me.BImageComboBoxEditZmenaPrirazky.EnterMoveNextControl = True
        Me.BImageComboBoxEditZmenaPrirazky.EnterStop = False
        Me.BImageComboBoxEditZmenaPrirazky.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditZmenaPrirazky, "BImageComboBoxEditZmenaPrirazky")
        Me.BImageComboBoxEditZmenaPrirazky.Name = "BImageComboBoxEditZmenaPrirazky"
        Me.BImageComboBoxEditZmenaPrirazky.NoUpAndDown = True
        Me.BImageComboBoxEditZmenaPrirazky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditZmenaPrirazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditZmenaPrirazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditZmenaPrirazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZmenaPrirazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZmenaPrirazky.Properties.NullText = resources.GetString("BImageComboBoxEditZmenaPrirazky.Properties.NullText")
        Me.BImageComboBoxEditZmenaPrirazky.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItemPlatnost, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem6, Me.EmptySpaceItem4, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.LayoutControlGroupCeny, Me.EmptySpaceItem1, Me.layPrirazkaZmena, Me.layPrirazkaHodnota, Me.layPrirazkaText, Me.lciOrganizacia, Me.BEmptySpaceItem1, Me.BLayoutControlItemZaokruhlovanie, Me.layNaZakladeCeny, Me.BLayoutControlItem2, Me.BLayoutControlItemNC})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(748, 386)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditValue
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(351, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(112, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabelControlMark
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(463, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemPlatnost
        '
        Me.LayoutControlItemPlatnost.Control = Me.BDateEditPlatnost
        resources.ApplyResources(Me.LayoutControlItemPlatnost, "LayoutControlItemPlatnost")
        Me.LayoutControlItemPlatnost.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPlatnost.Name = "LayoutControlItemPlatnost"
        Me.LayoutControlItemPlatnost.Size = New System.Drawing.Size(351, 24)
        Me.LayoutControlItemPlatnost.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnPrepocitaj
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(282, 340)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(222, 26)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(504, 340)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(224, 26)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 340)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(282, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(351, 48)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(148, 214)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditTypZmeny
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(351, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditTypVyberu
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(351, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlGroupCeny
        '
        resources.ApplyResources(Me.LayoutControlGroupCeny, "LayoutControlGroupCeny")
        Me.LayoutControlGroupCeny.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.LayoutControlGroupCeny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.BLayoutControlItem1})
        Me.LayoutControlGroupCeny.Location = New System.Drawing.Point(499, 0)
        Me.LayoutControlGroupCeny.Name = "LayoutControlGroupCeny"
        Me.LayoutControlGroupCeny.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCeny.Size = New System.Drawing.Size(229, 262)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditCena7
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditCena8
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditCena6
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditCena5
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditCena4
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditCena3
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditCena2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditCena1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditCenaNakup
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(205, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 262)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(728, 78)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPrirazkaZmena
        '
        Me.layPrirazkaZmena.Control = Me.BImageComboBoxEditZmenaPrirazky
        resources.ApplyResources(Me.layPrirazkaZmena, "layPrirazkaZmena")
        Me.layPrirazkaZmena.Location = New System.Drawing.Point(0, 24)
        Me.layPrirazkaZmena.Name = "layPrirazkaZmena"
        Me.layPrirazkaZmena.Size = New System.Drawing.Size(351, 24)
        Me.layPrirazkaZmena.TextSize = New System.Drawing.Size(85, 13)
        '
        'layPrirazkaHodnota
        '
        Me.layPrirazkaHodnota.Control = Me.BCalcEditPrirazka
        Me.layPrirazkaHodnota.Location = New System.Drawing.Point(351, 24)
        Me.layPrirazkaHodnota.Name = "layPrirazkaHodnota"
        Me.layPrirazkaHodnota.Size = New System.Drawing.Size(112, 24)
        resources.ApplyResources(Me.layPrirazkaHodnota, "layPrirazkaHodnota")
        Me.layPrirazkaHodnota.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrirazkaHodnota.TextVisible = False
        '
        'layPrirazkaText
        '
        Me.layPrirazkaText.Control = Me.BLabelControl1
        resources.ApplyResources(Me.layPrirazkaText, "layPrirazkaText")
        Me.layPrirazkaText.Location = New System.Drawing.Point(463, 24)
        Me.layPrirazkaText.Name = "layPrirazkaText"
        Me.layPrirazkaText.Size = New System.Drawing.Size(36, 24)
        Me.layPrirazkaText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPrirazkaText.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrirazkaText.TextToControlDistance = 0
        Me.layPrirazkaText.TextVisible = False
        Me.layPrirazkaText.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciOrganizacia
        '
        Me.lciOrganizacia.Control = Me.BCheckedComboBoxEditOrganizacia
        Me.lciOrganizacia.Location = New System.Drawing.Point(0, 144)
        Me.lciOrganizacia.Name = "lciOrganizacia"
        Me.lciOrganizacia.Size = New System.Drawing.Size(351, 24)
        resources.ApplyResources(Me.lciOrganizacia, "lciOrganizacia")
        Me.lciOrganizacia.TextSize = New System.Drawing.Size(85, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 216)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(351, 46)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZaokruhlovanie
        '
        Me.BLayoutControlItemZaokruhlovanie.Control = Me.BImageComboBoxEditZaokruhlovanie
        Me.BLayoutControlItemZaokruhlovanie.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItemZaokruhlovanie.Name = "BLayoutControlItemZaokruhlovanie"
        Me.BLayoutControlItemZaokruhlovanie.Size = New System.Drawing.Size(351, 24)
        resources.ApplyResources(Me.BLayoutControlItemZaokruhlovanie, "BLayoutControlItemZaokruhlovanie")
        Me.BLayoutControlItemZaokruhlovanie.TextSize = New System.Drawing.Size(85, 13)
        '
        'layNaZakladeCeny
        '
        Me.layNaZakladeCeny.Control = Me.BImageComboBoxEditNaZakladeCeny
        Me.layNaZakladeCeny.Location = New System.Drawing.Point(0, 48)
        Me.layNaZakladeCeny.Name = "layNaZakladeCeny"
        Me.layNaZakladeCeny.Size = New System.Drawing.Size(351, 24)
        resources.ApplyResources(Me.layNaZakladeCeny, "layNaZakladeCeny")
        Me.layNaZakladeCeny.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxEditTovarSkupiny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(351, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemNC
        '
        Me.BLayoutControlItemNC.Control = Me.BTextEditNakCennik
        Me.BLayoutControlItemNC.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItemNC.Name = "BLayoutControlItemNC"
        Me.BLayoutControlItemNC.Size = New System.Drawing.Size(351, 24)
        resources.ApplyResources(Me.BLayoutControlItemNC, "BLayoutControlItemNC")
        Me.BLayoutControlItemNC.TextSize = New System.Drawing.Size(85, 13)
        '
        'FormZmenaCien
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormZmenaCien"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNakCennik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTovarSkupiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditNaZakladeCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZaokruhlovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypZmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZmenaPrirazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrirazkaZmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrirazkaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrirazkaText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZaokruhlovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNaZakladeCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
