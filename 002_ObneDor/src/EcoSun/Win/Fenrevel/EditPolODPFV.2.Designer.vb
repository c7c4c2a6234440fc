Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditPolODPFV
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'Poznámka: nasledujúca procedúra je vyžadovaná Návrhárom systému Windows
    'Môže sa upravovať v návrhárovi systému Windows.  
    'Neupravujte ju v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolODPFV))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonKoef785 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditTag2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVyska = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKomin = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditParameter1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRenviniaVC = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelControlStavy = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditPrirazkaPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.bCalcEditTagNum1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTempZlava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditExpedicia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditNeuplatnitTOZlavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControlStavD = New ObneDor.Fw.Win.bLabelControl()
        Me.bSearchLookUpEditZakazka = New bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditDph = New bLookUpEditDphPol()
        Me.UPanelZlavy1 = New uPanelZlavy()
        Me.BCalcEditSumaDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaBez = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditKarta = New bSearchLookUpEditKarta()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCena = New bCalcEditPC()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditCenaDPH = New bCalcEditPC()
        Me.BCalcEditCenaZah = New bCalcEditPC()
        Me.BCalcEditCenaDPHZah = New bCalcEditPC()
        Me.BCalcEditSumaBezZah = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaDPHZah = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyMJ = New ObneDor.Fw.Win.bCalcEdit()
        Me.lblZaMj = New ObneDor.Fw.Win.bLabel()
        Me.lblZaMjZah = New ObneDor.Fw.Win.bLabel()
        Me.RTFpanelPol = New ObneDor.Fw.Win.RTFpanel()
        Me.BCalcEditSumaDoklBez = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditSumaDoklDPH = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditSumaDoklBezZah = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditSumaDoklDPHZah = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditObjNeponukatNaVP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVolne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriemCena = New bCalcEditPC()
        Me.BCalcEditNakupCena = New bCalcEditPC()
        Me.BTextEditParameter2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditParameter3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditParameter4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditParameter5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditParameter6 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditParameter7 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPohybClenenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelInfo = New ObneDor.Fw.Win.bLabelControl()
        Me.lblMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLabel()
        Me.BSearchLookUpEditRamcovaObjdPol = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNerobitRezervaciu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonKoef8 = New ObneDor.Fw.Win.bSimpleButton()
        Me.bLayTagNum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemRenviniaVC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParameter1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemStavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNakupCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVolne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layRamcovaObjdPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNerobitRezervaciu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layButtonKoef8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layButtonKoef785 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTag = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTag2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjKusyZoSkladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCenaZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCenaZahDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bLayZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelControlStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNeuplanitZlavu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExpedicia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlTempZlava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrirazkaPercento = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVyska = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKomin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layClenenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layInfoText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupZlavy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridView51 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItemZmenitDatumExpedicie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZadatCelkovuSumu = New DevExpress.XtraBars.BarButtonItem()
        Me.BTextEditPoslPredCena = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKomin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrirazkaPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTempZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExpedicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExpedicia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeuplatnitTOZlavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaBezZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklBezZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObjNeponukatNaVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVolne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditParameter7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPohybClenenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditRamcovaObjdPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNerobitRezervaciu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParameter1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNakupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVolne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRamcovaObjdPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNerobitRezervaciu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layButtonKoef8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layButtonKoef785, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjKusyZoSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLabelControlStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNeuplanitZlavu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExpedicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlTempZlava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrirazkaPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKomin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layClenenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoslPredCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZmenitDatumExpedicie, Me.BarButtonItemZadatCelkovuSumu})
        Me.BarManagerEdit.MaxItemId = 20
        '
        'UcStyriEditTlacitka1
        '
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenitDatumExpedicie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatCelkovuSumu)})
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoslPredCena)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoef785)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyska)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKomin)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRenviniaVC)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlStavy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrirazkaPercento)
        Me.BLayoutControl1.Controls.Add(Me.bCalcEditTagNum1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTempZlava)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditExpedicia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeuplatnitTOZlavu)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlStavD)
        Me.BLayoutControl1.Controls.Add(Me.bSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDph)
        Me.BLayoutControl1.Controls.Add(Me.UPanelZlavy1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaBez)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaBezZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ)
        Me.BLayoutControl1.Controls.Add(Me.lblZaMj)
        Me.BLayoutControl1.Controls.Add(Me.lblZaMjZah)
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklBez)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklBezZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObjNeponukatNaVP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVolne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriemCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNakupCena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter6)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditParameter7)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPohybClenenie)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfo)
        Me.BLayoutControl1.Controls.Add(Me.lblMnozstvoDalsieMJ)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditRamcovaObjdPol)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNerobitRezervaciu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoef8)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.bLayTagNum1, Me.BLayoutControlItemRenviniaVC, Me.BLayoutControlItemParameter2, Me.BLayoutControlItemParameter3, Me.BLayoutControlItemParameter4, Me.BLayoutControlItemParameter5, Me.BLayoutControlItemParameter6, Me.BLayoutControlItemParameter7, Me.BLayoutControlItemParameter1, Me.BLayoutControlItemStavy, Me.layPriemCena, Me.layNakupCena, Me.layVolne, Me.layMnozstvoDalsieMJ, Me.BLayoutControlItem1, Me.layRamcovaObjdPol, Me.BLayoutControlItemNerobitRezervaciu, Me.layButtonKoef8, Me.layButtonKoef785, Me.BLayoutControlItemTag, Me.BLayoutControlItemTag2, Me.layObjKusyZoSkladu, Me.BLayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(802, 169, 597, 483)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonKoef785
        '
        Me.BSimpleButtonKoef785.EnterIndex = 0
        Me.BSimpleButtonKoef785.EnterMoveNextControl = False
        Me.BSimpleButtonKoef785.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonKoef785, "BSimpleButtonKoef785")
        Me.BSimpleButtonKoef785.Name = "BSimpleButtonKoef785"
        Me.BSimpleButtonKoef785.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoef785.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BTextEditTag2
        '
        Me.BTextEditTag2.EnterIndex = 0
        Me.BTextEditTag2.EnterStop = False
        Me.BTextEditTag2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag2, "BTextEditTag2")
        Me.BTextEditTag2.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag2.Name = "BTextEditTag2"
        Me.BTextEditTag2.NoUpAndDown = True
        Me.BTextEditTag2.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag2.StyleController = Me.BLayoutControl1
        '
        'BTextEditTag
        '
        Me.BTextEditTag.EnterIndex = 0
        Me.BTextEditTag.EnterStop = False
        Me.BTextEditTag.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag, "BTextEditTag")
        Me.BTextEditTag.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.BTextEditTag.NoUpAndDown = True
        Me.BTextEditTag.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVyska
        '
        Me.BCalcEditVyska.EnterIndex = 0
        Me.BCalcEditVyska.EnterStop = False
        Me.BCalcEditVyska.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyska, "BCalcEditVyska")
        Me.BCalcEditVyska.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyska.Name = "BCalcEditVyska"
        Me.BCalcEditVyska.NemenitDisabledColor = False
        Me.BCalcEditVyska.NezobrazovatKalkulacku = True
        Me.BCalcEditVyska.NezobrazovatNulu = False
        Me.BCalcEditVyska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyska.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyska.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyska.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKomin
        '
        Me.BCheckEditKomin.EnterIndex = 0
        Me.BCheckEditKomin.EnterStop = False
        Me.BCheckEditKomin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKomin, "BCheckEditKomin")
        Me.BCheckEditKomin.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKomin.Name = "BCheckEditKomin"
        Me.BCheckEditKomin.Properties.Caption = resources.GetString("BCheckEditKomin.Properties.Caption")
        Me.BCheckEditKomin.StyleController = Me.BLayoutControl1
        '
        'BTextEditParameter1
        '
        Me.BTextEditParameter1.EnterIndex = 0
        Me.BTextEditParameter1.EnterStop = False
        Me.BTextEditParameter1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter1, "BTextEditParameter1")
        Me.BTextEditParameter1.MenuManager = Me.BarManagerEdit
        Me.BTextEditParameter1.Name = "BTextEditParameter1"
        Me.BTextEditParameter1.NoUpAndDown = True
        Me.BTextEditParameter1.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter1.StyleController = Me.BLayoutControl1
        '
        'BTextEditRenviniaVC
        '
        Me.BTextEditRenviniaVC.EnterIndex = 0
        Me.BTextEditRenviniaVC.EnterStop = False
        Me.BTextEditRenviniaVC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRenviniaVC, "BTextEditRenviniaVC")
        Me.BTextEditRenviniaVC.MenuManager = Me.BarManagerEdit
        Me.BTextEditRenviniaVC.Name = "BTextEditRenviniaVC"
        Me.BTextEditRenviniaVC.NoUpAndDown = True
        Me.BTextEditRenviniaVC.ReadOnlyKeepNormalColors = True
        Me.BTextEditRenviniaVC.StyleController = Me.BLayoutControl1
        '
        'BLabelControlStavy
        '
        Me.BLabelControlStavy.FontAutoSize = False
        Me.BLabelControlStavy.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        resources.ApplyResources(Me.BLabelControlStavy, "BLabelControlStavy")
        Me.BLabelControlStavy.Name = "BLabelControlStavy"
        Me.BLabelControlStavy.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPrirazkaPercento
        '
        Me.BCalcEditPrirazkaPercento.EnterIndex = 0
        Me.BCalcEditPrirazkaPercento.EnterStop = False
        Me.BCalcEditPrirazkaPercento.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrirazkaPercento, "BCalcEditPrirazkaPercento")
        Me.BCalcEditPrirazkaPercento.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrirazkaPercento.Name = "BCalcEditPrirazkaPercento"
        Me.BCalcEditPrirazkaPercento.NemenitDisabledColor = False
        Me.BCalcEditPrirazkaPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazkaPercento.NezobrazovatNulu = False
        Me.BCalcEditPrirazkaPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons2"), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons3"), Integer), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons7"), resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons8"), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditPrirazkaPercento.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrirazkaPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'bCalcEditTagNum1
        '
        Me.bCalcEditTagNum1.EnterIndex = 0
        Me.bCalcEditTagNum1.EnterStop = False
        Me.bCalcEditTagNum1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCalcEditTagNum1, "bCalcEditTagNum1")
        Me.bCalcEditTagNum1.MenuManager = Me.BarManagerEdit
        Me.bCalcEditTagNum1.Name = "bCalcEditTagNum1"
        Me.bCalcEditTagNum1.NemenitDisabledColor = False
        Me.bCalcEditTagNum1.NezobrazovatKalkulacku = True
        Me.bCalcEditTagNum1.NezobrazovatNulu = False
        Me.bCalcEditTagNum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bCalcEditTagNum1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bCalcEditTagNum1.StyleController = Me.BLayoutControl1
        Me.bCalcEditTagNum1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTempZlava
        '
        Me.BCalcEditTempZlava.EnterIndex = 0
        Me.BCalcEditTempZlava.EnterStop = False
        Me.BCalcEditTempZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTempZlava, "BCalcEditTempZlava")
        Me.BCalcEditTempZlava.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTempZlava.Name = "BCalcEditTempZlava"
        Me.BCalcEditTempZlava.NemenitDisabledColor = False
        Me.BCalcEditTempZlava.NezobrazovatKalkulacku = True
        Me.BCalcEditTempZlava.NezobrazovatNulu = False
        Me.BCalcEditTempZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTempZlava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTempZlava.Properties.Mask.EditMask = resources.GetString("BCalcEditTempZlava.Properties.Mask.EditMask")
        Me.BCalcEditTempZlava.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditTempZlava.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditTempZlava.StyleController = Me.BLayoutControl1
        Me.BCalcEditTempZlava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditExpedicia
        '
        resources.ApplyResources(Me.BDateEditExpedicia, "BDateEditExpedicia")
        Me.BDateEditExpedicia.EnterIndex = 0
        Me.BDateEditExpedicia.EnterStop = False
        Me.BDateEditExpedicia.HodnotaAutomatickyPamatat = False
        Me.BDateEditExpedicia.MenuManager = Me.BarManagerEdit
        Me.BDateEditExpedicia.Name = "BDateEditExpedicia"
        Me.BDateEditExpedicia.NoUpAndDown = True
        Me.BDateEditExpedicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditExpedicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditExpedicia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditExpedicia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditExpedicia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExpedicia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExpedicia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeuplatnitTOZlavu
        '
        Me.BCheckEditNeuplatnitTOZlavu.EnterIndex = 0
        Me.BCheckEditNeuplatnitTOZlavu.EnterStop = False
        Me.BCheckEditNeuplatnitTOZlavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuplatnitTOZlavu, "BCheckEditNeuplatnitTOZlavu")
        Me.BCheckEditNeuplatnitTOZlavu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeuplatnitTOZlavu.Name = "BCheckEditNeuplatnitTOZlavu"
        Me.BCheckEditNeuplatnitTOZlavu.Properties.Caption = resources.GetString("BCheckEditNeuplatnitTOZlavu.Properties.Caption")
        Me.BCheckEditNeuplatnitTOZlavu.StyleController = Me.BLayoutControl1
        '
        'BLabelControlStavD
        '
        Me.BLabelControlStavD.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlStavD, "BLabelControlStavD")
        Me.BLabelControlStavD.Name = "BLabelControlStavD"
        Me.BLabelControlStavD.StyleController = Me.BLayoutControl1
        '
        'bSearchLookUpEditZakazka
        '
        Me.bSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.bSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.bSearchLookUpEditZakazka.DetailMember = Nothing
        Me.bSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.bSearchLookUpEditZakazka.EnterIndex = 0
        Me.bSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.bSearchLookUpEditZakazka.EnterStop = False
        Me.bSearchLookUpEditZakazka.Funkcie = Nothing
        Me.bSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.bSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.bSearchLookUpEditZakazka, "bSearchLookUpEditZakazka")
        Me.bSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.bSearchLookUpEditZakazka.Name = "bSearchLookUpEditZakazka"
        Me.bSearchLookUpEditZakazka.NoUpAndDown = True
        Me.bSearchLookUpEditZakazka.OknoZVonka = False
        Me.bSearchLookUpEditZakazka.ParentObject = Nothing
        Me.bSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSearchLookUpEditZakazka.Properties.NullText = resources.GetString("bSearchLookUpEditZakazka.Properties.NullText")
        Me.bSearchLookUpEditZakazka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.bSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.bSearchLookUpEditZakazka.View = Nothing
        Me.bSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.bSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.bSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 10
        Me.BButtonEditVyhladat.EnterStop = True
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat, "BButtonEditVyhladat")
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions3, "EditorButtonImageOptions3")
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditVyhladat.Properties.Buttons6"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons15"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BButtonEditVyhladat.Properties.Buttons16"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        '
        'lblMJ
        '
        resources.ApplyResources(Me.lblMJ, "lblMJ")
        Me.lblMJ.Name = "lblMJ"
        '
        'BLookUpEditDph
        '
        Me.BLookUpEditDph.DajLenPrezeranie = False
        Me.BLookUpEditDph.EditValueObject = Nothing
        Me.BLookUpEditDph.EnterIndex = 0
        Me.BLookUpEditDph.EnterStop = False
        Me.BLookUpEditDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDph, "BLookUpEditDph")
        Me.BLookUpEditDph.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDph.Name = "BLookUpEditDph"
        Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDph.NoUpAndDown = True
        Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
        '
        'UPanelZlavy1
        '
        resources.ApplyResources(Me.UPanelZlavy1, "UPanelZlavy1")
        Me.UPanelZlavy1.Name = "UPanelZlavy1"
        Me.UPanelZlavy1.ParentPanel = Nothing
        '
        'BCalcEditSumaDPH
        '
        Me.BCalcEditSumaDPH.EnterIndex = 0
        Me.BCalcEditSumaDPH.EnterStop = False
        Me.BCalcEditSumaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPH, "BCalcEditSumaDPH")
        Me.BCalcEditSumaDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaDPH.Name = "BCalcEditSumaDPH"
        Me.BCalcEditSumaDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBez
        '
        Me.BCalcEditSumaBez.EnterIndex = 0
        Me.BCalcEditSumaBez.EnterStop = False
        Me.BCalcEditSumaBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBez, "BCalcEditSumaBez")
        Me.BCalcEditSumaBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaBez.Name = "BCalcEditSumaBez"
        Me.BCalcEditSumaBez.NemenitDisabledColor = False
        Me.BCalcEditSumaBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBez.NezobrazovatNulu = False
        Me.BCalcEditSumaBez.Properties.ReadOnly = True
        Me.BCalcEditSumaBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSklad, "BLookUpEditXpcSklad")
        Me.BLookUpEditXpcSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSklad.Properties.NullText = resources.GetString("BLookUpEditXpcSklad.Properties.NullText")
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditKarta
        '
        Me.BSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta.DetailMember = Nothing
        Me.BSearchLookUpEditKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta.EnterIndex = 0
        Me.BSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta.EnterStop = False
        Me.BSearchLookUpEditKarta.Funkcie = Nothing
        Me.BSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKarta, "BSearchLookUpEditKarta")
        Me.BSearchLookUpEditKarta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKarta.Name = "BSearchLookUpEditKarta"
        Me.BSearchLookUpEditKarta.NoUpAndDown = True
        Me.BSearchLookUpEditKarta.OknoZVonka = False
        Me.BSearchLookUpEditKarta.ParentObject = Nothing
        Me.BSearchLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKarta.Properties.NullText = resources.GetString("BSearchLookUpEditKarta.Properties.NullText")
        Me.BSearchLookUpEditKarta.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta.View = Nothing
        Me.BSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterMoveNextControl = True
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 20
        Me.BCalcEditKusy.EnterMoveNextControl = True
        Me.BCalcEditKusy.EnterStop = True
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusy, "BCalcEditKusy")
        Me.BCalcEditKusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ
        '
        Me.BLookUpEditMJ.DajLenPrezeranie = False
        Me.BLookUpEditMJ.EditValueObject = Nothing
        Me.BLookUpEditMJ.EnterIndex = 0
        Me.BLookUpEditMJ.EnterMoveNextControl = True
        Me.BLookUpEditMJ.EnterStop = False
        Me.BLookUpEditMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMJ, "BLookUpEditMJ")
        Me.BLookUpEditMJ.Name = "BLookUpEditMJ"
        Me.BLookUpEditMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJ.NoUpAndDown = True
        Me.BLookUpEditMJ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMJ.Properties.NullText = resources.GetString("BLookUpEditMJ.Properties.NullText")
        Me.BLookUpEditMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJ.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCenaDPH
        '
        Me.BCalcEditCenaDPH.EnterIndex = 0
        Me.BCalcEditCenaDPH.EnterMoveNextControl = True
        Me.BCalcEditCenaDPH.EnterStop = False
        Me.BCalcEditCenaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPH, "BCalcEditCenaDPH")
        Me.BCalcEditCenaDPH.Name = "BCalcEditCenaDPH"
        Me.BCalcEditCenaDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaZah
        '
        Me.BCalcEditCenaZah.EnterIndex = 0
        Me.BCalcEditCenaZah.EnterMoveNextControl = True
        Me.BCalcEditCenaZah.EnterStop = False
        Me.BCalcEditCenaZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaZah, "BCalcEditCenaZah")
        Me.BCalcEditCenaZah.Name = "BCalcEditCenaZah"
        Me.BCalcEditCenaZah.NemenitDisabledColor = False
        Me.BCalcEditCenaZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaZah.NezobrazovatNulu = False
        Me.BCalcEditCenaZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaDPHZah
        '
        Me.BCalcEditCenaDPHZah.EnterIndex = 0
        Me.BCalcEditCenaDPHZah.EnterMoveNextControl = True
        Me.BCalcEditCenaDPHZah.EnterStop = False
        Me.BCalcEditCenaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPHZah, "BCalcEditCenaDPHZah")
        Me.BCalcEditCenaDPHZah.Name = "BCalcEditCenaDPHZah"
        Me.BCalcEditCenaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditCenaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditCenaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBezZah
        '
        Me.BCalcEditSumaBezZah.EnterIndex = 0
        Me.BCalcEditSumaBezZah.EnterStop = False
        Me.BCalcEditSumaBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBezZah, "BCalcEditSumaBezZah")
        Me.BCalcEditSumaBezZah.Name = "BCalcEditSumaBezZah"
        Me.BCalcEditSumaBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDPHZah
        '
        Me.BCalcEditSumaDPHZah.EnterIndex = 0
        Me.BCalcEditSumaDPHZah.EnterStop = False
        Me.BCalcEditSumaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPHZah, "BCalcEditSumaDPHZah")
        Me.BCalcEditSumaDPHZah.Name = "BCalcEditSumaDPHZah"
        Me.BCalcEditSumaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyMJ
        '
        Me.BCalcEditKusyMJ.EnterIndex = 0
        Me.BCalcEditKusyMJ.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ.EnterStop = False
        Me.BCalcEditKusyMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusyMJ, "BCalcEditKusyMJ")
        Me.BCalcEditKusyMJ.Name = "BCalcEditKusyMJ"
        Me.BCalcEditKusyMJ.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'lblZaMj
        '
        resources.ApplyResources(Me.lblZaMj, "lblZaMj")
        Me.lblZaMj.Name = "lblZaMj"
        '
        'lblZaMjZah
        '
        resources.ApplyResources(Me.lblZaMjZah, "lblZaMjZah")
        Me.lblZaMjZah.Name = "lblZaMjZah"
        '
        'RTFpanelPol
        '
        resources.ApplyResources(Me.RTFpanelPol, "RTFpanelPol")
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        '
        'BCalcEditSumaDoklBez
        '
        Me.BCalcEditSumaDoklBez.EnterIndex = 0
        Me.BCalcEditSumaDoklBez.EnterStop = False
        Me.BCalcEditSumaDoklBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklBez, "BCalcEditSumaDoklBez")
        Me.BCalcEditSumaDoklBez.Name = "BCalcEditSumaDoklBez"
        Me.BCalcEditSumaDoklBez.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklBez.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklBez.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklBez.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklBez.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBez.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBez.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBez.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBez.TabStop = False
        Me.BCalcEditSumaDoklBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPH
        '
        Me.BCalcEditSumaDoklDPH.EnterIndex = 0
        Me.BCalcEditSumaDoklDPH.EnterStop = False
        Me.BCalcEditSumaDoklDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklDPH, "BCalcEditSumaDoklDPH")
        Me.BCalcEditSumaDoklDPH.Name = "BCalcEditSumaDoklDPH"
        Me.BCalcEditSumaDoklDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons5"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPH.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPH.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPH.TabStop = False
        Me.BCalcEditSumaDoklDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklBezZah
        '
        Me.BCalcEditSumaDoklBezZah.EnterIndex = 0
        Me.BCalcEditSumaDoklBezZah.EnterStop = False
        Me.BCalcEditSumaDoklBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklBezZah, "BCalcEditSumaDoklBezZah")
        Me.BCalcEditSumaDoklBezZah.Name = "BCalcEditSumaDoklBezZah"
        Me.BCalcEditSumaDoklBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklBezZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBezZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBezZah.TabStop = False
        Me.BCalcEditSumaDoklBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPHZah
        '
        Me.BCalcEditSumaDoklDPHZah.EnterIndex = 0
        Me.BCalcEditSumaDoklDPHZah.EnterStop = False
        Me.BCalcEditSumaDoklDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklDPHZah, "BCalcEditSumaDoklDPHZah")
        Me.BCalcEditSumaDoklDPHZah.Name = "BCalcEditSumaDoklDPHZah"
        Me.BCalcEditSumaDoklDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklDPHZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPHZah.TabStop = False
        Me.BCalcEditSumaDoklDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditObjNeponukatNaVP
        '
        Me.BCalcEditObjNeponukatNaVP.EnterIndex = 0
        Me.BCalcEditObjNeponukatNaVP.EnterStop = False
        Me.BCalcEditObjNeponukatNaVP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObjNeponukatNaVP, "BCalcEditObjNeponukatNaVP")
        Me.BCalcEditObjNeponukatNaVP.Name = "BCalcEditObjNeponukatNaVP"
        Me.BCalcEditObjNeponukatNaVP.NemenitDisabledColor = False
        Me.BCalcEditObjNeponukatNaVP.NezobrazovatKalkulacku = True
        Me.BCalcEditObjNeponukatNaVP.NezobrazovatNulu = False
        Me.BCalcEditObjNeponukatNaVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditObjNeponukatNaVP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditObjNeponukatNaVP.StyleController = Me.BLayoutControl1
        Me.BCalcEditObjNeponukatNaVP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVolne
        '
        Me.BCalcEditVolne.EnterIndex = 0
        Me.BCalcEditVolne.EnterMoveNextControl = True
        Me.BCalcEditVolne.EnterStop = True
        Me.BCalcEditVolne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVolne, "BCalcEditVolne")
        Me.BCalcEditVolne.Name = "BCalcEditVolne"
        Me.BCalcEditVolne.NemenitDisabledColor = False
        Me.BCalcEditVolne.NezobrazovatKalkulacku = True
        Me.BCalcEditVolne.NezobrazovatNulu = False
        Me.BCalcEditVolne.StyleController = Me.BLayoutControl1
        Me.BCalcEditVolne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemCena
        '
        Me.BCalcEditPriemCena.EnterIndex = 0
        Me.BCalcEditPriemCena.EnterMoveNextControl = True
        Me.BCalcEditPriemCena.EnterStop = False
        Me.BCalcEditPriemCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriemCena, "BCalcEditPriemCena")
        Me.BCalcEditPriemCena.Name = "BCalcEditPriemCena"
        Me.BCalcEditPriemCena.NemenitDisabledColor = False
        Me.BCalcEditPriemCena.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemCena.NezobrazovatNulu = False
        Me.BCalcEditPriemCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriemCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNakupCena
        '
        Me.BCalcEditNakupCena.EnterIndex = 0
        Me.BCalcEditNakupCena.EnterMoveNextControl = True
        Me.BCalcEditNakupCena.EnterStop = False
        Me.BCalcEditNakupCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNakupCena, "BCalcEditNakupCena")
        Me.BCalcEditNakupCena.Name = "BCalcEditNakupCena"
        Me.BCalcEditNakupCena.NemenitDisabledColor = False
        Me.BCalcEditNakupCena.NezobrazovatKalkulacku = True
        Me.BCalcEditNakupCena.NezobrazovatNulu = False
        Me.BCalcEditNakupCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditNakupCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditParameter2
        '
        Me.BTextEditParameter2.EnterIndex = 0
        Me.BTextEditParameter2.EnterStop = False
        Me.BTextEditParameter2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter2, "BTextEditParameter2")
        Me.BTextEditParameter2.Name = "BTextEditParameter2"
        Me.BTextEditParameter2.NoUpAndDown = True
        Me.BTextEditParameter2.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter2.StyleController = Me.BLayoutControl1
        '
        'BTextEditParameter3
        '
        Me.BTextEditParameter3.EnterIndex = 0
        Me.BTextEditParameter3.EnterStop = False
        Me.BTextEditParameter3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter3, "BTextEditParameter3")
        Me.BTextEditParameter3.Name = "BTextEditParameter3"
        Me.BTextEditParameter3.NoUpAndDown = True
        Me.BTextEditParameter3.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter3.StyleController = Me.BLayoutControl1
        '
        'BTextEditParameter4
        '
        Me.BTextEditParameter4.EnterIndex = 0
        Me.BTextEditParameter4.EnterStop = False
        Me.BTextEditParameter4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter4, "BTextEditParameter4")
        Me.BTextEditParameter4.Name = "BTextEditParameter4"
        Me.BTextEditParameter4.NoUpAndDown = True
        Me.BTextEditParameter4.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter4.StyleController = Me.BLayoutControl1
        '
        'BTextEditParameter5
        '
        Me.BTextEditParameter5.EnterIndex = 0
        Me.BTextEditParameter5.EnterStop = False
        Me.BTextEditParameter5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter5, "BTextEditParameter5")
        Me.BTextEditParameter5.Name = "BTextEditParameter5"
        Me.BTextEditParameter5.NoUpAndDown = True
        Me.BTextEditParameter5.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter5.StyleController = Me.BLayoutControl1
        '
        'BTextEditParameter6
        '
        Me.BTextEditParameter6.EnterIndex = 0
        Me.BTextEditParameter6.EnterStop = False
        Me.BTextEditParameter6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter6, "BTextEditParameter6")
        Me.BTextEditParameter6.Name = "BTextEditParameter6"
        Me.BTextEditParameter6.NoUpAndDown = True
        Me.BTextEditParameter6.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter6.StyleController = Me.BLayoutControl1
        '
        'BTextEditParameter7
        '
        Me.BTextEditParameter7.EnterIndex = 0
        Me.BTextEditParameter7.EnterStop = False
        Me.BTextEditParameter7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditParameter7, "BTextEditParameter7")
        Me.BTextEditParameter7.Name = "BTextEditParameter7"
        Me.BTextEditParameter7.NoUpAndDown = True
        Me.BTextEditParameter7.ReadOnlyKeepNormalColors = True
        Me.BTextEditParameter7.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPohybClenenie
        '
        Me.BLookUpEditPohybClenenie.DajLenPrezeranie = False
        Me.BLookUpEditPohybClenenie.EditValueObject = Nothing
        Me.BLookUpEditPohybClenenie.EnterIndex = 0
        Me.BLookUpEditPohybClenenie.EnterStop = False
        Me.BLookUpEditPohybClenenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPohybClenenie, "BLookUpEditPohybClenenie")
        Me.BLookUpEditPohybClenenie.Name = "BLookUpEditPohybClenenie"
        Me.BLookUpEditPohybClenenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPohybClenenie.NoUpAndDown = True
        Me.BLookUpEditPohybClenenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPohybClenenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPohybClenenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPohybClenenie.VypniTriBodkyTlacitka = False
        '
        'BLabelInfo
        '
        Me.BLabelInfo.FontAutoSize = False
        resources.ApplyResources(Me.BLabelInfo, "BLabelInfo")
        Me.BLabelInfo.Name = "BLabelInfo"
        Me.BLabelInfo.StyleController = Me.BLayoutControl1
        '
        'lblMnozstvoDalsieMJ
        '
        resources.ApplyResources(Me.lblMnozstvoDalsieMJ, "lblMnozstvoDalsieMJ")
        Me.lblMnozstvoDalsieMJ.Name = "lblMnozstvoDalsieMJ"
        '
        'BSearchLookUpEditRamcovaObjdPol
        '
        Me.BSearchLookUpEditRamcovaObjdPol.DajLenPrezeranie = False
        Me.BSearchLookUpEditRamcovaObjdPol.EditValueObject = Nothing
        Me.BSearchLookUpEditRamcovaObjdPol.EnterIndex = 0
        Me.BSearchLookUpEditRamcovaObjdPol.EnterMoveNextControl = True
        Me.BSearchLookUpEditRamcovaObjdPol.EnterStop = False
        Me.BSearchLookUpEditRamcovaObjdPol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditRamcovaObjdPol, "BSearchLookUpEditRamcovaObjdPol")
        Me.BSearchLookUpEditRamcovaObjdPol.Name = "BSearchLookUpEditRamcovaObjdPol"
        Me.BSearchLookUpEditRamcovaObjdPol.NoCriteriaAutoHodnota = False
        Me.BSearchLookUpEditRamcovaObjdPol.NoUpAndDown = True
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditRamcovaObjdPol.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditRamcovaObjdPol.Properties.NullText = resources.GetString("BSearchLookUpEditRamcovaObjdPol.Properties.NullText")
        Me.BSearchLookUpEditRamcovaObjdPol.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditRamcovaObjdPol.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNerobitRezervaciu
        '
        Me.BCheckEditNerobitRezervaciu.EnterIndex = 0
        Me.BCheckEditNerobitRezervaciu.EnterStop = False
        Me.BCheckEditNerobitRezervaciu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNerobitRezervaciu, "BCheckEditNerobitRezervaciu")
        Me.BCheckEditNerobitRezervaciu.Name = "BCheckEditNerobitRezervaciu"
        Me.BCheckEditNerobitRezervaciu.Properties.Caption = resources.GetString("BCheckEditNerobitRezervaciu.Properties.Caption")
        Me.BCheckEditNerobitRezervaciu.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonKoef8
        '
        Me.BSimpleButtonKoef8.EnterIndex = 0
        Me.BSimpleButtonKoef8.EnterMoveNextControl = False
        Me.BSimpleButtonKoef8.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonKoef8, "BSimpleButtonKoef8")
        Me.BSimpleButtonKoef8.Name = "BSimpleButtonKoef8"
        Me.BSimpleButtonKoef8.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoef8.StyleController = Me.BLayoutControl1
        '
        'bLayTagNum1
        '
        Me.bLayTagNum1.Control = Me.bCalcEditTagNum1
        Me.bLayTagNum1.Location = New System.Drawing.Point(239, 228)
        Me.bLayTagNum1.Name = "bLayTagNum1"
        Me.bLayTagNum1.Size = New System.Drawing.Size(240, 30)
        resources.ApplyResources(Me.bLayTagNum1, "bLayTagNum1")
        Me.bLayTagNum1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemRenviniaVC
        '
        Me.BLayoutControlItemRenviniaVC.Control = Me.BTextEditRenviniaVC
        Me.BLayoutControlItemRenviniaVC.Location = New System.Drawing.Point(355, 220)
        Me.BLayoutControlItemRenviniaVC.Name = "BLayoutControlItemRenviniaVC"
        Me.BLayoutControlItemRenviniaVC.Size = New System.Drawing.Size(128, 30)
        resources.ApplyResources(Me.BLayoutControlItemRenviniaVC, "BLayoutControlItemRenviniaVC")
        Me.BLayoutControlItemRenviniaVC.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemParameter2
        '
        Me.BLayoutControlItemParameter2.Control = Me.BTextEditParameter2
        resources.ApplyResources(Me.BLayoutControlItemParameter2, "BLayoutControlItemParameter2")
        Me.BLayoutControlItemParameter2.Location = New System.Drawing.Point(0, 371)
        Me.BLayoutControlItemParameter2.Name = "BLayoutControlItemParameter2"
        Me.BLayoutControlItemParameter2.Size = New System.Drawing.Size(507, 30)
        Me.BLayoutControlItemParameter2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter2.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter2.TextToControlDistance = 5
        '
        'BLayoutControlItemParameter3
        '
        Me.BLayoutControlItemParameter3.Control = Me.BTextEditParameter3
        resources.ApplyResources(Me.BLayoutControlItemParameter3, "BLayoutControlItemParameter3")
        Me.BLayoutControlItemParameter3.Location = New System.Drawing.Point(0, 371)
        Me.BLayoutControlItemParameter3.Name = "BLayoutControlItemParameter3"
        Me.BLayoutControlItemParameter3.Size = New System.Drawing.Size(507, 30)
        Me.BLayoutControlItemParameter3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter3.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter3.TextToControlDistance = 5
        '
        'BLayoutControlItemParameter4
        '
        Me.BLayoutControlItemParameter4.Control = Me.BTextEditParameter4
        resources.ApplyResources(Me.BLayoutControlItemParameter4, "BLayoutControlItemParameter4")
        Me.BLayoutControlItemParameter4.Location = New System.Drawing.Point(0, 371)
        Me.BLayoutControlItemParameter4.Name = "BLayoutControlItemParameter4"
        Me.BLayoutControlItemParameter4.Size = New System.Drawing.Size(507, 30)
        Me.BLayoutControlItemParameter4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter4.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter4.TextToControlDistance = 5
        '
        'BLayoutControlItemParameter5
        '
        Me.BLayoutControlItemParameter5.Control = Me.BTextEditParameter5
        resources.ApplyResources(Me.BLayoutControlItemParameter5, "BLayoutControlItemParameter5")
        Me.BLayoutControlItemParameter5.Location = New System.Drawing.Point(0, 371)
        Me.BLayoutControlItemParameter5.Name = "BLayoutControlItemParameter5"
        Me.BLayoutControlItemParameter5.Size = New System.Drawing.Size(507, 30)
        Me.BLayoutControlItemParameter5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter5.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter5.TextToControlDistance = 5
        '
        'BLayoutControlItemParameter6
        '
        Me.BLayoutControlItemParameter6.Control = Me.BTextEditParameter6
        resources.ApplyResources(Me.BLayoutControlItemParameter6, "BLayoutControlItemParameter6")
        Me.BLayoutControlItemParameter6.Location = New System.Drawing.Point(0, 371)
        Me.BLayoutControlItemParameter6.Name = "BLayoutControlItemParameter6"
        Me.BLayoutControlItemParameter6.Size = New System.Drawing.Size(507, 30)
        Me.BLayoutControlItemParameter6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter6.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter6.TextToControlDistance = 5
        '
        'BLayoutControlItemParameter7
        '
        Me.BLayoutControlItemParameter7.Control = Me.BTextEditParameter7
        resources.ApplyResources(Me.BLayoutControlItemParameter7, "BLayoutControlItemParameter7")
        Me.BLayoutControlItemParameter7.Location = New System.Drawing.Point(0, 371)
        Me.BLayoutControlItemParameter7.Name = "BLayoutControlItemParameter7"
        Me.BLayoutControlItemParameter7.Size = New System.Drawing.Size(507, 30)
        Me.BLayoutControlItemParameter7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter7.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter7.TextToControlDistance = 5
        '
        'BLayoutControlItemParameter1
        '
        Me.BLayoutControlItemParameter1.Control = Me.BTextEditParameter1
        Me.BLayoutControlItemParameter1.Location = New System.Drawing.Point(234, 230)
        Me.BLayoutControlItemParameter1.Name = "BLayoutControlItemParameter1"
        Me.BLayoutControlItemParameter1.Size = New System.Drawing.Size(124, 30)
        resources.ApplyResources(Me.BLayoutControlItemParameter1, "BLayoutControlItemParameter1")
        Me.BLayoutControlItemParameter1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemParameter1.TextSize = New System.Drawing.Size(59, 13)
        Me.BLayoutControlItemParameter1.TextToControlDistance = 5
        '
        'BLayoutControlItemStavy
        '
        Me.BLayoutControlItemStavy.Control = Me.BLabelControlStavy
        Me.BLayoutControlItemStavy.ImageOptions.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemStavy.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BLayoutControlItemStavy.Location = New System.Drawing.Point(234, 230)
        Me.BLayoutControlItemStavy.Name = "BLayoutControlItemStavy"
        Me.BLayoutControlItemStavy.Size = New System.Drawing.Size(67, 39)
        resources.ApplyResources(Me.BLayoutControlItemStavy, "BLayoutControlItemStavy")
        Me.BLayoutControlItemStavy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemStavy.TextSize = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItemStavy.TextToControlDistance = 5
        '
        'layPriemCena
        '
        Me.layPriemCena.Control = Me.BCalcEditPriemCena
        resources.ApplyResources(Me.layPriemCena, "layPriemCena")
        Me.layPriemCena.Location = New System.Drawing.Point(234, 200)
        Me.layPriemCena.Name = "layPriemCena"
        Me.layPriemCena.Size = New System.Drawing.Size(117, 30)
        Me.layPriemCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPriemCena.TextSize = New System.Drawing.Size(30, 13)
        Me.layPriemCena.TextToControlDistance = 5
        '
        'layNakupCena
        '
        Me.layNakupCena.Control = Me.BCalcEditNakupCena
        resources.ApplyResources(Me.layNakupCena, "layNakupCena")
        Me.layNakupCena.Location = New System.Drawing.Point(234, 200)
        Me.layNakupCena.Name = "layNakupCena"
        Me.layNakupCena.Size = New System.Drawing.Size(238, 30)
        Me.layNakupCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layNakupCena.TextSize = New System.Drawing.Size(34, 13)
        Me.layNakupCena.TextToControlDistance = 5
        '
        'layVolne
        '
        Me.layVolne.Control = Me.BCalcEditVolne
        resources.ApplyResources(Me.layVolne, "layVolne")
        Me.layVolne.Location = New System.Drawing.Point(234, 200)
        Me.layVolne.Name = "layVolne"
        Me.layVolne.Size = New System.Drawing.Size(124, 30)
        Me.layVolne.TextSize = New System.Drawing.Size(50, 13)
        '
        'layMnozstvoDalsieMJ
        '
        Me.layMnozstvoDalsieMJ.Control = Me.lblMnozstvoDalsieMJ
        resources.ApplyResources(Me.layMnozstvoDalsieMJ, "layMnozstvoDalsieMJ")
        Me.layMnozstvoDalsieMJ.Location = New System.Drawing.Point(0, 401)
        Me.layMnozstvoDalsieMJ.Name = "layMnozstvoDalsieMJ"
        Me.layMnozstvoDalsieMJ.Size = New System.Drawing.Size(503, 30)
        Me.layMnozstvoDalsieMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layMnozstvoDalsieMJ.TextToControlDistance = 0
        Me.layMnozstvoDalsieMJ.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcHS
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(358, 230)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(125, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'layRamcovaObjdPol
        '
        Me.layRamcovaObjdPol.Control = Me.BSearchLookUpEditRamcovaObjdPol
        resources.ApplyResources(Me.layRamcovaObjdPol, "layRamcovaObjdPol")
        Me.layRamcovaObjdPol.Location = New System.Drawing.Point(310, 230)
        Me.layRamcovaObjdPol.Name = "layRamcovaObjdPol"
        Me.layRamcovaObjdPol.Size = New System.Drawing.Size(173, 30)
        Me.layRamcovaObjdPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layRamcovaObjdPol.TextSize = New System.Drawing.Size(73, 13)
        Me.layRamcovaObjdPol.TextToControlDistance = 5
        '
        'BLayoutControlItemNerobitRezervaciu
        '
        Me.BLayoutControlItemNerobitRezervaciu.Control = Me.BCheckEditNerobitRezervaciu
        resources.ApplyResources(Me.BLayoutControlItemNerobitRezervaciu, "BLayoutControlItemNerobitRezervaciu")
        Me.BLayoutControlItemNerobitRezervaciu.Location = New System.Drawing.Point(318, 230)
        Me.BLayoutControlItemNerobitRezervaciu.Name = "BLayoutControlItemNerobitRezervaciu"
        Me.BLayoutControlItemNerobitRezervaciu.Size = New System.Drawing.Size(165, 30)
        Me.BLayoutControlItemNerobitRezervaciu.TextVisible = False
        '
        'layButtonKoef8
        '
        Me.layButtonKoef8.Control = Me.BSimpleButtonKoef8
        resources.ApplyResources(Me.layButtonKoef8, "layButtonKoef8")
        Me.layButtonKoef8.Location = New System.Drawing.Point(0, 403)
        Me.layButtonKoef8.Name = "layButtonKoef8"
        Me.layButtonKoef8.Size = New System.Drawing.Size(503, 32)
        Me.layButtonKoef8.TextVisible = False
        '
        'layButtonKoef785
        '
        Me.layButtonKoef785.Control = Me.BSimpleButtonKoef785
        resources.ApplyResources(Me.layButtonKoef785, "layButtonKoef785")
        Me.layButtonKoef785.Location = New System.Drawing.Point(355, 230)
        Me.layButtonKoef785.Name = "layButtonKoef785"
        Me.layButtonKoef785.Size = New System.Drawing.Size(124, 32)
        Me.layButtonKoef785.TextVisible = False
        '
        'BLayoutControlItemTag
        '
        Me.BLayoutControlItemTag.Control = Me.BTextEditTag
        Me.BLayoutControlItemTag.Location = New System.Drawing.Point(239, 52)
        Me.BLayoutControlItemTag.Name = "BLayoutControlItemTag"
        Me.BLayoutControlItemTag.Size = New System.Drawing.Size(120, 30)
        resources.ApplyResources(Me.BLayoutControlItemTag, "BLayoutControlItemTag")
        Me.BLayoutControlItemTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemTag2
        '
        Me.BLayoutControlItemTag2.Control = Me.BTextEditTag2
        Me.BLayoutControlItemTag2.Location = New System.Drawing.Point(239, 52)
        Me.BLayoutControlItemTag2.Name = "BLayoutControlItemTag2"
        Me.BLayoutControlItemTag2.Size = New System.Drawing.Size(240, 30)
        resources.ApplyResources(Me.BLayoutControlItemTag2, "BLayoutControlItemTag2")
        Me.BLayoutControlItemTag2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTag2.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemTag2.TextToControlDistance = 5
        '
        'layObjKusyZoSkladu
        '
        Me.layObjKusyZoSkladu.Control = Me.BCalcEditObjNeponukatNaVP
        resources.ApplyResources(Me.layObjKusyZoSkladu, "layObjKusyZoSkladu")
        Me.layObjKusyZoSkladu.Location = New System.Drawing.Point(226, 52)
        Me.layObjKusyZoSkladu.Name = "layObjKusyZoSkladu"
        Me.layObjKusyZoSkladu.Size = New System.Drawing.Size(253, 30)
        Me.layObjKusyZoSkladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layObjKusyZoSkladu.TextSize = New System.Drawing.Size(188, 13)
        Me.layObjKusyZoSkladu.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(507, 401)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(507, 401)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText, Me.GroupZlavy})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.layCenaZah, Me.EmptySpaceItem4, Me.layCenaZahDph, Me.LayoutControlItem11, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItemVyhladat, Me.bLayZakazka, Me.EmptySpaceItem6, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LaySumaBezZah, Me.LaySumaDPHZah, Me.EmptySpaceItem2, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.LayoutControlItem8, Me.LayoutControlItem16, Me.LaySumaDoklBezZah, Me.LaySumaDoklDPHZah, Me.BLabelControlStav, Me.EmptySpaceItem3, Me.BLayoutControlItemNeuplanitZlavu, Me.layExpedicia, Me.BLayoutControlTempZlava, Me.BLayoutControlItemPrirazkaPercento, Me.EmptySpaceItem8, Me.BLayoutControlItemVyska, Me.BLayoutControlItemKomin, Me.layClenenie, Me.layInfoText, Me.EmptySpaceItem1})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(483, 351)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(388, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(95, 24)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(234, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(249, 28)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(483, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 86)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(159, 86)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(75, 30)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCenaDPH
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(234, 116)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(154, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(52, 13)
        '
        'layCenaZah
        '
        Me.layCenaZah.Control = Me.BCalcEditCenaZah
        resources.ApplyResources(Me.layCenaZah, "layCenaZah")
        Me.layCenaZah.Location = New System.Drawing.Point(0, 146)
        Me.layCenaZah.Name = "layCenaZah"
        Me.layCenaZah.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZah.Size = New System.Drawing.Size(159, 30)
        Me.layCenaZah.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(159, 146)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(75, 30)
        '
        'layCenaZahDph
        '
        Me.layCenaZahDph.Control = Me.BCalcEditCenaDPHZah
        resources.ApplyResources(Me.layCenaZahDph, "layCenaZahDph")
        Me.layCenaZahDph.Location = New System.Drawing.Point(234, 146)
        Me.layCenaZahDph.Name = "layCenaZahDph"
        Me.layCenaZahDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZahDph.Size = New System.Drawing.Size(154, 30)
        Me.layCenaZahDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCenaZahDph.TextSize = New System.Drawing.Size(56, 13)
        Me.layCenaZahDph.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditDph
        Me.LayoutControlItem11.Location = New System.Drawing.Point(159, 116)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(75, 30)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(329, 86)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(59, 30)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(234, 86)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layEditKusyMJ.Size = New System.Drawing.Size(95, 30)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblZaMj
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(388, 116)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(95, 30)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblZaMjZah
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(388, 146)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(95, 30)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(234, 28)
        resources.ApplyResources(Me.LayoutControlItemVyhladat, "LayoutControlItemVyhladat")
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(52, 13)
        '
        'bLayZakazka
        '
        Me.bLayZakazka.Control = Me.bSearchLookUpEditZakazka
        Me.bLayZakazka.Location = New System.Drawing.Point(0, 176)
        Me.bLayZakazka.Name = "bLayZakazka"
        Me.bLayZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.bLayZakazka.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.bLayZakazka, "bLayZakazka")
        Me.bLayZakazka.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(388, 176)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(95, 24)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditSumaBez
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.ImageOptions.Image = My.Resources.Resources.equalto_16x16
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 290)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditSumaDPH
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(131, 290)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextVisible = False
        '
        'LaySumaBezZah
        '
        Me.LaySumaBezZah.Control = Me.BCalcEditSumaBezZah
        resources.ApplyResources(Me.LaySumaBezZah, "LaySumaBezZah")
        Me.LaySumaBezZah.Location = New System.Drawing.Point(248, 290)
        Me.LaySumaBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.Name = "LaySumaBezZah"
        Me.LaySumaBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LaySumaBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaBezZah.TextToControlDistance = 5
        Me.LaySumaBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDPHZah
        '
        Me.LaySumaDPHZah.Control = Me.BCalcEditSumaDPHZah
        resources.ApplyResources(Me.LaySumaDPHZah, "LaySumaDPHZah")
        Me.LaySumaDPHZah.Location = New System.Drawing.Point(380, 290)
        Me.LaySumaDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.Name = "LaySumaDPHZah"
        Me.LaySumaDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDPHZah.TextVisible = False
        Me.LaySumaDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(234, 290)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(14, 30)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(110, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(483, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 320)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(483, 1)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSumaDoklBez
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 321)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditSumaDoklDPH
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(131, 321)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextVisible = False
        '
        'LaySumaDoklBezZah
        '
        Me.LaySumaDoklBezZah.Control = Me.BCalcEditSumaDoklBezZah
        resources.ApplyResources(Me.LaySumaDoklBezZah, "LaySumaDoklBezZah")
        Me.LaySumaDoklBezZah.Location = New System.Drawing.Point(248, 321)
        Me.LaySumaDoklBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.Name = "LaySumaDoklBezZah"
        Me.LaySumaDoklBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LaySumaDoklBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaDoklBezZah.TextToControlDistance = 5
        Me.LaySumaDoklBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDoklDPHZah
        '
        Me.LaySumaDoklDPHZah.Control = Me.BCalcEditSumaDoklDPHZah
        resources.ApplyResources(Me.LaySumaDoklDPHZah, "LaySumaDoklDPHZah")
        Me.LaySumaDoklDPHZah.Location = New System.Drawing.Point(380, 321)
        Me.LaySumaDoklDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.Name = "LaySumaDoklDPHZah"
        Me.LaySumaDoklDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklDPHZah.TextVisible = False
        Me.LaySumaDoklDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLabelControlStav
        '
        Me.BLabelControlStav.Control = Me.BLabelControlStavD
        Me.BLabelControlStav.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BLabelControlStav.Location = New System.Drawing.Point(0, 260)
        Me.BLabelControlStav.Name = "BLabelControlStav"
        Me.BLabelControlStav.Size = New System.Drawing.Size(234, 30)
        resources.ApplyResources(Me.BLabelControlStav, "BLabelControlStav")
        Me.BLabelControlStav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLabelControlStav.TextSize = New System.Drawing.Size(24, 16)
        Me.BLabelControlStav.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(388, 86)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(95, 30)
        '
        'BLayoutControlItemNeuplanitZlavu
        '
        Me.BLayoutControlItemNeuplanitZlavu.Control = Me.BCheckEditNeuplatnitTOZlavu
        Me.BLayoutControlItemNeuplanitZlavu.Location = New System.Drawing.Point(360, 260)
        Me.BLayoutControlItemNeuplanitZlavu.Name = "BLayoutControlItemNeuplanitZlavu"
        Me.BLayoutControlItemNeuplanitZlavu.Size = New System.Drawing.Size(123, 30)
        Me.BLayoutControlItemNeuplanitZlavu.TextVisible = False
        '
        'layExpedicia
        '
        Me.layExpedicia.Control = Me.BDateEditExpedicia
        Me.layExpedicia.Location = New System.Drawing.Point(234, 0)
        Me.layExpedicia.Name = "layExpedicia"
        Me.layExpedicia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layExpedicia.Size = New System.Drawing.Size(154, 24)
        resources.ApplyResources(Me.layExpedicia, "layExpedicia")
        Me.layExpedicia.TextSize = New System.Drawing.Size(52, 13)
        Me.layExpedicia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlTempZlava
        '
        Me.BLayoutControlTempZlava.Control = Me.BCalcEditTempZlava
        Me.BLayoutControlTempZlava.Location = New System.Drawing.Point(234, 176)
        Me.BLayoutControlTempZlava.Name = "BLayoutControlTempZlava"
        Me.BLayoutControlTempZlava.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlTempZlava.Size = New System.Drawing.Size(154, 24)
        resources.ApplyResources(Me.BLayoutControlTempZlava, "BLayoutControlTempZlava")
        Me.BLayoutControlTempZlava.TextSize = New System.Drawing.Size(52, 13)
        '
        'BLayoutControlItemPrirazkaPercento
        '
        Me.BLayoutControlItemPrirazkaPercento.Control = Me.BCalcEditPrirazkaPercento
        Me.BLayoutControlItemPrirazkaPercento.Location = New System.Drawing.Point(0, 200)
        Me.BLayoutControlItemPrirazkaPercento.Name = "BLayoutControlItemPrirazkaPercento"
        Me.BLayoutControlItemPrirazkaPercento.Size = New System.Drawing.Size(159, 30)
        resources.ApplyResources(Me.BLayoutControlItemPrirazkaPercento, "BLayoutControlItemPrirazkaPercento")
        Me.BLayoutControlItemPrirazkaPercento.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(159, 200)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(75, 30)
        '
        'BLayoutControlItemVyska
        '
        Me.BLayoutControlItemVyska.Control = Me.BCalcEditVyska
        Me.BLayoutControlItemVyska.Location = New System.Drawing.Point(0, 230)
        Me.BLayoutControlItemVyska.Name = "BLayoutControlItemVyska"
        Me.BLayoutControlItemVyska.Size = New System.Drawing.Size(234, 30)
        resources.ApplyResources(Me.BLayoutControlItemVyska, "BLayoutControlItemVyska")
        Me.BLayoutControlItemVyska.TextSize = New System.Drawing.Size(52, 13)
        '
        'BLayoutControlItemKomin
        '
        Me.BLayoutControlItemKomin.Control = Me.BCheckEditKomin
        Me.BLayoutControlItemKomin.Location = New System.Drawing.Point(234, 230)
        Me.BLayoutControlItemKomin.Name = "BLayoutControlItemKomin"
        Me.BLayoutControlItemKomin.Size = New System.Drawing.Size(249, 30)
        Me.BLayoutControlItemKomin.TextVisible = False
        '
        'layClenenie
        '
        Me.layClenenie.Control = Me.BLookUpEditPohybClenenie
        resources.ApplyResources(Me.layClenenie, "layClenenie")
        Me.layClenenie.Location = New System.Drawing.Point(234, 200)
        Me.layClenenie.Name = "layClenenie"
        Me.layClenenie.Size = New System.Drawing.Size(249, 30)
        Me.layClenenie.TextSize = New System.Drawing.Size(52, 13)
        '
        'layInfoText
        '
        Me.layInfoText.Control = Me.BLabelInfo
        resources.ApplyResources(Me.layInfoText, "layInfoText")
        Me.layInfoText.Location = New System.Drawing.Point(234, 260)
        Me.layInfoText.MinSize = New System.Drawing.Size(82, 23)
        Me.layInfoText.Name = "layInfoText"
        Me.layInfoText.Size = New System.Drawing.Size(126, 30)
        Me.layInfoText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layInfoText.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 4)
        Me.layInfoText.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(234, 321)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(14, 30)
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = CType(resources.GetObject("GroupText.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(483, 351)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.RTFpanelPol
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(483, 351)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'GroupZlavy
        '
        Me.GroupZlavy.CaptionImageOptions.Image = My.Resources.Resources.zlavy
        Me.GroupZlavy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.GroupZlavy.Location = New System.Drawing.Point(0, 0)
        Me.GroupZlavy.Name = "GroupZlavy"
        Me.GroupZlavy.OptionsItemText.TextToControlDistance = 5
        Me.GroupZlavy.Size = New System.Drawing.Size(483, 351)
        resources.ApplyResources(Me.GroupZlavy, "GroupZlavy")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelZlavy1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(483, 351)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridView51
        '
        Me.GridView51.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView51.Name = "GridView51"
        Me.GridView51.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView51.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItemZmenitDatumExpedicie
        '
        resources.ApplyResources(Me.BarButtonItemZmenitDatumExpedicie, "BarButtonItemZmenitDatumExpedicie")
        Me.BarButtonItemZmenitDatumExpedicie.Id = 19
        Me.BarButtonItemZmenitDatumExpedicie.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemZmenitDatumExpedicie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemZmenitDatumExpedicie.Name = "BarButtonItemZmenitDatumExpedicie"
        '
        'BarButtonItemZadatCelkovuSumu
        '
        Me.BarButtonItemZadatCelkovuSumu.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        resources.ApplyResources(Me.BarButtonItemZadatCelkovuSumu, "BarButtonItemZadatCelkovuSumu")
        Me.BarButtonItemZadatCelkovuSumu.Id = 19
        Me.BarButtonItemZadatCelkovuSumu.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItemZadatCelkovuSumu.Name = "BarButtonItemZadatCelkovuSumu"
        '
        'BTextEditPoslPredCena
        '
        Me.BTextEditPoslPredCena.EnterIndex = 0
        Me.BTextEditPoslPredCena.EnterStop = False
        Me.BTextEditPoslPredCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoslPredCena, "BTextEditPoslPredCena")
        Me.BTextEditPoslPredCena.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoslPredCena.Name = "BTextEditPoslPredCena"
        Me.BTextEditPoslPredCena.NoUpAndDown = True
        Me.BTextEditPoslPredCena.Properties.ReadOnly = True
        Me.BTextEditPoslPredCena.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoslPredCena.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPoslPredCena
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 260)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(232, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(115, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EditPolODPFV
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.Iba_Vo_Vnutri
        Me.Name = "EditPolODPFV"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKomin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazkaPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTempZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExpedicia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExpedicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuplatnitTOZlavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaBezZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklBezZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObjNeponukatNaVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVolne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditParameter7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPohybClenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditRamcovaObjdPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNerobitRezervaciu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParameter1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNakupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVolne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRamcovaObjdPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNerobitRezervaciu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layButtonKoef8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layButtonKoef785, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTag2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjKusyZoSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLabelControlStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeuplanitZlavu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExpedicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlTempZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrirazkaPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKomin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClenenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoslPredCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
