Namespace EcoSun.Win.Fenrevel
Partial Class uPanelKatalogZaklUdaje
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
		Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim superTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelKatalogZaklUdaje))
		Dim toolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim superTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim toolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
		Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim superTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim toolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Me.BLayoutControlKatalogZaklUdaje = New ObneDor.Fw.Win.bLayoutControl()
		Me.BSimpleButtonSumarnaKarta = New ObneDor.Fw.Win.bSimpleButton()
		Me.BTextEditVyska = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditSirka = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditDlzka = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditGTIN = New ObneDor.Fw.Win.bTextEdit()
		Me.BCalcEditPlocha = New ObneDor.Fw.Win.bCalcEdit()
		Me.BCalcEditNakupnaCena = New ObneDor.Fw.Win.bCalcEdit()
		Me.BTextEditJKPOV = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpEditXmnDodavatel = New ObneDor.Fw.Win.bLookUpEditXmn()
		Me.BSearchLookUpEditLinqVyrobca = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
		Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.BTextEditText2 = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditText1 = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpKategoria5 = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BLookUpKategoria4 = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.XtraUserControlKarta = New DevExpress.XtraEditors.XtraUserControl()
		Me.BLookUpEditColnySadzobnik = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BButtonEditEAN1 = New ObneDor.Fw.Win.bButtonEditEAN()
		Me.BButtonEditCislo = New ObneDor.Fw.Win.bButtonEdit()
		Me.BImageComboBoxEditTypKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.BLookUpEditMernaJednotka = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.BLookUpEditKartaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BTextEditObjem = New ObneDor.Fw.Win.bCalcEdit()
		Me.BTextEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
		Me.BLookUpKategoria3 = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BLookUpKategoria1 = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BLookUpEditDph = New ObneDor.EcoSun.Win.LookUpEditDphSadzba()
		Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
		Me.BSearchLookUpEditLinqZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
		Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.BTextEditEANpopis = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditDopln1 = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditRozmer = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditAkost = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditNorma = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditAtest = New ObneDor.Fw.Win.bTextEdit()
		Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemDodavatel = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemJKPOV = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemNakupnaCena = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemGTIN = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemEANpopis = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemDlzka = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemSirka = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemVyska = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layNorma = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layAkost = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layRozmer = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layDopln1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.laySumarnaKarta = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layAtest = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlGroupKatalog = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemEAN = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.BLayoutControlItemPlocha = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlGroupCharakter = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BCheckEditZJO = New ObneDor.Fw.Win.bCheckEdit()
		Me.BLayoutControlItemZJO = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BLayoutControlKatalogZaklUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControlKatalogZaklUdaje.SuspendLayout()
		CType(Me.BTextEditVyska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditSirka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditGTIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCalcEditNakupnaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditJKPOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXmnDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BSearchLookUpEditLinqVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditText2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpKategoria5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpKategoria4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditColnySadzobnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BButtonEditEAN1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BButtonEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BImageComboBoxEditTypKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpKategoria3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpKategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BSearchLookUpEditLinqZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditEANpopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDopln1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditRozmer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditAkost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditNorma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditAtest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemJKPOV, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemNakupnaCena, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemGTIN, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemEANpopis, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDlzka, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemSirka, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemVyska, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layNorma, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layAkost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layRozmer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layDopln1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.laySumarnaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layAtest, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroupKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemEAN, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroupCharakter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditZJO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemZJO, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControlKatalogZaklUdaje
		'
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BCheckEditZJO)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BSimpleButtonSumarnaKarta)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditVyska)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditSirka)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditDlzka)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditGTIN)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BCalcEditPlocha)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BCalcEditNakupnaCena)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditJKPOV)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpEditXmnDodavatel)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BSearchLookUpEditLinqVyrobca)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditText2)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditText1)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpKategoria5)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpKategoria4)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.XtraUserControlKarta)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpEditColnySadzobnik)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BButtonEditEAN1)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BButtonEditCislo)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BImageComboBoxEditTypKarty)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpEditMernaJednotka)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpEditKartaSkupina)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditObjem)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditHmotnost)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpKategoria3)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpKategoria2)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpKategoria1)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BLookUpEditDph)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditNazov)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BSearchLookUpEditLinqZariadenie)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditEANpopis)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditDopln1)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditRozmer)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditAkost)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditNorma)
		Me.BLayoutControlKatalogZaklUdaje.Controls.Add(Me.BTextEditAtest)
		Me.BLayoutControlKatalogZaklUdaje.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControlKatalogZaklUdaje.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem3, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.BLayoutControlItemVyrobca, Me.BLayoutControlItemDodavatel, Me.BLayoutControlItemJKPOV, Me.BLayoutControlItemNakupnaCena, Me.BLayoutControlItemGTIN, Me.BLayoutControlItemEANpopis, Me.BLayoutControlItemDlzka, Me.BLayoutControlItemSirka, Me.BLayoutControlItemVyska, Me.layNorma, Me.layAkost, Me.layRozmer, Me.layDopln1, Me.laySumarnaKarta, Me.layAtest})
		Me.BLayoutControlKatalogZaklUdaje.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlKatalogZaklUdaje.Name = "BLayoutControlKatalogZaklUdaje"
		Me.BLayoutControlKatalogZaklUdaje.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1082, 325, 480, 496)
		Me.BLayoutControlKatalogZaklUdaje.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControlKatalogZaklUdaje.OptionsView.UseSkinIndents = False
		Me.BLayoutControlKatalogZaklUdaje.Root = Me.LayoutControlGroup1
		Me.BLayoutControlKatalogZaklUdaje.Size = New System.Drawing.Size(822, 378)
		Me.BLayoutControlKatalogZaklUdaje.TabIndex = 0
		Me.BLayoutControlKatalogZaklUdaje.Text = "BLayoutControl1"
		Me.BLayoutControlKatalogZaklUdaje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		'
		'BSimpleButtonSumarnaKarta
		'
		Me.BSimpleButtonSumarnaKarta.EnterIndex = 0
		Me.BSimpleButtonSumarnaKarta.EnterMoveNextControl = False
		Me.BSimpleButtonSumarnaKarta.EnterStop = False
		Me.BSimpleButtonSumarnaKarta.Location = New System.Drawing.Point(499, 39)
		Me.BSimpleButtonSumarnaKarta.Name = "BSimpleButtonSumarnaKarta"
		Me.BSimpleButtonSumarnaKarta.PaintDisabledAsEnabled = False
		Me.BSimpleButtonSumarnaKarta.Size = New System.Drawing.Size(285, 22)
		Me.BSimpleButtonSumarnaKarta.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BSimpleButtonSumarnaKarta.TabIndex = 61
		Me.BSimpleButtonSumarnaKarta.Text = "Sumárna karta"
		'
		'BTextEditVyska
		'
		Me.BTextEditVyska.EnterIndex = 0
		Me.BTextEditVyska.EnterStop = False
		Me.BTextEditVyska.HodnotaAutomatickyPamatat = False
		Me.BTextEditVyska.Location = New System.Drawing.Point(265, 39)
		Me.BTextEditVyska.Name = "BTextEditVyska"
		Me.BTextEditVyska.NoUpAndDown = True
		Me.BTextEditVyska.ReadOnlyKeepNormalColors = True
		Me.BTextEditVyska.Size = New System.Drawing.Size(509, 20)
		Me.BTextEditVyska.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditVyska.TabIndex = 60
		'
		'BTextEditSirka
		'
		Me.BTextEditSirka.EnterIndex = 0
		Me.BTextEditSirka.EnterStop = False
		Me.BTextEditSirka.HodnotaAutomatickyPamatat = False
		Me.BTextEditSirka.Location = New System.Drawing.Point(265, 39)
		Me.BTextEditSirka.Name = "BTextEditSirka"
		Me.BTextEditSirka.NoUpAndDown = True
		Me.BTextEditSirka.ReadOnlyKeepNormalColors = True
		Me.BTextEditSirka.Size = New System.Drawing.Size(388, 20)
		Me.BTextEditSirka.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditSirka.TabIndex = 59
		'
		'BTextEditDlzka
		'
		Me.BTextEditDlzka.EnterIndex = 0
		Me.BTextEditDlzka.EnterStop = False
		Me.BTextEditDlzka.HodnotaAutomatickyPamatat = False
		Me.BTextEditDlzka.Location = New System.Drawing.Point(265, 39)
		Me.BTextEditDlzka.Name = "BTextEditDlzka"
		Me.BTextEditDlzka.NoUpAndDown = True
		Me.BTextEditDlzka.ReadOnlyKeepNormalColors = True
		Me.BTextEditDlzka.Size = New System.Drawing.Size(224, 20)
		Me.BTextEditDlzka.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditDlzka.TabIndex = 58
		'
		'BTextEditGTIN
		'
		Me.BTextEditGTIN.EnterIndex = 0
		Me.BTextEditGTIN.EnterStop = False
		Me.BTextEditGTIN.HodnotaAutomatickyPamatat = False
		Me.BTextEditGTIN.Location = New System.Drawing.Point(482, 154)
		Me.BTextEditGTIN.Name = "BTextEditGTIN"
		Me.BTextEditGTIN.NoUpAndDown = True
		Me.BTextEditGTIN.ReadOnlyKeepNormalColors = True
		Me.BTextEditGTIN.Size = New System.Drawing.Size(120, 20)
		Me.BTextEditGTIN.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditGTIN.TabIndex = 57
		'
		'BCalcEditPlocha
		'
		Me.BCalcEditPlocha.EnterIndex = 0
		Me.BCalcEditPlocha.EnterStop = False
		Me.BCalcEditPlocha.HodnotaAutomatickyPamatat = False
		Me.BCalcEditPlocha.Location = New System.Drawing.Point(472, 190)
		Me.BCalcEditPlocha.Name = "BCalcEditPlocha"
		Me.BCalcEditPlocha.NemenitDisabledColor = False
		Me.BCalcEditPlocha.NezobrazovatKalkulacku = True
		Me.BCalcEditPlocha.NezobrazovatNulu = False
		Me.BCalcEditPlocha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditPlocha.Size = New System.Drawing.Size(121, 20)
		Me.BCalcEditPlocha.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BCalcEditPlocha.TabIndex = 56
		Me.BCalcEditPlocha.ZobrazovatNulyZaDesCiarkou = False
		'
		'BCalcEditNakupnaCena
		'
		Me.BCalcEditNakupnaCena.EnterIndex = 0
		Me.BCalcEditNakupnaCena.EnterStop = False
		Me.BCalcEditNakupnaCena.HodnotaAutomatickyPamatat = False
		Me.BCalcEditNakupnaCena.Location = New System.Drawing.Point(91, 233)
		Me.BCalcEditNakupnaCena.Name = "BCalcEditNakupnaCena"
		Me.BCalcEditNakupnaCena.NemenitDisabledColor = False
		Me.BCalcEditNakupnaCena.NezobrazovatKalkulacku = True
		Me.BCalcEditNakupnaCena.NezobrazovatNulu = False
		Me.BCalcEditNakupnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditNakupnaCena.Size = New System.Drawing.Size(713, 20)
		Me.BCalcEditNakupnaCena.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BCalcEditNakupnaCena.TabIndex = 55
		Me.BCalcEditNakupnaCena.ZobrazovatNulyZaDesCiarkou = False
		'
		'BTextEditJKPOV
		'
		Me.BTextEditJKPOV.EnterIndex = 0
		Me.BTextEditJKPOV.EnterStop = False
		Me.BTextEditJKPOV.HodnotaAutomatickyPamatat = False
		Me.BTextEditJKPOV.Location = New System.Drawing.Point(91, 233)
		Me.BTextEditJKPOV.Name = "BTextEditJKPOV"
		Me.BTextEditJKPOV.NoUpAndDown = True
		Me.BTextEditJKPOV.ReadOnlyKeepNormalColors = True
		Me.BTextEditJKPOV.Size = New System.Drawing.Size(315, 20)
		Me.BTextEditJKPOV.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditJKPOV.TabIndex = 54
		'
		'BLookUpEditXmnDodavatel
		'
		Me.BLookUpEditXmnDodavatel.DajLenPrezeranie = False
		Me.BLookUpEditXmnDodavatel.EditValueObject = Nothing
		Me.BLookUpEditXmnDodavatel.EnterIndex = 0
		Me.BLookUpEditXmnDodavatel.EnterStop = False
		Me.BLookUpEditXmnDodavatel.HodnotaAutomatickyPamatat = False
		Me.BLookUpEditXmnDodavatel.Location = New System.Drawing.Point(91, 233)
		Me.BLookUpEditXmnDodavatel.Name = "BLookUpEditXmnDodavatel"
		Me.BLookUpEditXmnDodavatel.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXmnDodavatel.NoUpAndDown = True
		Me.BLookUpEditXmnDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditXmnDodavatel.Size = New System.Drawing.Size(713, 20)
		Me.BLookUpEditXmnDodavatel.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpEditXmnDodavatel.TabIndex = 53
		Me.BLookUpEditXmnDodavatel.ToolTip = "Číselník <F3>"
		Me.BLookUpEditXmnDodavatel.VypniTriBodkyTlacitka = False
		'
		'BSearchLookUpEditLinqVyrobca
		'
		Me.BSearchLookUpEditLinqVyrobca.CriteriaIgnorovat = False
		Me.BSearchLookUpEditLinqVyrobca.DajLenPrezeranie = False
		Me.BSearchLookUpEditLinqVyrobca.DetailMember = Nothing
		Me.BSearchLookUpEditLinqVyrobca.EditValueObject = Nothing
		Me.BSearchLookUpEditLinqVyrobca.EnterIndex = 0
		Me.BSearchLookUpEditLinqVyrobca.EnterMoveNextControl = True
		Me.BSearchLookUpEditLinqVyrobca.EnterStop = False
		Me.BSearchLookUpEditLinqVyrobca.Funkcie = Nothing
		Me.BSearchLookUpEditLinqVyrobca.HodnotaAutomatickyPamatat = False
		Me.BSearchLookUpEditLinqVyrobca.LinqIFSource = Nothing
		Me.BSearchLookUpEditLinqVyrobca.Location = New System.Drawing.Point(91, 233)
		Me.BSearchLookUpEditLinqVyrobca.Name = "BSearchLookUpEditLinqVyrobca"
		Me.BSearchLookUpEditLinqVyrobca.NoUpAndDown = True
		Me.BSearchLookUpEditLinqVyrobca.OknoZVonka = False
		Me.BSearchLookUpEditLinqVyrobca.ParentObject = Nothing
		Me.BSearchLookUpEditLinqVyrobca.Properties.AllowMouseWheel = False
		Me.BSearchLookUpEditLinqVyrobca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BSearchLookUpEditLinqVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BSearchLookUpEditLinqVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BSearchLookUpEditLinqVyrobca.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
		Me.BSearchLookUpEditLinqVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BSearchLookUpEditLinqVyrobca.Properties.NullText = "-"
		Me.BSearchLookUpEditLinqVyrobca.Properties.PopupView = Me.BSearchLookUpEditLinq1View
		Me.BSearchLookUpEditLinqVyrobca.Size = New System.Drawing.Size(315, 20)
		Me.BSearchLookUpEditLinqVyrobca.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BSearchLookUpEditLinqVyrobca.TabIndex = 52
		Me.BSearchLookUpEditLinqVyrobca.View = Nothing
		Me.BSearchLookUpEditLinqVyrobca.VypniEditTlacitka = False
		Me.BSearchLookUpEditLinqVyrobca.VypniTriBodkyTlacitka = False
		Me.BSearchLookUpEditLinqVyrobca.ZapniPictureButtons = False
		'
		'BSearchLookUpEditLinq1View
		'
		Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
		Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
		'
		'BTextEditText2
		'
		Me.BTextEditText2.EnterIndex = 0
		Me.BTextEditText2.EnterMoveNextControl = True
		Me.BTextEditText2.EnterStop = False
		Me.BTextEditText2.HodnotaAutomatickyPamatat = False
		Me.BTextEditText2.Location = New System.Drawing.Point(79, 236)
		Me.BTextEditText2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditText2.Name = "BTextEditText2"
		Me.BTextEditText2.NoUpAndDown = True
		Me.BTextEditText2.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditText2.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditText2.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditText2.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditText2.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditText2.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditText2.ReadOnlyKeepNormalColors = True
		Me.BTextEditText2.Size = New System.Drawing.Size(666, 20)
		Me.BTextEditText2.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditText2.TabIndex = 51
		'
		'BTextEditText1
		'
		Me.BTextEditText1.EnterIndex = 0
		Me.BTextEditText1.EnterMoveNextControl = True
		Me.BTextEditText1.EnterStop = False
		Me.BTextEditText1.HodnotaAutomatickyPamatat = False
		Me.BTextEditText1.Location = New System.Drawing.Point(79, 236)
		Me.BTextEditText1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditText1.Name = "BTextEditText1"
		Me.BTextEditText1.NoUpAndDown = True
		Me.BTextEditText1.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditText1.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditText1.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditText1.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditText1.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditText1.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditText1.ReadOnlyKeepNormalColors = True
		Me.BTextEditText1.Size = New System.Drawing.Size(332, 20)
		Me.BTextEditText1.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditText1.TabIndex = 50
		'
		'BLookUpKategoria5
		'
		Me.BLookUpKategoria5.DajLenPrezeranie = False
		Me.BLookUpKategoria5.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpKategoria5.EditValueObject = Nothing
		Me.BLookUpKategoria5.EnterIndex = 0
		Me.BLookUpKategoria5.EnterMoveNextControl = True
		Me.BLookUpKategoria5.EnterStop = False
		Me.BLookUpKategoria5.HodnotaAutomatickyPamatat = False
		Me.BLookUpKategoria5.Location = New System.Drawing.Point(79, 236)
		Me.BLookUpKategoria5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpKategoria5.Name = "BLookUpKategoria5"
		Me.BLookUpKategoria5.NoCriteriaAutoHodnota = False
		Me.BLookUpKategoria5.NoUpAndDown = True
		Me.BLookUpKategoria5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpKategoria5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpKategoria5.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpKategoria5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpKategoria5.Properties.ImmediatePopup = True
		Me.BLookUpKategoria5.Properties.NullText = "-"
		Me.BLookUpKategoria5.Size = New System.Drawing.Size(666, 20)
		Me.BLookUpKategoria5.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpKategoria5.TabIndex = 49
		Me.BLookUpKategoria5.VypniTriBodkyTlacitka = False
		'
		'BLookUpKategoria4
		'
		Me.BLookUpKategoria4.DajLenPrezeranie = False
		Me.BLookUpKategoria4.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpKategoria4.EditValueObject = Nothing
		Me.BLookUpKategoria4.EnterIndex = 0
		Me.BLookUpKategoria4.EnterMoveNextControl = True
		Me.BLookUpKategoria4.EnterStop = False
		Me.BLookUpKategoria4.HodnotaAutomatickyPamatat = False
		Me.BLookUpKategoria4.Location = New System.Drawing.Point(79, 236)
		Me.BLookUpKategoria4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpKategoria4.Name = "BLookUpKategoria4"
		Me.BLookUpKategoria4.NoCriteriaAutoHodnota = False
		Me.BLookUpKategoria4.NoUpAndDown = True
		Me.BLookUpKategoria4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpKategoria4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpKategoria4.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpKategoria4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpKategoria4.Properties.ImmediatePopup = True
		Me.BLookUpKategoria4.Properties.NullText = "-"
		Me.BLookUpKategoria4.Size = New System.Drawing.Size(332, 20)
		Me.BLookUpKategoria4.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpKategoria4.TabIndex = 48
		Me.BLookUpKategoria4.VypniTriBodkyTlacitka = False
		'
		'XtraUserControlKarta
		'
		Me.XtraUserControlKarta.Location = New System.Drawing.Point(3, 303)
		Me.XtraUserControlKarta.Margin = New System.Windows.Forms.Padding(0)
		Me.XtraUserControlKarta.Name = "XtraUserControlKarta"
		Me.XtraUserControlKarta.Size = New System.Drawing.Size(816, 72)
		Me.XtraUserControlKarta.TabIndex = 47
		'
		'BLookUpEditColnySadzobnik
		'
		Me.BLookUpEditColnySadzobnik.DajLenPrezeranie = False
		Me.BLookUpEditColnySadzobnik.EditValueObject = Nothing
		Me.BLookUpEditColnySadzobnik.EnterIndex = 0
		Me.BLookUpEditColnySadzobnik.EnterStop = False
		Me.BLookUpEditColnySadzobnik.HodnotaAutomatickyPamatat = False
		Me.BLookUpEditColnySadzobnik.Location = New System.Drawing.Point(473, 127)
		Me.BLookUpEditColnySadzobnik.Name = "BLookUpEditColnySadzobnik"
		Me.BLookUpEditColnySadzobnik.NoCriteriaAutoHodnota = False
		Me.BLookUpEditColnySadzobnik.NoUpAndDown = True
		Me.BLookUpEditColnySadzobnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditColnySadzobnik.Size = New System.Drawing.Size(264, 20)
		Me.BLookUpEditColnySadzobnik.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpEditColnySadzobnik.TabIndex = 46
		Me.BLookUpEditColnySadzobnik.VypniTriBodkyTlacitka = False
		'
		'BButtonEditEAN1
		'
		Me.BButtonEditEAN1.EnterIndex = 0
		Me.BButtonEditEAN1.EnterStop = False
		Me.BButtonEditEAN1.HodnotaAutomatickyPamatat = False
		Me.BButtonEditEAN1.Location = New System.Drawing.Point(472, 75)
		Me.BButtonEditEAN1.Name = "BButtonEditEAN1"
		Me.BButtonEditEAN1.NoUpAndDown = True
		toolTipTitleItem9.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
		toolTipTitleItem9.Appearance.Options.UseImage = True
		toolTipTitleItem9.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
		toolTipTitleItem9.Text = "Ďalšie EAN"
		toolTipItem9.LeftIndent = 6
		toolTipItem9.Text = "Zoznam ďalších EAN kódov"
		superTip3.Items.Add(toolTipTitleItem9)
		superTip3.Items.Add(toolTipItem9)
		Me.BButtonEditEAN1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, superTip3, DevExpress.Utils.ToolTipAnchor.Default)})
		Me.BButtonEditEAN1.Size = New System.Drawing.Size(165, 20)
		Me.BButtonEditEAN1.StyleController = Me.BLayoutControlKatalogZaklUdaje
		toolTipTitleItem10.Appearance.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
		toolTipTitleItem10.Appearance.Options.UseImage = True
		toolTipTitleItem10.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
		toolTipTitleItem10.Text = "EAN"
		toolTipItem10.LeftIndent = 6
		toolTipItem10.Text = "Kód sa dopočíta stlačením Ctrl + Num0"
		superTip4.Items.Add(toolTipTitleItem10)
		superTip4.Items.Add(toolTipItem10)
		Me.BButtonEditEAN1.SuperTip = superTip4
		Me.BButtonEditEAN1.TabIndex = 45
		'
		'BButtonEditCislo
		'
		Me.BButtonEditCislo.EnterIndex = 0
		Me.BButtonEditCislo.EnterStop = False
		Me.BButtonEditCislo.HodnotaAutomatickyPamatat = False
		Me.BButtonEditCislo.Location = New System.Drawing.Point(79, 75)
		Me.BButtonEditCislo.Name = "BButtonEditCislo"
		Me.BButtonEditCislo.NoUpAndDown = True
		EditorButtonImageOptions4.Image = My.Resources.Resources.katalog
		toolTipTitleItem11.Appearance.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
		toolTipTitleItem11.Appearance.Options.UseImage = True
		toolTipTitleItem11.ImageOptions.Image = CType(resources.GetObject("resource.Image5"), System.Drawing.Image)
		toolTipTitleItem11.Text = "Výber z katalógu"
		toolTipItem11.LeftIndent = 6
		toolTipItem11.Text = "Nová karta bude vytvorená z katalógu"
		superTip5.Items.Add(toolTipTitleItem11)
		superTip5.Items.Add(toolTipItem11)
		Me.BButtonEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, superTip5, DevExpress.Utils.ToolTipAnchor.Default)})
		Me.BButtonEditCislo.Size = New System.Drawing.Size(322, 24)
		Me.BButtonEditCislo.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BButtonEditCislo.TabIndex = 44
		'
		'BImageComboBoxEditTypKarty
		'
		Me.BImageComboBoxEditTypKarty.EnterIndex = 0
		Me.BImageComboBoxEditTypKarty.EnterStop = False
		Me.BImageComboBoxEditTypKarty.HodnotaAutomatickyPamatat = False
		Me.BImageComboBoxEditTypKarty.Location = New System.Drawing.Point(79, 36)
		Me.BImageComboBoxEditTypKarty.Name = "BImageComboBoxEditTypKarty"
		Me.BImageComboBoxEditTypKarty.NoUpAndDown = True
		Me.BImageComboBoxEditTypKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BImageComboBoxEditTypKarty.Size = New System.Drawing.Size(115, 20)
		Me.BImageComboBoxEditTypKarty.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BImageComboBoxEditTypKarty.TabIndex = 43
		'
		'BLookUpEditMernaJednotka
		'
		Me.BLookUpEditMernaJednotka.DajLenPrezeranie = False
		Me.BLookUpEditMernaJednotka.DetailMember = Nothing
		Me.BLookUpEditMernaJednotka.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpEditMernaJednotka.EditValueObject = Nothing
		Me.BLookUpEditMernaJednotka.EnterIndex = 0
		Me.BLookUpEditMernaJednotka.EnterMoveNextControl = True
		Me.BLookUpEditMernaJednotka.EnterStop = False
		Me.BLookUpEditMernaJednotka.Funkcie = Nothing
		Me.BLookUpEditMernaJednotka.HodnotaAutomatickyPamatat = True
		Me.BLookUpEditMernaJednotka.Location = New System.Drawing.Point(79, 151)
		Me.BLookUpEditMernaJednotka.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpEditMernaJednotka.Name = "BLookUpEditMernaJednotka"
		Me.BLookUpEditMernaJednotka.NoCriteriaAutoHodnota = False
		Me.BLookUpEditMernaJednotka.NoUpAndDown = True
		Me.BLookUpEditMernaJednotka.ParentObject = Nothing
		Me.BLookUpEditMernaJednotka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditMernaJednotka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditMernaJednotka.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditMernaJednotka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditMernaJednotka.Properties.ImmediatePopup = True
		Me.BLookUpEditMernaJednotka.Properties.NullText = "-"
		Me.BLookUpEditMernaJednotka.Size = New System.Drawing.Size(115, 20)
		Me.BLookUpEditMernaJednotka.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpEditMernaJednotka.TabIndex = 40
		Me.BLookUpEditMernaJednotka.VypniEditTlacitka = True
		Me.BLookUpEditMernaJednotka.VypniGridTlacitko = False
		Me.BLookUpEditMernaJednotka.VypniNovy = False
		Me.BLookUpEditMernaJednotka.VypniTriBodkyTlacitka = False
		'
		'BLookUpEditKartaSkupina
		'
		Me.BLookUpEditKartaSkupina.DajLenPrezeranie = False
		Me.BLookUpEditKartaSkupina.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpEditKartaSkupina.EditValueObject = Nothing
		Me.BLookUpEditKartaSkupina.EnterIndex = 0
		Me.BLookUpEditKartaSkupina.EnterMoveNextControl = True
		Me.BLookUpEditKartaSkupina.EnterStop = False
		Me.BLookUpEditKartaSkupina.HodnotaAutomatickyPamatat = True
		Me.BLookUpEditKartaSkupina.Location = New System.Drawing.Point(79, 127)
		Me.BLookUpEditKartaSkupina.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpEditKartaSkupina.Name = "BLookUpEditKartaSkupina"
		Me.BLookUpEditKartaSkupina.NoCriteriaAutoHodnota = False
		Me.BLookUpEditKartaSkupina.NoUpAndDown = True
		Me.BLookUpEditKartaSkupina.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditKartaSkupina.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditKartaSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditKartaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditKartaSkupina.Properties.ImmediatePopup = True
		Me.BLookUpEditKartaSkupina.Properties.NullText = "-"
		Me.BLookUpEditKartaSkupina.Size = New System.Drawing.Size(323, 20)
		Me.BLookUpEditKartaSkupina.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpEditKartaSkupina.TabIndex = 38
		Me.BLookUpEditKartaSkupina.VypniTriBodkyTlacitka = False
		'
		'BTextEditObjem
		'
		Me.BTextEditObjem.EnterIndex = 0
		Me.BTextEditObjem.EnterMoveNextControl = True
		Me.BTextEditObjem.EnterStop = False
		Me.BTextEditObjem.HodnotaAutomatickyPamatat = False
		Me.BTextEditObjem.Location = New System.Drawing.Point(79, 190)
		Me.BTextEditObjem.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditObjem.Name = "BTextEditObjem"
		Me.BTextEditObjem.NemenitDisabledColor = False
		Me.BTextEditObjem.NezobrazovatKalkulacku = True
		Me.BTextEditObjem.NezobrazovatNulu = False
		Me.BTextEditObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditObjem.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditObjem.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditObjem.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditObjem.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditObjem.Size = New System.Drawing.Size(115, 20)
		Me.BTextEditObjem.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditObjem.TabIndex = 42
		Me.BTextEditObjem.ZobrazovatNulyZaDesCiarkou = False
		'
		'BTextEditHmotnost
		'
		Me.BTextEditHmotnost.EnterIndex = 0
		Me.BTextEditHmotnost.EnterMoveNextControl = True
		Me.BTextEditHmotnost.EnterStop = False
		Me.BTextEditHmotnost.HodnotaAutomatickyPamatat = False
		Me.BTextEditHmotnost.Location = New System.Drawing.Point(305, 190)
		Me.BTextEditHmotnost.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditHmotnost.Name = "BTextEditHmotnost"
		Me.BTextEditHmotnost.NemenitDisabledColor = False
		Me.BTextEditHmotnost.NezobrazovatKalkulacku = True
		Me.BTextEditHmotnost.NezobrazovatNulu = False
		Me.BTextEditHmotnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditHmotnost.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditHmotnost.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditHmotnost.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditHmotnost.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditHmotnost.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditHmotnost.Size = New System.Drawing.Size(96, 20)
		Me.BTextEditHmotnost.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditHmotnost.TabIndex = 41
		Me.BTextEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLookUpKategoria3
		'
		Me.BLookUpKategoria3.DajLenPrezeranie = False
		Me.BLookUpKategoria3.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpKategoria3.EditValueObject = Nothing
		Me.BLookUpKategoria3.EnterIndex = 0
		Me.BLookUpKategoria3.EnterMoveNextControl = True
		Me.BLookUpKategoria3.EnterStop = False
		Me.BLookUpKategoria3.HodnotaAutomatickyPamatat = False
		Me.BLookUpKategoria3.Location = New System.Drawing.Point(482, 199)
		Me.BLookUpKategoria3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpKategoria3.Name = "BLookUpKategoria3"
		Me.BLookUpKategoria3.NoCriteriaAutoHodnota = False
		Me.BLookUpKategoria3.NoUpAndDown = True
		Me.BLookUpKategoria3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpKategoria3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpKategoria3.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpKategoria3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpKategoria3.Properties.ImmediatePopup = True
		Me.BLookUpKategoria3.Properties.NullText = "-"
		Me.BLookUpKategoria3.Size = New System.Drawing.Size(193, 20)
		Me.BLookUpKategoria3.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpKategoria3.TabIndex = 39
		Me.BLookUpKategoria3.VypniTriBodkyTlacitka = False
		'
		'BLookUpKategoria2
		'
		Me.BLookUpKategoria2.DajLenPrezeranie = False
		Me.BLookUpKategoria2.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpKategoria2.EditValueObject = Nothing
		Me.BLookUpKategoria2.EnterIndex = 0
		Me.BLookUpKategoria2.EnterMoveNextControl = True
		Me.BLookUpKategoria2.EnterStop = False
		Me.BLookUpKategoria2.HodnotaAutomatickyPamatat = False
		Me.BLookUpKategoria2.Location = New System.Drawing.Point(472, 214)
		Me.BLookUpKategoria2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpKategoria2.Name = "BLookUpKategoria2"
		Me.BLookUpKategoria2.NoCriteriaAutoHodnota = False
		Me.BLookUpKategoria2.NoUpAndDown = True
		Me.BLookUpKategoria2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpKategoria2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpKategoria2.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpKategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpKategoria2.Properties.ImmediatePopup = True
		Me.BLookUpKategoria2.Properties.NullText = "-"
		Me.BLookUpKategoria2.Size = New System.Drawing.Size(264, 20)
		Me.BLookUpKategoria2.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpKategoria2.TabIndex = 37
		Me.BLookUpKategoria2.VypniTriBodkyTlacitka = False
		'
		'BLookUpKategoria1
		'
		Me.BLookUpKategoria1.DajLenPrezeranie = False
		Me.BLookUpKategoria1.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpKategoria1.EditValueObject = Nothing
		Me.BLookUpKategoria1.EnterIndex = 0
		Me.BLookUpKategoria1.EnterMoveNextControl = True
		Me.BLookUpKategoria1.EnterStop = False
		Me.BLookUpKategoria1.HodnotaAutomatickyPamatat = False
		Me.BLookUpKategoria1.Location = New System.Drawing.Point(79, 214)
		Me.BLookUpKategoria1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpKategoria1.Name = "BLookUpKategoria1"
		Me.BLookUpKategoria1.NoCriteriaAutoHodnota = False
		Me.BLookUpKategoria1.NoUpAndDown = True
		Me.BLookUpKategoria1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpKategoria1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpKategoria1.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpKategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpKategoria1.Properties.ImmediatePopup = True
		Me.BLookUpKategoria1.Properties.NullText = "-"
		Me.BLookUpKategoria1.Size = New System.Drawing.Size(322, 20)
		Me.BLookUpKategoria1.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpKategoria1.TabIndex = 35
		Me.BLookUpKategoria1.VypniTriBodkyTlacitka = False
		'
		'BLookUpEditDph
		'
		Me.BLookUpEditDph.DajLenPrezeranie = False
		Me.BLookUpEditDph.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.BLookUpEditDph.EditValueObject = Nothing
		Me.BLookUpEditDph.EnterIndex = 0
		Me.BLookUpEditDph.EnterMoveNextControl = True
		Me.BLookUpEditDph.EnterStop = False
		Me.BLookUpEditDph.HodnotaAutomatickyPamatat = True
		Me.BLookUpEditDph.Location = New System.Drawing.Point(307, 151)
		Me.BLookUpEditDph.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BLookUpEditDph.Name = "BLookUpEditDph"
		Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
		Me.BLookUpEditDph.NoUpAndDown = True
		Me.BLookUpEditDph.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditDph.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditDph.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditDph.Properties.NullText = "-"
		Me.BLookUpEditDph.Size = New System.Drawing.Size(95, 20)
		Me.BLookUpEditDph.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BLookUpEditDph.TabIndex = 36
		Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
		'
		'BTextEditNazov
		'
		Me.BTextEditNazov.EnterIndex = 0
		Me.BTextEditNazov.EnterMoveNextControl = True
		Me.BTextEditNazov.EnterStop = False
		Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
		Me.BTextEditNazov.Location = New System.Drawing.Point(79, 103)
		Me.BTextEditNazov.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditNazov.Name = "BTextEditNazov"
		Me.BTextEditNazov.NoUpAndDown = True
		Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditNazov.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditNazov.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditNazov.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditNazov.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
		Me.BTextEditNazov.Size = New System.Drawing.Size(658, 20)
		Me.BTextEditNazov.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditNazov.TabIndex = 34
		'
		'BSearchLookUpEditLinqZariadenie
		'
		Me.BSearchLookUpEditLinqZariadenie.CriteriaIgnorovat = False
		Me.BSearchLookUpEditLinqZariadenie.DajLenPrezeranie = False
		Me.BSearchLookUpEditLinqZariadenie.DetailMember = Nothing
		Me.BSearchLookUpEditLinqZariadenie.EditValueObject = Nothing
		Me.BSearchLookUpEditLinqZariadenie.EnterIndex = 0
		Me.BSearchLookUpEditLinqZariadenie.EnterMoveNextControl = True
		Me.BSearchLookUpEditLinqZariadenie.EnterStop = False
		Me.BSearchLookUpEditLinqZariadenie.Funkcie = Nothing
		Me.BSearchLookUpEditLinqZariadenie.HodnotaAutomatickyPamatat = False
		Me.BSearchLookUpEditLinqZariadenie.LinqIFSource = Nothing
		Me.BSearchLookUpEditLinqZariadenie.Location = New System.Drawing.Point(482, 146)
		Me.BSearchLookUpEditLinqZariadenie.Name = "BSearchLookUpEditLinqZariadenie"
		Me.BSearchLookUpEditLinqZariadenie.NoUpAndDown = True
		Me.BSearchLookUpEditLinqZariadenie.OknoZVonka = False
		Me.BSearchLookUpEditLinqZariadenie.ParentObject = Nothing
		Me.BSearchLookUpEditLinqZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BSearchLookUpEditLinqZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BSearchLookUpEditLinqZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BSearchLookUpEditLinqZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
		Me.BSearchLookUpEditLinqZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BSearchLookUpEditLinqZariadenie.Properties.NullText = "-"
		Me.BSearchLookUpEditLinqZariadenie.Properties.PopupView = Me.GridView1
		Me.BSearchLookUpEditLinqZariadenie.Size = New System.Drawing.Size(263, 20)
		Me.BSearchLookUpEditLinqZariadenie.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BSearchLookUpEditLinqZariadenie.TabIndex = 14
		Me.BSearchLookUpEditLinqZariadenie.View = Nothing
		Me.BSearchLookUpEditLinqZariadenie.VypniEditTlacitka = False
		Me.BSearchLookUpEditLinqZariadenie.VypniTriBodkyTlacitka = False
		Me.BSearchLookUpEditLinqZariadenie.ZapniPictureButtons = False
		'
		'GridView1
		'
		Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.GridView1.Name = "GridView1"
		Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridView1.OptionsView.ShowGroupPanel = False
		'
		'BTextEditEANpopis
		'
		Me.BTextEditEANpopis.EnterIndex = 0
		Me.BTextEditEANpopis.EnterMoveNextControl = True
		Me.BTextEditEANpopis.EnterStop = False
		Me.BTextEditEANpopis.HodnotaAutomatickyPamatat = False
		Me.BTextEditEANpopis.Location = New System.Drawing.Point(677, 78)
		Me.BTextEditEANpopis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditEANpopis.Name = "BTextEditEANpopis"
		Me.BTextEditEANpopis.NoUpAndDown = True
		Me.BTextEditEANpopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditEANpopis.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditEANpopis.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditEANpopis.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditEANpopis.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditEANpopis.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditEANpopis.ReadOnlyKeepNormalColors = True
		Me.BTextEditEANpopis.Size = New System.Drawing.Size(60, 20)
		Me.BTextEditEANpopis.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditEANpopis.TabIndex = 34
		'
		'BTextEditDopln1
		'
		Me.BTextEditDopln1.EnterIndex = 0
		Me.BTextEditDopln1.EnterMoveNextControl = True
		Me.BTextEditDopln1.EnterStop = False
		Me.BTextEditDopln1.HodnotaAutomatickyPamatat = False
		Me.BTextEditDopln1.Location = New System.Drawing.Point(66, 353)
		Me.BTextEditDopln1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditDopln1.Name = "BTextEditDopln1"
		Me.BTextEditDopln1.NoUpAndDown = True
		Me.BTextEditDopln1.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditDopln1.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditDopln1.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditDopln1.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditDopln1.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditDopln1.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditDopln1.ReadOnlyKeepNormalColors = True
		Me.BTextEditDopln1.Size = New System.Drawing.Size(751, 20)
		Me.BTextEditDopln1.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditDopln1.TabIndex = 34
		'
		'BTextEditRozmer
		'
		Me.BTextEditRozmer.EnterIndex = 0
		Me.BTextEditRozmer.EnterMoveNextControl = True
		Me.BTextEditRozmer.EnterStop = False
		Me.BTextEditRozmer.HodnotaAutomatickyPamatat = False
		Me.BTextEditRozmer.Location = New System.Drawing.Point(66, 353)
		Me.BTextEditRozmer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditRozmer.Name = "BTextEditRozmer"
		Me.BTextEditRozmer.NoUpAndDown = True
		Me.BTextEditRozmer.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditRozmer.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditRozmer.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditRozmer.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditRozmer.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditRozmer.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditRozmer.ReadOnlyKeepNormalColors = True
		Me.BTextEditRozmer.Size = New System.Drawing.Size(751, 20)
		Me.BTextEditRozmer.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditRozmer.TabIndex = 34
		'
		'BTextEditAkost
		'
		Me.BTextEditAkost.EnterIndex = 0
		Me.BTextEditAkost.EnterMoveNextControl = True
		Me.BTextEditAkost.EnterStop = False
		Me.BTextEditAkost.HodnotaAutomatickyPamatat = False
		Me.BTextEditAkost.Location = New System.Drawing.Point(66, 353)
		Me.BTextEditAkost.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditAkost.Name = "BTextEditAkost"
		Me.BTextEditAkost.NoUpAndDown = True
		Me.BTextEditAkost.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditAkost.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditAkost.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditAkost.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditAkost.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditAkost.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditAkost.ReadOnlyKeepNormalColors = True
		Me.BTextEditAkost.Size = New System.Drawing.Size(751, 20)
		Me.BTextEditAkost.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditAkost.TabIndex = 34
		'
		'BTextEditNorma
		'
		Me.BTextEditNorma.EnterIndex = 0
		Me.BTextEditNorma.EnterMoveNextControl = True
		Me.BTextEditNorma.EnterStop = False
		Me.BTextEditNorma.HodnotaAutomatickyPamatat = False
		Me.BTextEditNorma.Location = New System.Drawing.Point(66, 353)
		Me.BTextEditNorma.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditNorma.Name = "BTextEditNorma"
		Me.BTextEditNorma.NoUpAndDown = True
		Me.BTextEditNorma.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditNorma.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditNorma.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditNorma.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditNorma.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditNorma.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditNorma.ReadOnlyKeepNormalColors = True
		Me.BTextEditNorma.Size = New System.Drawing.Size(734, 20)
		Me.BTextEditNorma.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditNorma.TabIndex = 34
		'
		'BTextEditAtest
		'
		Me.BTextEditAtest.EnterIndex = 0
		Me.BTextEditAtest.EnterMoveNextControl = True
		Me.BTextEditAtest.EnterStop = False
		Me.BTextEditAtest.HodnotaAutomatickyPamatat = False
		Me.BTextEditAtest.Location = New System.Drawing.Point(66, 353)
		Me.BTextEditAtest.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.BTextEditAtest.Name = "BTextEditAtest"
		Me.BTextEditAtest.NoUpAndDown = True
		Me.BTextEditAtest.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditAtest.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditAtest.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.BTextEditAtest.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.BTextEditAtest.Properties.AppearanceReadOnly.Options.UseBackColor = True
		Me.BTextEditAtest.Properties.AppearanceReadOnly.Options.UseForeColor = True
		Me.BTextEditAtest.ReadOnlyKeepNormalColors = True
		Me.BTextEditAtest.Size = New System.Drawing.Size(751, 20)
		Me.BTextEditAtest.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BTextEditAtest.TabIndex = 41
		'
		'LayoutControlItem9
		'
		Me.LayoutControlItem9.Control = Me.BLookUpKategoria3
		Me.LayoutControlItem9.Location = New System.Drawing.Point(403, 166)
		Me.LayoutControlItem9.Name = "LayoutControlItem9"
		Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem9.Size = New System.Drawing.Size(264, 24)
		Me.LayoutControlItem9.Text = "Kategória3"
		Me.LayoutControlItem9.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem3
		'
		Me.LayoutControlItem3.Control = Me.BSearchLookUpEditLinqZariadenie
		Me.LayoutControlItem3.CustomizationFormText = "Zariadenie"
		Me.LayoutControlItem3.Location = New System.Drawing.Point(403, 113)
		Me.LayoutControlItem3.Name = "LayoutControlItem3"
		Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem3.Size = New System.Drawing.Size(334, 24)
		Me.LayoutControlItem3.Text = "Zariadenie"
		Me.LayoutControlItem3.TextSize = New System.Drawing.Size(57, 13)
		'
		'LayoutControlItem14
		'
		Me.LayoutControlItem14.Control = Me.BLookUpKategoria4
		Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 200)
		Me.LayoutControlItem14.Name = "LayoutControlItem14"
		Me.LayoutControlItem14.Size = New System.Drawing.Size(403, 30)
		Me.LayoutControlItem14.Text = "Kategória4"
		Me.LayoutControlItem14.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlItem15
		'
		Me.LayoutControlItem15.Control = Me.BLookUpKategoria5
		Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 200)
		Me.LayoutControlItem15.Name = "LayoutControlItem15"
		Me.LayoutControlItem15.Size = New System.Drawing.Size(737, 30)
		Me.LayoutControlItem15.Text = "Kategória5"
		Me.LayoutControlItem15.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlItem16
		'
		Me.LayoutControlItem16.Control = Me.BTextEditText1
		Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 200)
		Me.LayoutControlItem16.Name = "LayoutControlItem16"
		Me.LayoutControlItem16.Size = New System.Drawing.Size(403, 30)
		Me.LayoutControlItem16.Text = "Text 1"
		Me.LayoutControlItem16.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlItem17
		'
		Me.LayoutControlItem17.Control = Me.BTextEditText2
		Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 200)
		Me.LayoutControlItem17.Name = "LayoutControlItem17"
		Me.LayoutControlItem17.Size = New System.Drawing.Size(737, 30)
		Me.LayoutControlItem17.Text = "Text 2"
		Me.LayoutControlItem17.TextSize = New System.Drawing.Size(50, 20)
		'
		'BLayoutControlItemVyrobca
		'
		Me.BLayoutControlItemVyrobca.Control = Me.BSearchLookUpEditLinqVyrobca
		Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 200)
		Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
		Me.BLayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(398, 24)
		Me.BLayoutControlItemVyrobca.Text = "Výrobca"
		Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItemDodavatel
		'
		Me.BLayoutControlItemDodavatel.Control = Me.BLookUpEditXmnDodavatel
		Me.BLayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 200)
		Me.BLayoutControlItemDodavatel.Name = "BLayoutControlItemDodavatel"
		Me.BLayoutControlItemDodavatel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItemDodavatel.Size = New System.Drawing.Size(796, 24)
		Me.BLayoutControlItemDodavatel.Text = "Dodávateľ"
		Me.BLayoutControlItemDodavatel.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItemJKPOV
		'
		Me.BLayoutControlItemJKPOV.Control = Me.BTextEditJKPOV
		Me.BLayoutControlItemJKPOV.Location = New System.Drawing.Point(0, 200)
		Me.BLayoutControlItemJKPOV.Name = "BLayoutControlItemJKPOV"
		Me.BLayoutControlItemJKPOV.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItemJKPOV.Size = New System.Drawing.Size(398, 24)
		Me.BLayoutControlItemJKPOV.Text = "JKPOV"
		Me.BLayoutControlItemJKPOV.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItemNakupnaCena
		'
		Me.BLayoutControlItemNakupnaCena.Control = Me.BCalcEditNakupnaCena
		Me.BLayoutControlItemNakupnaCena.Location = New System.Drawing.Point(0, 200)
		Me.BLayoutControlItemNakupnaCena.Name = "BLayoutControlItemNakupnaCena"
		Me.BLayoutControlItemNakupnaCena.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItemNakupnaCena.Size = New System.Drawing.Size(796, 24)
		Me.BLayoutControlItemNakupnaCena.Text = "Nákupná cena"
		Me.BLayoutControlItemNakupnaCena.TextSize = New System.Drawing.Size(68, 13)
		'
		'BLayoutControlItemGTIN
		'
		Me.BLayoutControlItemGTIN.Control = Me.BTextEditGTIN
		Me.BLayoutControlItemGTIN.Location = New System.Drawing.Point(403, 115)
		Me.BLayoutControlItemGTIN.Name = "BLayoutControlItemGTIN"
		Me.BLayoutControlItemGTIN.Size = New System.Drawing.Size(191, 30)
		Me.BLayoutControlItemGTIN.Text = "GTIN"
		Me.BLayoutControlItemGTIN.TextSize = New System.Drawing.Size(50, 20)
		'
		'BLayoutControlItemEANpopis
		'
		Me.BLayoutControlItemEANpopis.Control = Me.BTextEditEANpopis
		Me.BLayoutControlItemEANpopis.CustomizationFormText = "Popis EAN"
		Me.BLayoutControlItemEANpopis.Location = New System.Drawing.Point(629, 39)
		Me.BLayoutControlItemEANpopis.Name = "BLayoutControlItemEANpopis"
		Me.BLayoutControlItemEANpopis.Size = New System.Drawing.Size(100, 30)
		Me.BLayoutControlItemEANpopis.Text = "Popis EAN"
		Me.BLayoutControlItemEANpopis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
		Me.BLayoutControlItemEANpopis.TextSize = New System.Drawing.Size(48, 13)
		Me.BLayoutControlItemEANpopis.TextToControlDistance = 5
		'
		'BLayoutControlItemDlzka
		'
		Me.BLayoutControlItemDlzka.Control = Me.BTextEditDlzka
		Me.BLayoutControlItemDlzka.Location = New System.Drawing.Point(186, 0)
		Me.BLayoutControlItemDlzka.Name = "BLayoutControlItemDlzka"
		Me.BLayoutControlItemDlzka.Size = New System.Drawing.Size(295, 30)
		Me.BLayoutControlItemDlzka.Text = "Dĺžka"
		Me.BLayoutControlItemDlzka.TextSize = New System.Drawing.Size(50, 20)
		'
		'BLayoutControlItemSirka
		'
		Me.BLayoutControlItemSirka.Control = Me.BTextEditSirka
		Me.BLayoutControlItemSirka.Location = New System.Drawing.Point(186, 0)
		Me.BLayoutControlItemSirka.Name = "BLayoutControlItemSirka"
		Me.BLayoutControlItemSirka.Size = New System.Drawing.Size(459, 30)
		Me.BLayoutControlItemSirka.Text = "Šírka"
		Me.BLayoutControlItemSirka.TextSize = New System.Drawing.Size(50, 20)
		'
		'BLayoutControlItemVyska
		'
		Me.BLayoutControlItemVyska.Control = Me.BTextEditVyska
		Me.BLayoutControlItemVyska.Location = New System.Drawing.Point(186, 0)
		Me.BLayoutControlItemVyska.Name = "BLayoutControlItemVyska"
		Me.BLayoutControlItemVyska.Size = New System.Drawing.Size(580, 30)
		Me.BLayoutControlItemVyska.Text = "Výška"
		Me.BLayoutControlItemVyska.TextSize = New System.Drawing.Size(50, 20)
		'
		'layNorma
		'
		Me.layNorma.Control = Me.BTextEditNorma
		Me.layNorma.CustomizationFormText = "Norma"
		Me.layNorma.Location = New System.Drawing.Point(0, 367)
		Me.layNorma.Name = "layNorma"
		Me.layNorma.Size = New System.Drawing.Size(805, 30)
		Me.layNorma.Text = "Norma"
		Me.layNorma.TextSize = New System.Drawing.Size(50, 20)
		'
		'layAkost
		'
		Me.layAkost.Control = Me.BTextEditAkost
		Me.layAkost.CustomizationFormText = "Akosť"
		Me.layAkost.Location = New System.Drawing.Point(0, 348)
		Me.layAkost.Name = "layAkost"
		Me.layAkost.Size = New System.Drawing.Size(822, 30)
		Me.layAkost.Text = "Akosť"
		Me.layAkost.TextSize = New System.Drawing.Size(50, 20)
		'
		'layRozmer
		'
		Me.layRozmer.Control = Me.BTextEditRozmer
		Me.layRozmer.CustomizationFormText = "Rozmer"
		Me.layRozmer.Location = New System.Drawing.Point(0, 348)
		Me.layRozmer.Name = "layRozmer"
		Me.layRozmer.Size = New System.Drawing.Size(822, 30)
		Me.layRozmer.Text = "Rozmer"
		Me.layRozmer.TextSize = New System.Drawing.Size(50, 20)
		'
		'layDopln1
		'
		Me.layDopln1.Control = Me.BTextEditDopln1
		Me.layDopln1.CustomizationFormText = "Názov"
		Me.layDopln1.Location = New System.Drawing.Point(0, 348)
		Me.layDopln1.Name = "layDopln1"
		Me.layDopln1.Size = New System.Drawing.Size(822, 30)
		Me.layDopln1.Text = "Dopln.1"
		Me.layDopln1.TextSize = New System.Drawing.Size(50, 20)
		'
		'laySumarnaKarta
		'
		Me.laySumarnaKarta.Control = Me.BSimpleButtonSumarnaKarta
		Me.laySumarnaKarta.CustomizationFormText = "Sumárna karta"
		Me.laySumarnaKarta.Location = New System.Drawing.Point(481, 0)
		Me.laySumarnaKarta.Name = "laySumarnaKarta"
		Me.laySumarnaKarta.Size = New System.Drawing.Size(295, 32)
		Me.laySumarnaKarta.TextVisible = False
		'
		'layAtest
		'
		Me.layAtest.Control = Me.BTextEditAtest
		Me.layAtest.CustomizationFormText = "Atest"
		Me.layAtest.Location = New System.Drawing.Point(0, 348)
		Me.layAtest.Name = "layAtest"
		Me.layAtest.Size = New System.Drawing.Size(822, 30)
		Me.layAtest.Text = "Atest"
		Me.layAtest.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlGroup1
		'
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupKatalog, Me.LayoutControlGroupCharakter})
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(822, 378)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlGroupKatalog
		'
		Me.LayoutControlGroupKatalog.AppearanceGroup.Image = My.Resources.Resources.katalog
		Me.LayoutControlGroupKatalog.AppearanceGroup.Options.UseImage = True
		Me.LayoutControlGroupKatalog.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItemCislo, Me.LayoutControlItemEAN, Me.LayoutControlItem13, Me.LayoutControlItem5, Me.LayoutControlItem12, Me.EmptySpaceItem4, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem7, Me.EmptySpaceItem5, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.EmptySpaceItem8, Me.EmptySpaceItem10, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.EmptySpaceItem6, Me.BLayoutControlItemPlocha, Me.BEmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemZJO})
		Me.LayoutControlGroupKatalog.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroupKatalog.Name = "LayoutControlGroupKatalog"
		Me.LayoutControlGroupKatalog.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroupKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
		Me.LayoutControlGroupKatalog.Size = New System.Drawing.Size(822, 279)
		Me.LayoutControlGroupKatalog.Text = "Katalóg"
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.BImageComboBoxEditTypKarty
		Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem4.Size = New System.Drawing.Size(186, 24)
		Me.LayoutControlItem4.Text = "Charakter"
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(186, 0)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(590, 24)
		'
		'LayoutControlItemCislo
		'
		Me.LayoutControlItemCislo.Control = Me.BButtonEditCislo
		Me.LayoutControlItemCislo.Location = New System.Drawing.Point(0, 39)
		Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
		Me.LayoutControlItemCislo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItemCislo.Size = New System.Drawing.Size(393, 28)
		Me.LayoutControlItemCislo.Text = "Číslo"
		Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItemEAN
		'
		Me.LayoutControlItemEAN.Control = Me.BButtonEditEAN1
		Me.LayoutControlItemEAN.Location = New System.Drawing.Point(393, 39)
		Me.LayoutControlItemEAN.Name = "LayoutControlItemEAN"
		Me.LayoutControlItemEAN.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItemEAN.Size = New System.Drawing.Size(236, 28)
		Me.LayoutControlItemEAN.Text = "EAN"
		Me.LayoutControlItemEAN.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem13
		'
		Me.LayoutControlItem13.Control = Me.BTextEditNazov
		Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 67)
		Me.LayoutControlItem13.Name = "LayoutControlItem13"
		Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem13.Size = New System.Drawing.Size(729, 24)
		Me.LayoutControlItem13.Text = "Názov"
		Me.LayoutControlItem13.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem5
		'
		Me.LayoutControlItem5.Control = Me.BLookUpEditMernaJednotka
		Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 115)
		Me.LayoutControlItem5.Name = "LayoutControlItem5"
		Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem5.Size = New System.Drawing.Size(186, 24)
		Me.LayoutControlItem5.Text = "Hlavná MJ"
		Me.LayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem12
		'
		Me.LayoutControlItem12.Control = Me.BLookUpEditDph
		Me.LayoutControlItem12.Location = New System.Drawing.Point(228, 115)
		Me.LayoutControlItem12.Name = "LayoutControlItem12"
		Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem12.Size = New System.Drawing.Size(166, 24)
		Me.LayoutControlItem12.Text = "DPH"
		Me.LayoutControlItem12.TextSize = New System.Drawing.Size(56, 13)
		'
		'EmptySpaceItem4
		'
		Me.EmptySpaceItem4.Location = New System.Drawing.Point(394, 115)
		Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
		Me.EmptySpaceItem4.Size = New System.Drawing.Size(382, 24)
		'
		'LayoutControlItem7
		'
		Me.LayoutControlItem7.Control = Me.BTextEditObjem
		Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 154)
		Me.LayoutControlItem7.Name = "LayoutControlItem7"
		Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem7.Size = New System.Drawing.Size(186, 24)
		Me.LayoutControlItem7.Text = "Objem"
		Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem8
		'
		Me.LayoutControlItem8.Control = Me.BTextEditHmotnost
		Me.LayoutControlItem8.Location = New System.Drawing.Point(226, 154)
		Me.LayoutControlItem8.Name = "LayoutControlItem8"
		Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem8.Size = New System.Drawing.Size(167, 24)
		Me.LayoutControlItem8.Text = "Hmotnosť"
		Me.LayoutControlItem8.TextSize = New System.Drawing.Size(56, 13)
		'
		'EmptySpaceItem7
		'
		Me.EmptySpaceItem7.Location = New System.Drawing.Point(585, 154)
		Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
		Me.EmptySpaceItem7.Size = New System.Drawing.Size(191, 24)
		'
		'EmptySpaceItem5
		'
		Me.EmptySpaceItem5.Location = New System.Drawing.Point(776, 0)
		Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
		Me.EmptySpaceItem5.Size = New System.Drawing.Size(20, 232)
		'
		'LayoutControlItem6
		'
		Me.LayoutControlItem6.Control = Me.BLookUpEditKartaSkupina
		Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 91)
		Me.LayoutControlItem6.Name = "LayoutControlItem6"
		Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem6.Size = New System.Drawing.Size(394, 24)
		Me.LayoutControlItem6.Text = "Skupina"
		Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BLookUpEditColnySadzobnik
		Me.LayoutControlItem1.Location = New System.Drawing.Point(394, 91)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem1.Size = New System.Drawing.Size(335, 24)
		Me.LayoutControlItem1.Text = "Colný sadz."
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
		'
		'EmptySpaceItem8
		'
		Me.EmptySpaceItem8.Location = New System.Drawing.Point(729, 91)
		Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
		Me.EmptySpaceItem8.Size = New System.Drawing.Size(47, 24)
		'
		'EmptySpaceItem10
		'
		Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 24)
		Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 15)
		Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 15)
		Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
		Me.EmptySpaceItem10.Size = New System.Drawing.Size(776, 15)
		Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'EmptySpaceItem9
		'
		Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 139)
		Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 15)
		Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 15)
		Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
		Me.EmptySpaceItem9.Size = New System.Drawing.Size(776, 15)
		Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'EmptySpaceItem11
		'
		Me.EmptySpaceItem11.Location = New System.Drawing.Point(186, 115)
		Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
		Me.EmptySpaceItem11.Size = New System.Drawing.Size(42, 24)
		'
		'EmptySpaceItem12
		'
		Me.EmptySpaceItem12.Location = New System.Drawing.Point(186, 154)
		Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
		Me.EmptySpaceItem12.Size = New System.Drawing.Size(40, 24)
		'
		'LayoutControlItem11
		'
		Me.LayoutControlItem11.Control = Me.BLookUpKategoria1
		Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 178)
		Me.LayoutControlItem11.Name = "LayoutControlItem11"
		Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem11.Size = New System.Drawing.Size(393, 24)
		Me.LayoutControlItem11.Text = "Kategória1"
		Me.LayoutControlItem11.TextSize = New System.Drawing.Size(56, 13)
		'
		'LayoutControlItem10
		'
		Me.LayoutControlItem10.Control = Me.BLookUpKategoria2
		Me.LayoutControlItem10.Location = New System.Drawing.Point(393, 178)
		Me.LayoutControlItem10.Name = "LayoutControlItem10"
		Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.LayoutControlItem10.Size = New System.Drawing.Size(335, 24)
		Me.LayoutControlItem10.Text = "Kategória2"
		Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
		'
		'EmptySpaceItem6
		'
		Me.EmptySpaceItem6.Location = New System.Drawing.Point(728, 178)
		Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
		Me.EmptySpaceItem6.Size = New System.Drawing.Size(48, 54)
		'
		'BLayoutControlItemPlocha
		'
		Me.BLayoutControlItemPlocha.Control = Me.BCalcEditPlocha
		Me.BLayoutControlItemPlocha.Location = New System.Drawing.Point(393, 154)
		Me.BLayoutControlItemPlocha.Name = "BLayoutControlItemPlocha"
		Me.BLayoutControlItemPlocha.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItemPlocha.Size = New System.Drawing.Size(192, 24)
		Me.BLayoutControlItemPlocha.Text = "Plocha"
		Me.BLayoutControlItemPlocha.TextSize = New System.Drawing.Size(56, 13)
		'
		'BEmptySpaceItem1
		'
		Me.BEmptySpaceItem1.Location = New System.Drawing.Point(629, 39)
		Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
		Me.BEmptySpaceItem1.Size = New System.Drawing.Size(147, 28)
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(729, 67)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(47, 24)
		'
		'LayoutControlGroupCharakter
		'
		Me.LayoutControlGroupCharakter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
		Me.LayoutControlGroupCharakter.Location = New System.Drawing.Point(0, 279)
		Me.LayoutControlGroupCharakter.Name = "LayoutControlGroupCharakter"
		Me.LayoutControlGroupCharakter.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroupCharakter.Size = New System.Drawing.Size(822, 99)
		Me.LayoutControlGroupCharakter.Text = "Charakter"
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.XtraUserControlKarta
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
		Me.LayoutControlItem2.Size = New System.Drawing.Size(816, 72)
		Me.LayoutControlItem2.TextVisible = False
		'
		'BCheckEditZJO
		'
		Me.BCheckEditZJO.EnterIndex = 0
		Me.BCheckEditZJO.EnterStop = False
		Me.BCheckEditZJO.HodnotaAutomatickyPamatat = False
		Me.BCheckEditZJO.Location = New System.Drawing.Point(18, 241)
		Me.BCheckEditZJO.Name = "BCheckEditZJO"
		Me.BCheckEditZJO.Properties.Caption = "Zálohovaný jednorázový obal"
		Me.BCheckEditZJO.Size = New System.Drawing.Size(718, 20)
		Me.BCheckEditZJO.StyleController = Me.BLayoutControlKatalogZaklUdaje
		Me.BCheckEditZJO.TabIndex = 62
		'
		'BLayoutControlItemZJO
		'
		Me.BLayoutControlItemZJO.Control = Me.BCheckEditZJO
		Me.BLayoutControlItemZJO.Location = New System.Drawing.Point(0, 202)
		Me.BLayoutControlItemZJO.Name = "BLayoutControlItemZJO"
		Me.BLayoutControlItemZJO.Size = New System.Drawing.Size(728, 30)
		Me.BLayoutControlItemZJO.TextVisible = False
		'
		'uPanelKatalogZaklUdaje
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.BLayoutControlKatalogZaklUdaje)
		Me.Name = "uPanelKatalogZaklUdaje"
		Me.Size = New System.Drawing.Size(822, 378)
		CType(Me.BLayoutControlKatalogZaklUdaje, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControlKatalogZaklUdaje.ResumeLayout(False)
		CType(Me.BTextEditVyska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditSirka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditGTIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCalcEditNakupnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditJKPOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXmnDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BSearchLookUpEditLinqVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditText2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpKategoria5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpKategoria4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditColnySadzobnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BButtonEditEAN1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BButtonEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BImageComboBoxEditTypKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpKategoria3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpKategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BSearchLookUpEditLinqZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditEANpopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDopln1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditRozmer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditAkost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditNorma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditAtest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemJKPOV, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemNakupnaCena, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemGTIN, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemEANpopis, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDlzka, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemSirka, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemVyska, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layNorma, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layAkost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layRozmer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layDopln1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.laySumarnaKarta, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layAtest, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroupKatalog, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemEAN, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroupCharakter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditZJO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemZJO, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
End Namespace
