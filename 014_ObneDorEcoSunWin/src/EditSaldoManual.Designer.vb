Partial Class EditSaldoManual
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSaldoManual))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditMesiacSplatky = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditRocnaSplatka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcPohyb = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonOdstranKalendar = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatNulSpla = New ObneDor.Fw.Win.bDateEdit()
        Me.BSpinEditDenSplatky = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditNulSplat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSpinEditPocSplat = New ObneDor.Fw.Win.bSpinEdit()
        Me.UPanelGridSplKalendar = New uPanelGridSplatkovyKalendar()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPredpisBezDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditFormaUhrady = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditPoslanePocstav = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPoslanePocstav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCisloOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditDruhDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNedavatDoPrikazu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNepocitatPenale = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItemNepocitatPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.pBLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetNorritec = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditAgenda = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditPoslUhr = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditBankovyUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditVarSymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPredpis = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditUhrada = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPredpisCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhradaCm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditCudziaMena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatSplat = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetNorritec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCisloDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUhradene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatumUhrady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPredpisCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUhradeneCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNedavatDoPrikazu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlCisloOP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemRocnaSplatka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMesiacSplatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemRocnaSplatka = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPohyb = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditMesiacSplatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRocnaSplatka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPohyb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatNulSpla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatNulSpla.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDenSplatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNulSplat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocSplat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpisBezDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoslanePocstav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoslanePocstav.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoslanePocstav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedavatDoPrikazu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitatPenale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNepocitatPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetNorritec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoslUhr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoslUhr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVarSymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpisCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhradaCm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCudziaMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatSplat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatSplat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetNorritec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUhradene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPredpisCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUhradeneCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedavatDoPrikazu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlCisloOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRocnaSplatka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMesiacSplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemRocnaSplatka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPohyb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 484)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(724, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditMesiacSplatky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRocnaSplatka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPohyb)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdstranKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatNulSpla)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDenSplatky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNulSplat)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocSplat)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSplKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpisBezDPH)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFormaUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoslanePocstav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoslanePocstav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloOP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedavatDoPrikazu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitatPenale)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.pBLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetNorritec)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditAgenda)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoslUhr)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVarSymbol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrada)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpisCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhradaCm)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCudziaMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatSplat)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(493, 467, 398, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(724, 460)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSpinEditMesiacSplatky
        '
        Me.BSpinEditMesiacSplatky.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditMesiacSplatky.Location = New System.Drawing.Point(486, 355)
        Me.BSpinEditMesiacSplatky.MenuManager = Me.BarManagerEdit
        Me.BSpinEditMesiacSplatky.Name = "BSpinEditMesiacSplatky"
        Me.BSpinEditMesiacSplatky.NoUpAndDown = True
        Me.BSpinEditMesiacSplatky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditMesiacSplatky.Properties.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.BSpinEditMesiacSplatky.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditMesiacSplatky.Size = New System.Drawing.Size(63, 20)
        Me.BSpinEditMesiacSplatky.StyleController = Me.BLayoutControl1
        Me.BSpinEditMesiacSplatky.TabIndex = 209
        '
        'BCheckEditRocnaSplatka
        '
        Me.BCheckEditRocnaSplatka.EnterIndex = 0
        Me.BCheckEditRocnaSplatka.EnterStop = False
        Me.BCheckEditRocnaSplatka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRocnaSplatka.Location = New System.Drawing.Point(407, 331)
        Me.BCheckEditRocnaSplatka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRocnaSplatka.Name = "BCheckEditRocnaSplatka"
        Me.BCheckEditRocnaSplatka.Properties.Caption = "Ročná splátka"
        Me.BCheckEditRocnaSplatka.Size = New System.Drawing.Size(166, 20)
        Me.BCheckEditRocnaSplatka.StyleController = Me.BLayoutControl1
        Me.BCheckEditRocnaSplatka.TabIndex = 208
        '
        'BLookUpEditXpcPohyb
        '
        Me.BLookUpEditXpcPohyb.DajLenPrezeranie = False
        Me.BLookUpEditXpcPohyb.EditValueObject = Nothing
        Me.BLookUpEditXpcPohyb.EnterIndex = 0
        Me.BLookUpEditXpcPohyb.EnterStop = False
        Me.BLookUpEditXpcPohyb.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcPohyb.Location = New System.Drawing.Point(84, 156)
        Me.BLookUpEditXpcPohyb.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPohyb.Name = "BLookUpEditXpcPohyb"
        Me.BLookUpEditXpcPohyb.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPohyb.NoUpAndDown = True
        Me.BLookUpEditXpcPohyb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcPohyb.Size = New System.Drawing.Size(276, 20)
        Me.BLookUpEditXpcPohyb.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPohyb.TabIndex = 207
        Me.BLookUpEditXpcPohyb.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonOdstranKalendar
        '
        Me.BSimpleButtonOdstranKalendar.EnterIndex = 0
        Me.BSimpleButtonOdstranKalendar.EnterMoveNextControl = False
        Me.BSimpleButtonOdstranKalendar.EnterStop = False
        Me.BSimpleButtonOdstranKalendar.Location = New System.Drawing.Point(364, 407)
        Me.BSimpleButtonOdstranKalendar.Name = "BSimpleButtonOdstranKalendar"
        Me.BSimpleButtonOdstranKalendar.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdstranKalendar.Size = New System.Drawing.Size(166, 22)
        Me.BSimpleButtonOdstranKalendar.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOdstranKalendar.TabIndex = 206
        Me.BSimpleButtonOdstranKalendar.Text = "Vymazať splátkový kalendár"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(194, 407)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(166, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 205
        Me.BSimpleButton1.Text = "Generovať splátkový kalendár"
        '
        'BDateEditDatNulSpla
        '
        Me.BDateEditDatNulSpla.EditValue = Nothing
        Me.BDateEditDatNulSpla.EnterIndex = 0
        Me.BDateEditDatNulSpla.EnterStop = False
        Me.BDateEditDatNulSpla.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatNulSpla.Location = New System.Drawing.Point(297, 307)
        Me.BDateEditDatNulSpla.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatNulSpla.Name = "BDateEditDatNulSpla"
        Me.BDateEditDatNulSpla.NoUpAndDown = True
        Me.BDateEditDatNulSpla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatNulSpla.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatNulSpla.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatNulSpla.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatNulSpla.Size = New System.Drawing.Size(106, 20)
        Me.BDateEditDatNulSpla.StyleController = Me.BLayoutControl1
        Me.BDateEditDatNulSpla.TabIndex = 204
        '
        'BSpinEditDenSplatky
        '
        Me.BSpinEditDenSplatky.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditDenSplatky.Location = New System.Drawing.Point(301, 331)
        Me.BSpinEditDenSplatky.MenuManager = Me.BarManagerEdit
        Me.BSpinEditDenSplatky.Name = "BSpinEditDenSplatky"
        Me.BSpinEditDenSplatky.NoUpAndDown = True
        Me.BSpinEditDenSplatky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditDenSplatky.Size = New System.Drawing.Size(102, 20)
        Me.BSpinEditDenSplatky.StyleController = Me.BLayoutControl1
        Me.BSpinEditDenSplatky.TabIndex = 203
        '
        'BCalcEditNulSplat
        '
        Me.BCalcEditNulSplat.EnterIndex = 0
        Me.BCalcEditNulSplat.EnterStop = False
        Me.BCalcEditNulSplat.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNulSplat.Location = New System.Drawing.Point(96, 307)
        Me.BCalcEditNulSplat.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNulSplat.Name = "BCalcEditNulSplat"
        Me.BCalcEditNulSplat.NemenitDisabledColor = False
        Me.BCalcEditNulSplat.NezobrazovatKalkulacku = True
        Me.BCalcEditNulSplat.NezobrazovatNulu = False
        Me.BCalcEditNulSplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNulSplat.Size = New System.Drawing.Size(94, 20)
        Me.BCalcEditNulSplat.StyleController = Me.BLayoutControl1
        Me.BCalcEditNulSplat.TabIndex = 202
        Me.BCalcEditNulSplat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditPocSplat
        '
        Me.BSpinEditPocSplat.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPocSplat.Location = New System.Drawing.Point(96, 331)
        Me.BSpinEditPocSplat.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPocSplat.Name = "BSpinEditPocSplat"
        Me.BSpinEditPocSplat.NoUpAndDown = True
        Me.BSpinEditPocSplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPocSplat.Size = New System.Drawing.Size(94, 20)
        Me.BSpinEditPocSplat.StyleController = Me.BLayoutControl1
        Me.BSpinEditPocSplat.TabIndex = 201
        '
        'UPanelGridSplKalendar
        '
        Me.UPanelGridSplKalendar.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSplKalendar.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSplKalendar.ChangeColumnsDict = Nothing
        Me.UPanelGridSplKalendar.DataObjectType = Nothing
        Me.UPanelGridSplKalendar.DataSource = Nothing
        Me.UPanelGridSplKalendar.DataTypeCollection = Nothing
        Me.UPanelGridSplKalendar.DC_Postfix = ""
        Me.UPanelGridSplKalendar.ExportImport = False
        Me.UPanelGridSplKalendar.filteringUIContext = Nothing
        Me.UPanelGridSplKalendar.FormatColumnsDict = Nothing
        Me.UPanelGridSplKalendar.GridID = Nothing
        Me.UPanelGridSplKalendar.GridStatusBar = CType(0, Byte)
        Me.UPanelGridSplKalendar.IsLinqDatasource = False
        Me.UPanelGridSplKalendar.jePrezeraciMod = False
        Me.UPanelGridSplKalendar.KontrolovatChybneSumare = False
        Me.UPanelGridSplKalendar.LinqIFSource = Nothing
        Me.UPanelGridSplKalendar.Location = New System.Drawing.Point(24, 297)
        Me.UPanelGridSplKalendar.MaSumary = False
        Me.UPanelGridSplKalendar.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSplKalendar.Name = "UPanelGridSplKalendar"
        Me.UPanelGridSplKalendar.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSplKalendar.NechcemNacitavatPohlady = False
        Me.UPanelGridSplKalendar.NechcemSpravuFiltrov = False
        Me.UPanelGridSplKalendar.NedavatMesiacDoTextu = False
        Me.UPanelGridSplKalendar.NotSaveRestore = False
        Me.UPanelGridSplKalendar.oAplikaciaData = Nothing
        Me.UPanelGridSplKalendar.oAplikaciaWin = Nothing
        Me.UPanelGridSplKalendar.ObdobiePanelu = Nothing
        Me.UPanelGridSplKalendar.Oid = ""
        Me.UPanelGridSplKalendar.oStlpceHelper = Nothing
        Me.UPanelGridSplKalendar.ParentPanel = Nothing
        Me.UPanelGridSplKalendar.PivotForm = Nothing
        Me.UPanelGridSplKalendar.PomObjectType = Nothing
        Me.UPanelGridSplKalendar.PovolDragDropNaPaneli = False
        Me.UPanelGridSplKalendar.PriamaTlac = False
        Me.UPanelGridSplKalendar.QuickSearchEnabled = False
        Me.UPanelGridSplKalendar.RiadkovaEditacia = False
        Me.UPanelGridSplKalendar.RokVisible = False
        Me.UPanelGridSplKalendar.SchovavatTooBar = False
        Me.UPanelGridSplKalendar.SchovavatZalozku = False
        Me.UPanelGridSplKalendar.Size = New System.Drawing.Size(676, 142)
        Me.UPanelGridSplKalendar.SpravcaRozlozeni = Nothing
        Me.UPanelGridSplKalendar.StlpcePostFix = Nothing
        Me.UPanelGridSplKalendar.StlpcePostFixPivot = Nothing
        Me.UPanelGridSplKalendar.TabIndex = 199
        Me.UPanelGridSplKalendar.Uow = Nothing
        Me.UPanelGridSplKalendar.UseQuickSearch = True
        Me.UPanelGridSplKalendar.ZakazKopia = False
        Me.UPanelGridSplKalendar.ZobrazitBarNadpis = True
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDobropis.Location = New System.Drawing.Point(217, 190)
        Me.BCheckEditDobropis.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.Caption = "Dobropis"
        Me.BCheckEditDobropis.Size = New System.Drawing.Size(178, 20)
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        Me.BCheckEditDobropis.TabIndex = 198
        '
        'BCalcEditPredpisBezDPH
        '
        Me.BCalcEditPredpisBezDPH.EnterIndex = 0
        Me.BCalcEditPredpisBezDPH.EnterStop = False
        Me.BCalcEditPredpisBezDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpisBezDPH.Location = New System.Drawing.Point(289, 214)
        Me.BCalcEditPredpisBezDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredpisBezDPH.Name = "BCalcEditPredpisBezDPH"
        Me.BCalcEditPredpisBezDPH.NemenitDisabledColor = False
        Me.BCalcEditPredpisBezDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpisBezDPH.NezobrazovatNulu = False
        Me.BCalcEditPredpisBezDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPredpisBezDPH.Size = New System.Drawing.Size(106, 20)
        Me.BCalcEditPredpisBezDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpisBezDPH.TabIndex = 197
        Me.BCalcEditPredpisBezDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditFormaUhrady
        '
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditFormaUhrady.Location = New System.Drawing.Point(617, 108)
        Me.BImageComboBoxEditFormaUhrady.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditFormaUhrady.Size = New System.Drawing.Size(95, 20)
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditFormaUhrady.TabIndex = 196
        '
        'BDateEditPoslanePocstav
        '
        Me.BDateEditPoslanePocstav.EditValue = Nothing
        Me.BDateEditPoslanePocstav.EnterIndex = 0
        Me.BDateEditPoslanePocstav.EnterStop = False
        Me.BDateEditPoslanePocstav.HodnotaAutomatickyPamatat = False
        Me.BDateEditPoslanePocstav.Location = New System.Drawing.Point(265, 132)
        Me.BDateEditPoslanePocstav.MenuManager = Me.BarManagerEdit
        Me.BDateEditPoslanePocstav.Name = "BDateEditPoslanePocstav"
        Me.BDateEditPoslanePocstav.NoUpAndDown = True
        Me.BDateEditPoslanePocstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoslanePocstav.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoslanePocstav.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPoslanePocstav.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPoslanePocstav.Size = New System.Drawing.Size(95, 20)
        Me.BDateEditPoslanePocstav.StyleController = Me.BLayoutControl1
        Me.BDateEditPoslanePocstav.TabIndex = 195
        '
        'BCalcEditPoslanePocstav
        '
        Me.BCalcEditPoslanePocstav.EnterIndex = 0
        Me.BCalcEditPoslanePocstav.EnterStop = False
        Me.BCalcEditPoslanePocstav.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoslanePocstav.Location = New System.Drawing.Point(84, 132)
        Me.BCalcEditPoslanePocstav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoslanePocstav.Name = "BCalcEditPoslanePocstav"
        Me.BCalcEditPoslanePocstav.NemenitDisabledColor = False
        Me.BCalcEditPoslanePocstav.NezobrazovatKalkulacku = True
        Me.BCalcEditPoslanePocstav.NezobrazovatNulu = False
        Me.BCalcEditPoslanePocstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoslanePocstav.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditPoslanePocstav.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoslanePocstav.TabIndex = 194
        Me.BCalcEditPoslanePocstav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCisloOP
        '
        Me.BTextEditCisloOP.EnterIndex = 0
        Me.BTextEditCisloOP.EnterStop = False
        Me.BTextEditCisloOP.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloOP.Location = New System.Drawing.Point(446, 108)
        Me.BTextEditCisloOP.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloOP.Name = "BTextEditCisloOP"
        Me.BTextEditCisloOP.NoUpAndDown = True
        Me.BTextEditCisloOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloOP.Size = New System.Drawing.Size(95, 20)
        Me.BTextEditCisloOP.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloOP.TabIndex = 193
        '
        'BLookUpEditDruhDokladu
        '
        Me.BLookUpEditDruhDokladu.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokladu.EditValueObject = Nothing
        Me.BLookUpEditDruhDokladu.EnterIndex = 0
        Me.BLookUpEditDruhDokladu.EnterStop = False
        Me.BLookUpEditDruhDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhDokladu.Location = New System.Drawing.Point(446, 36)
        Me.BLookUpEditDruhDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhDokladu.Name = "BLookUpEditDruhDokladu"
        Me.BLookUpEditDruhDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokladu.NoUpAndDown = True
        Me.BLookUpEditDruhDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruhDokladu.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditDruhDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDokladu.TabIndex = 192
        Me.BLookUpEditDruhDokladu.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNepocitatPenale
        '
        Me.BCheckEditNepocitatPenale.EnterIndex = 0
        Me.BCheckEditNepocitatPenale.EnterStop = False
        Me.BCheckEditNepocitatPenale.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNepocitatPenale.Location = New System.Drawing.Point(374, 156)
        Me.BCheckEditNepocitatPenale.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitatPenale.Name = "BCheckEditNepocitatPenale"
        Me.BCheckEditNepocitatPenale.Properties.Caption = "Nepočítať penále"
        Me.BCheckEditNepocitatPenale.Size = New System.Drawing.Size(338, 20)
        Me.BCheckEditNepocitatPenale.StyleController = Me.BLayoutControl1
        Me.BCheckEditNepocitatPenale.TabIndex = 210
        '
        'LayoutControlItemNepocitatPenale
        '
        Me.LayoutControlItemNepocitatPenale.Control = Me.BCheckEditNepocitatPenale
        Me.LayoutControlItemNepocitatPenale.Location = New System.Drawing.Point(362, 144)
        Me.LayoutControlItemNepocitatPenale.Name = "LayoutControlItemNepocitatPenale"
        Me.LayoutControlItemNepocitatPenale.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItemNepocitatPenale.Text = "Nepočítať penále"
        Me.LayoutControlItemNepocitatPenale.TextVisible = False
        '
        'BCheckEditNedavatDoPrikazu
        '
        Me.BCheckEditNedavatDoPrikazu.EnterIndex = 0
        Me.BCheckEditNedavatDoPrikazu.EnterStop = False
        Me.BCheckEditNedavatDoPrikazu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNedavatDoPrikazu.Location = New System.Drawing.Point(374, 132)
        Me.BCheckEditNedavatDoPrikazu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedavatDoPrikazu.Name = "BCheckEditNedavatDoPrikazu"
        Me.BCheckEditNedavatDoPrikazu.Properties.Caption = "Nedávať do príkazu"
        Me.BCheckEditNedavatDoPrikazu.Size = New System.Drawing.Size(338, 20)
        Me.BCheckEditNedavatDoPrikazu.StyleController = Me.BLayoutControl1
        Me.BCheckEditNedavatDoPrikazu.TabIndex = 191
        '
        'BLookUpEditStav
        '
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditStav.Location = New System.Drawing.Point(265, 108)
        Me.BLookUpEditStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        Me.BLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditStav.Size = New System.Drawing.Size(95, 20)
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.TabIndex = 190
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZodpovedny.Location = New System.Drawing.Point(84, 108)
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Size = New System.Drawing.Size(95, 20)
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.TabIndex = 189
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'pBLookUpEditXpcHS
        '
        Me.pBLookUpEditXpcHS.DajLenPrezeranie = False
        Me.pBLookUpEditXpcHS.EditValueObject = Nothing
        Me.pBLookUpEditXpcHS.EnterIndex = 0
        Me.pBLookUpEditXpcHS.EnterMoveNextControl = True
        Me.pBLookUpEditXpcHS.EnterStop = False
        Me.pBLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        Me.pBLookUpEditXpcHS.Location = New System.Drawing.Point(265, 84)
        Me.pBLookUpEditXpcHS.Name = "pBLookUpEditXpcHS"
        Me.pBLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.pBLookUpEditXpcHS.NoUpAndDown = True
        Me.pBLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pBLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pBLookUpEditXpcHS.Properties.NullText = "-"
        Me.pBLookUpEditXpcHS.Size = New System.Drawing.Size(95, 20)
        Me.pBLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.pBLookUpEditXpcHS.TabIndex = 188
        Me.pBLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetNorritec
        '
        Me.BLookUpEditUcetNorritec.DajLenPrezeranie = False
        Me.BLookUpEditUcetNorritec.EditValueObject = Nothing
        Me.BLookUpEditUcetNorritec.EnterIndex = 0
        Me.BLookUpEditUcetNorritec.EnterMoveNextControl = True
        Me.BLookUpEditUcetNorritec.EnterStop = False
        Me.BLookUpEditUcetNorritec.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetNorritec.Location = New System.Drawing.Point(84, 84)
        Me.BLookUpEditUcetNorritec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetNorritec.Name = "BLookUpEditUcetNorritec"
        Me.BLookUpEditUcetNorritec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetNorritec.NoUpAndDown = True
        Me.BLookUpEditUcetNorritec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetNorritec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetNorritec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetNorritec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetNorritec.Properties.NullText = "-"
        Me.BLookUpEditUcetNorritec.Size = New System.Drawing.Size(95, 20)
        Me.BLookUpEditUcetNorritec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetNorritec.TabIndex = 186
        Me.BLookUpEditUcetNorritec.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(446, 84)
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(266, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabIndex = 185
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditAgenda
        '
        Me.BLookUpEditAgenda.EnterIndex = 0
        Me.BLookUpEditAgenda.EnterMoveNextControl = True
        Me.BLookUpEditAgenda.EnterStop = False
        Me.BLookUpEditAgenda.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditAgenda.Location = New System.Drawing.Point(446, 12)
        Me.BLookUpEditAgenda.Name = "BLookUpEditAgenda"
        Me.BLookUpEditAgenda.NoUpAndDown = True
        Me.BLookUpEditAgenda.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditAgenda.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditAgenda.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditAgenda.Properties.NullText = "-"
        Me.BLookUpEditAgenda.Size = New System.Drawing.Size(266, 20)
        Me.BLookUpEditAgenda.StyleController = Me.BLayoutControl1
        Me.BLookUpEditAgenda.TabIndex = 184
        '
        'BDateEditPoslUhr
        '
        Me.BDateEditPoslUhr.EditValue = Nothing
        Me.BDateEditPoslUhr.EnterIndex = 0
        Me.BDateEditPoslUhr.EnterStop = False
        Me.BDateEditPoslUhr.HodnotaAutomatickyPamatat = False
        Me.BDateEditPoslUhr.Location = New System.Drawing.Point(289, 238)
        Me.BDateEditPoslUhr.Name = "BDateEditPoslUhr"
        Me.BDateEditPoslUhr.NoUpAndDown = True
        Me.BDateEditPoslUhr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoslUhr.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoslUhr.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPoslUhr.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPoslUhr.Size = New System.Drawing.Size(106, 20)
        Me.BDateEditPoslUhr.StyleController = Me.BLayoutControl1
        Me.BDateEditPoslUhr.TabIndex = 183
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 0
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMena.Location = New System.Drawing.Point(107, 190)
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMena.Properties.NullText = "-"
        Me.BLookUpEditMena.Size = New System.Drawing.Size(96, 20)
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.TabIndex = 166
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditBankovyUcet
        '
        Me.BLookUpEditBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditBankovyUcet.DetailMember = Nothing
        Me.BLookUpEditBankovyUcet.EditValue = "-"
        Me.BLookUpEditBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditBankovyUcet.EnterIndex = 0
        Me.BLookUpEditBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditBankovyUcet.EnterStop = False
        Me.BLookUpEditBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditBankovyUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditBankovyUcet.Location = New System.Drawing.Point(446, 60)
        Me.BLookUpEditBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditBankovyUcet.Name = "BLookUpEditBankovyUcet"
        Me.BLookUpEditBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        EditorButtonImageOptions1.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        SerializableAppearanceObject1.Options.UseTextOptions = True
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        SerializableAppearanceObject1.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject1.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        SerializableAppearanceObject2.Options.UseTextOptions = True
        SerializableAppearanceObject2.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        SerializableAppearanceObject2.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject2.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        SerializableAppearanceObject3.Options.UseTextOptions = True
        SerializableAppearanceObject3.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        SerializableAppearanceObject3.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject3.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        SerializableAppearanceObject4.Options.UseTextOptions = True
        SerializableAppearanceObject4.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        SerializableAppearanceObject4.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject4.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLookUpEditBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Kontrola IBAN na Finančnej správe", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BLookUpEditBankovyUcet.Properties.ImmediatePopup = True
        Me.BLookUpEditBankovyUcet.Properties.NullText = "-"
        Me.BLookUpEditBankovyUcet.Size = New System.Drawing.Size(266, 20)
        Me.BLookUpEditBankovyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditBankovyUcet.TabIndex = 163
        Me.BLookUpEditBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditBankovyUcet.VypniGridTlacitko = False
        Me.BLookUpEditBankovyUcet.VypniNovy = False
        Me.BLookUpEditBankovyUcet.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(84, 60)
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(276, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabIndex = 156
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVarSymbol
        '
        Me.BTextEditVarSymbol.EnterIndex = 0
        Me.BTextEditVarSymbol.EnterStop = False
        Me.BTextEditVarSymbol.HodnotaAutomatickyPamatat = False
        Me.BTextEditVarSymbol.Location = New System.Drawing.Point(84, 36)
        Me.BTextEditVarSymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditVarSymbol.Name = "BTextEditVarSymbol"
        Me.BTextEditVarSymbol.NoUpAndDown = True
        Me.BTextEditVarSymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditVarSymbol.Size = New System.Drawing.Size(95, 20)
        Me.BTextEditVarSymbol.StyleController = Me.BLayoutControl1
        Me.BTextEditVarSymbol.TabIndex = 147
        '
        'BCalcEditPredpis
        '
        Me.BCalcEditPredpis.EnterIndex = 0
        Me.BCalcEditPredpis.EnterStop = False
        Me.BCalcEditPredpis.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpis.Location = New System.Drawing.Point(84, 214)
        Me.BCalcEditPredpis.Name = "BCalcEditPredpis"
        Me.BCalcEditPredpis.NemenitDisabledColor = False
        Me.BCalcEditPredpis.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpis.NezobrazovatNulu = False
        Me.BCalcEditPredpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpis.Properties.Mask.EditMask = "c2"
        Me.BCalcEditPredpis.Size = New System.Drawing.Size(119, 20)
        Me.BCalcEditPredpis.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpis.TabIndex = 12
        Me.BCalcEditPredpis.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(84, 12)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(95, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 11
        '
        'BCalcEditUhrada
        '
        Me.BCalcEditUhrada.EnterIndex = 0
        Me.BCalcEditUhrada.EnterStop = False
        Me.BCalcEditUhrada.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrada.Location = New System.Drawing.Point(84, 238)
        Me.BCalcEditUhrada.Name = "BCalcEditUhrada"
        Me.BCalcEditUhrada.NemenitDisabledColor = False
        Me.BCalcEditUhrada.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrada.NezobrazovatNulu = False
        Me.BCalcEditUhrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrada.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrada.Size = New System.Drawing.Size(119, 20)
        Me.BCalcEditUhrada.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrada.TabIndex = 12
        Me.BCalcEditUhrada.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredpisCM
        '
        Me.BCalcEditPredpisCM.EnterIndex = 0
        Me.BCalcEditPredpisCM.EnterStop = False
        Me.BCalcEditPredpisCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpisCM.Location = New System.Drawing.Point(481, 214)
        Me.BCalcEditPredpisCM.Name = "BCalcEditPredpisCM"
        Me.BCalcEditPredpisCM.NemenitDisabledColor = False
        Me.BCalcEditPredpisCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpisCM.NezobrazovatNulu = False
        Me.BCalcEditPredpisCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpisCM.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditPredpisCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpisCM.TabIndex = 12
        Me.BCalcEditPredpisCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhradaCm
        '
        Me.BCalcEditUhradaCm.EnterIndex = 0
        Me.BCalcEditUhradaCm.EnterStop = False
        Me.BCalcEditUhradaCm.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhradaCm.Location = New System.Drawing.Point(481, 238)
        Me.BCalcEditUhradaCm.Name = "BCalcEditUhradaCm"
        Me.BCalcEditUhradaCm.NemenitDisabledColor = False
        Me.BCalcEditUhradaCm.NezobrazovatKalkulacku = True
        Me.BCalcEditUhradaCm.NezobrazovatNulu = False
        Me.BCalcEditUhradaCm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhradaCm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhradaCm.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditUhradaCm.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhradaCm.TabIndex = 12
        Me.BCalcEditUhradaCm.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditCudziaMena
        '
        Me.BCheckEditCudziaMena.EnterIndex = 0
        Me.BCheckEditCudziaMena.EnterStop = False
        Me.BCheckEditCudziaMena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCudziaMena.Location = New System.Drawing.Point(12, 190)
        Me.BCheckEditCudziaMena.Name = "BCheckEditCudziaMena"
        Me.BCheckEditCudziaMena.Properties.Caption = "Cudzia mena"
        Me.BCheckEditCudziaMena.Size = New System.Drawing.Size(91, 20)
        Me.BCheckEditCudziaMena.StyleController = Me.BLayoutControl1
        Me.BCheckEditCudziaMena.TabIndex = 145
        Me.BCheckEditCudziaMena.TabStop = False
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloDokladu.Location = New System.Drawing.Point(265, 36)
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NemenitDisabledColor = False
        Me.BTextEditCisloDokladu.NezobrazovatKalkulacku = True
        Me.BTextEditCisloDokladu.NezobrazovatNulu = False
        Me.BTextEditCisloDokladu.Size = New System.Drawing.Size(95, 20)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDokladu.TabIndex = 147
        Me.BTextEditCisloDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatSplat
        '
        Me.BDateEditDatSplat.EditValue = Nothing
        Me.BDateEditDatSplat.EnterIndex = 0
        Me.BDateEditDatSplat.EnterStop = False
        Me.BDateEditDatSplat.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatSplat.Location = New System.Drawing.Point(265, 12)
        Me.BDateEditDatSplat.Name = "BDateEditDatSplat"
        Me.BDateEditDatSplat.NoUpAndDown = True
        Me.BDateEditDatSplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatSplat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatSplat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatSplat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatSplat.Size = New System.Drawing.Size(95, 20)
        Me.BDateEditDatSplat.StyleController = Me.BLayoutControl1
        Me.BDateEditDatSplat.TabIndex = 11
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNepocitatPenale, Me.layDatum, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem21, Me.layCM, Me.LayoutControlItem2, Me.LayoutControlItemUcetNorritec, Me.EmptySpaceItem4, Me.LayoutControlItem8, Me.layCisloDokladu, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.layUhradene, Me.layDatumUhrady, Me.layPredpisCM, Me.layUhradeneCM, Me.EmptySpaceItem3, Me.layMena, Me.EmptySpaceItem6, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItemNedavatDoPrikazu, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.BLayoutControlItem1, Me.LayoutControlItem18, Me.EmptySpaceItem5, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlCisloOP, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BTabbedGroup1, Me.BLayoutControlItemPohyb, Me.BEmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(724, 463)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layDatum
        '
        Me.layDatum.Control = Me.BDateEditDatum
        Me.layDatum.CustomizationFormText = "Dátum"
        Me.layDatum.Location = New System.Drawing.Point(0, 0)
        Me.layDatum.Name = "layDatum"
        Me.layDatum.Size = New System.Drawing.Size(171, 24)
        Me.layDatum.Text = "Dátum"
        Me.layDatum.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BDateEditDatSplat
        Me.LayoutControlItem14.CustomizationFormText = "Dátum"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(181, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem14.Text = "Splatnosť"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItem12.Location = New System.Drawing.Point(362, 72)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItem12.Text = "Zákazka"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.pBLookUpEditXpcHS
        Me.LayoutControlItem21.Location = New System.Drawing.Point(181, 72)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem21.Text = "HS"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(67, 13)
        '
        'layCM
        '
        Me.layCM.Control = Me.BCheckEditCudziaMena
        Me.layCM.CustomizationFormText = "LayoutControlItem11"
        Me.layCM.Location = New System.Drawing.Point(0, 178)
        Me.layCM.Name = "layCM"
        Me.layCM.Size = New System.Drawing.Size(95, 24)
        Me.layCM.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditBankovyUcet
        Me.LayoutControlItem2.Location = New System.Drawing.Point(362, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItem2.Text = "Bank.účet"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItemUcetNorritec
        '
        Me.LayoutControlItemUcetNorritec.Control = Me.BLookUpEditUcetNorritec
        Me.LayoutControlItemUcetNorritec.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemUcetNorritec.Name = "LayoutControlItemUcetNorritec"
        Me.LayoutControlItemUcetNorritec.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItemUcetNorritec.Text = "Účet"
        Me.LayoutControlItemUcetNorritec.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(387, 178)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(317, 24)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditVarSymbol
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem8.Text = "Var.symbol"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(67, 13)
        '
        'layCisloDokladu
        '
        Me.layCisloDokladu.Control = Me.BTextEditCisloDokladu
        Me.layCisloDokladu.CustomizationFormText = "Variabilný symbol"
        Me.layCisloDokladu.Location = New System.Drawing.Point(181, 24)
        Me.layCisloDokladu.Name = "layCisloDokladu"
        Me.layCisloDokladu.Size = New System.Drawing.Size(171, 24)
        Me.layCisloDokladu.Text = "Číslo dokladu"
        Me.layCisloDokladu.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(352, 24)
        Me.LayoutControlItem1.Text = "Organizácia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPredpis
        Me.LayoutControlItem4.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 202)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem4.Text = "Predpis"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'layUhradene
        '
        Me.layUhradene.Control = Me.BCalcEditUhrada
        Me.layUhradene.CustomizationFormText = "Uhrada"
        Me.layUhradene.Location = New System.Drawing.Point(0, 226)
        Me.layUhradene.Name = "layUhradene"
        Me.layUhradene.Size = New System.Drawing.Size(195, 24)
        Me.layUhradene.Text = "Suma úhrad"
        Me.layUhradene.TextSize = New System.Drawing.Size(67, 13)
        '
        'layDatumUhrady
        '
        Me.layDatumUhrady.Control = Me.BDateEditPoslUhr
        Me.layDatumUhrady.Location = New System.Drawing.Point(205, 226)
        Me.layDatumUhrady.Name = "layDatumUhrady"
        Me.layDatumUhrady.Size = New System.Drawing.Size(182, 24)
        Me.layDatumUhrady.Text = "Posl.úhrada"
        Me.layDatumUhrady.TextSize = New System.Drawing.Size(67, 13)
        '
        'layPredpisCM
        '
        Me.layPredpisCM.Control = Me.BCalcEditPredpisCM
        Me.layPredpisCM.CustomizationFormText = "Uhrada"
        Me.layPredpisCM.Location = New System.Drawing.Point(397, 202)
        Me.layPredpisCM.Name = "layPredpisCM"
        Me.layPredpisCM.Size = New System.Drawing.Size(179, 24)
        Me.layPredpisCM.Text = "Predpis v CM"
        Me.layPredpisCM.TextSize = New System.Drawing.Size(67, 13)
        '
        'layUhradeneCM
        '
        Me.layUhradeneCM.Control = Me.BCalcEditUhradaCm
        Me.layUhradeneCM.CustomizationFormText = "Uhrada"
        Me.layUhradeneCM.Location = New System.Drawing.Point(397, 226)
        Me.layUhradeneCM.Name = "layUhradaCM"
        Me.layUhradeneCM.Size = New System.Drawing.Size(179, 24)
        Me.layUhradeneCM.Text = "Uhrad. v CM"
        Me.layUhradeneCM.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(576, 202)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(128, 48)
        '
        'layMena
        '
        Me.layMena.Control = Me.BLookUpEditMena
        Me.layMena.Location = New System.Drawing.Point(95, 178)
        Me.layMena.Name = "layMena"
        Me.layMena.Size = New System.Drawing.Size(100, 24)
        Me.layMena.Text = "Mena"
        Me.layMena.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(704, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditZodpovedny
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem3.Text = "Zodpovedný"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditStav
        Me.LayoutControlItem5.Location = New System.Drawing.Point(181, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem5.Text = "Stav"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItemNedavatDoPrikazu
        '
        Me.LayoutControlItemNedavatDoPrikazu.Control = Me.BCheckEditNedavatDoPrikazu
        Me.LayoutControlItemNedavatDoPrikazu.Location = New System.Drawing.Point(362, 120)
        Me.LayoutControlItemNedavatDoPrikazu.Name = "LayoutControlItemNedavatDoPrikazu"
        Me.LayoutControlItemNedavatDoPrikazu.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItemNedavatDoPrikazu.Text = "Nedávať do príkazu"
        Me.LayoutControlItemNedavatDoPrikazu.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(352, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 144)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(171, 72)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(195, 178)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(387, 202)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditDruhDokladu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(362, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(194, 24)
        Me.BLayoutControlItem1.Text = "Druh dokladu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditAgenda
        Me.LayoutControlItem18.Location = New System.Drawing.Point(362, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItem18.Text = "Agenda"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(556, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(148, 24)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPoslanePocstav
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItem2.Text = "Poslané PS"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditPoslanePocstav
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(181, 120)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItem3.Text = "k dátumu"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlCisloOP
        '
        Me.BLayoutControlCisloOP.Control = Me.BTextEditCisloOP
        Me.BLayoutControlCisloOP.Location = New System.Drawing.Point(362, 96)
        Me.BLayoutControlCisloOP.Name = "BLayoutControlCisloOP"
        Me.BLayoutControlCisloOP.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlCisloOP.Text = "Číslo OP"
        Me.BLayoutControlCisloOP.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditFormaUhrady
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(533, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItem4.Text = "Forma úhrady"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPredpisBezDPH
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(205, 202)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem5.Text = "Bez DPH"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditDobropis
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(205, 178)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 250)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup2
        Me.BTabbedGroup1.Size = New System.Drawing.Size(704, 193)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8, Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem11, Me.BEmptySpaceItem2, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItemRocnaSplatka, Me.BLayoutControlItemMesiacSplatky, Me.BEmptySpaceItemRocnaSplatka})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(680, 146)
        Me.BLayoutControlGroup2.Text = "Parametre splátkového kalendára"
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BSpinEditPocSplat
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(170, 24)
        Me.BLayoutControlItem8.Text = "Počet splátok"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 136)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(680, 10)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(680, 10)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BDateEditDatNulSpla
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(170, 10)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(213, 24)
        Me.BLayoutControlItem11.Text = "Dátum nultej splátky"
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(98, 13)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 58)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(383, 52)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(383, 52)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(383, 52)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BSimpleButton1
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(170, 110)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(170, 26)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BSimpleButtonOdstranKalendar
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(340, 110)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(170, 26)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(510, 110)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(170, 26)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 110)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(170, 26)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(383, 58)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(297, 52)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(297, 52)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(297, 52)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditNulSplat
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 10)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(170, 24)
        Me.BLayoutControlItem9.Text = "Nultá splátka"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BSpinEditDenSplatky
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(170, 34)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(213, 24)
        Me.BLayoutControlItem10.Text = "Deň splátky v mesiaci"
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BLayoutControlItemRocnaSplatka
        '
        Me.BLayoutControlItemRocnaSplatka.Control = Me.BCheckEditRocnaSplatka
        Me.BLayoutControlItemRocnaSplatka.Location = New System.Drawing.Point(383, 10)
        Me.BLayoutControlItemRocnaSplatka.Name = "BLayoutControlItemRocnaSplatka"
        Me.BLayoutControlItemRocnaSplatka.Size = New System.Drawing.Size(170, 24)
        Me.BLayoutControlItemRocnaSplatka.TextVisible = False
        '
        'BLayoutControlItemMesiacSplatky
        '
        Me.BLayoutControlItemMesiacSplatky.Control = Me.BSpinEditMesiacSplatky
        Me.BLayoutControlItemMesiacSplatky.Location = New System.Drawing.Point(383, 34)
        Me.BLayoutControlItemMesiacSplatky.Name = "BLayoutControlItemMesiacSplatky"
        Me.BLayoutControlItemMesiacSplatky.Size = New System.Drawing.Size(170, 24)
        Me.BLayoutControlItemMesiacSplatky.Text = "Mesiac splátky"
        Me.BLayoutControlItemMesiacSplatky.TextSize = New System.Drawing.Size(67, 13)
        '
        'BEmptySpaceItemRocnaSplatka
        '
        Me.BEmptySpaceItemRocnaSplatka.Location = New System.Drawing.Point(553, 10)
        Me.BEmptySpaceItemRocnaSplatka.Name = "BEmptySpaceItemRocnaSplatka"
        Me.BEmptySpaceItemRocnaSplatka.Size = New System.Drawing.Size(127, 48)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(680, 146)
        Me.BLayoutControlGroup1.Text = "Splátkový kalendár"
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.UPanelGridSplKalendar
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(680, 146)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItemPohyb
        '
        Me.BLayoutControlItemPohyb.Control = Me.BLookUpEditXpcPohyb
        Me.BLayoutControlItemPohyb.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItemPohyb.Name = "BLayoutControlItemPohyb"
        Me.BLayoutControlItemPohyb.Size = New System.Drawing.Size(352, 24)
        Me.BLayoutControlItemPohyb.Text = "Pohyb"
        Me.BLayoutControlItemPohyb.TextSize = New System.Drawing.Size(67, 13)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(352, 144)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        '
        'EditSaldoManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(724, 528)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSaldoManual"
        Me.Text = "Doklad norritec (manuálne zadaný)"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditMesiacSplatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRocnaSplatka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPohyb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatNulSpla.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatNulSpla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDenSplatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNulSplat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocSplat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpisBezDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoslanePocstav.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoslanePocstav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoslanePocstav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedavatDoPrikazu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitatPenale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNepocitatPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetNorritec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoslUhr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoslUhr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVarSymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpisCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhradaCm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCudziaMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatSplat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatSplat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetNorritec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUhradene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPredpisCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUhradeneCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedavatDoPrikazu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlCisloOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRocnaSplatka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMesiacSplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemRocnaSplatka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPohyb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
