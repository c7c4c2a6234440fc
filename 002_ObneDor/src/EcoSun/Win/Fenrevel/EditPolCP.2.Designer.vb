Namespace EcoSun.Win.Fenrevel
Partial Class EditPolCP
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolCP))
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
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditNakCenaBezDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercentoMarze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPCPriem = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditPCNakup = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNezapocitavatDoSumaru = New ObneDor.Fw.Win.bCheckEdit()
        Me.bCalcEditTagNum1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditNetlacit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditTempZlava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLabelControlCiara1 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.BSearchLookUpEditLinqKatalog = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BImageComboSposobPriradenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.bSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditDph = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BCalcEditPrirazkaPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelZlavy1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelZlavy()
        Me.BCalcEditSumaDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaBez = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditKarta = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCena = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditCenaDPH = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditCenaZah = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditCenaDPHZah = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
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
        Me.BCheckEditNeuplatnitTOZlavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControlStav = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelInfo = New ObneDor.Fw.Win.bLabelControl()
        Me.lblMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLabel()
        Me.bLayTagNum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrirazkaPercento = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNezapocitavatDoSumaru = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTag = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNakup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPriem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNakCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayCenaDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCenaZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCenaZahDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.bLayZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKatalog = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSposobPriradenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlTempZlava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNeuplanitZlavu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNetlacit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layInfoText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupZlavy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemZadatCelkovuSumu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BTextEditPoslPredCena = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNakCenaBezDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoMarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPCPriem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPCNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezapocitavatDoSumaru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTempZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboSposobPriradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrirazkaPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BCheckEditNeuplatnitTOZlavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrirazkaPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNezapocitavatDoSumaru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNakup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPriem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNakCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCenaDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSposobPriradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlTempZlava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNeuplanitZlavu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNetlacit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZadatCelkovuSumu, Me.BarButtonItem1})
        Me.BarManagerEdit.MaxItemId = 21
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatCelkovuSumu)})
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNakCenaBezDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoMarze)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPCPriem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPCNakup)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezapocitavatDoSumaru)
        Me.BLayoutControl1.Controls.Add(Me.bCalcEditTagNum1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacit)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTempZlava)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlCiara1)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqKatalog)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboSposobPriradenia)
        Me.BLayoutControl1.Controls.Add(Me.bSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDph)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrirazkaPercento)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeuplatnitTOZlavu)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlStav)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfo)
        Me.BLayoutControl1.Controls.Add(Me.lblMnozstvoDalsieMJ)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.bLayTagNum1, Me.BLayoutControlItemPrirazkaPercento, Me.layNezapocitavatDoSumaru, Me.BLayoutControlItemTag, Me.BLayoutControlItemNakup, Me.BLayoutControlItemPriem, Me.layMnozstvoDalsieMJ, Me.BLayoutControlItemNakCena, Me.BLayoutControlItem4, Me.BLayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(754, 82, 464, 450)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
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
        'BCalcEditNakCenaBezDPH
        '
        Me.BCalcEditNakCenaBezDPH.EnterIndex = 0
        Me.BCalcEditNakCenaBezDPH.EnterStop = False
        Me.BCalcEditNakCenaBezDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNakCenaBezDPH, "BCalcEditNakCenaBezDPH")
        Me.BCalcEditNakCenaBezDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNakCenaBezDPH.Name = "BCalcEditNakCenaBezDPH"
        Me.BCalcEditNakCenaBezDPH.NemenitDisabledColor = False
        Me.BCalcEditNakCenaBezDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditNakCenaBezDPH.NezobrazovatNulu = False
        Me.BCalcEditNakCenaBezDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNakCenaBezDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNakCenaBezDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditNakCenaBezDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercentoMarze
        '
        Me.BCalcEditPercentoMarze.EnterIndex = 0
        Me.BCalcEditPercentoMarze.EnterStop = False
        Me.BCalcEditPercentoMarze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoMarze, "BCalcEditPercentoMarze")
        Me.BCalcEditPercentoMarze.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercentoMarze.Name = "BCalcEditPercentoMarze"
        Me.BCalcEditPercentoMarze.NemenitDisabledColor = False
        Me.BCalcEditPercentoMarze.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoMarze.NezobrazovatNulu = False
        Me.BCalcEditPercentoMarze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoMarze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoMarze.Properties.MaskSettings.Set("mask", "P2")
        Me.BCalcEditPercentoMarze.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoMarze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPCPriem
        '
        Me.BCalcEditPCPriem.EnterIndex = 0
        Me.BCalcEditPCPriem.EnterStop = False
        Me.BCalcEditPCPriem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPCPriem, "BCalcEditPCPriem")
        Me.BCalcEditPCPriem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPCPriem.Name = "BCalcEditPCPriem"
        Me.BCalcEditPCPriem.NemenitDisabledColor = False
        Me.BCalcEditPCPriem.NezobrazovatKalkulacku = True
        Me.BCalcEditPCPriem.NezobrazovatNulu = False
        Me.BCalcEditPCPriem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPCPriem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPCPriem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPCPriem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPCNakup
        '
        Me.BCalcEditPCNakup.EnterIndex = 0
        Me.BCalcEditPCNakup.EnterStop = False
        Me.BCalcEditPCNakup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPCNakup, "BCalcEditPCNakup")
        Me.BCalcEditPCNakup.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPCNakup.Name = "BCalcEditPCNakup"
        Me.BCalcEditPCNakup.NemenitDisabledColor = False
        Me.BCalcEditPCNakup.NezobrazovatKalkulacku = True
        Me.BCalcEditPCNakup.NezobrazovatNulu = False
        Me.BCalcEditPCNakup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPCNakup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPCNakup.StyleController = Me.BLayoutControl1
        Me.BCalcEditPCNakup.ZobrazovatNulyZaDesCiarkou = False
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
        'BCheckEditNezapocitavatDoSumaru
        '
        Me.BCheckEditNezapocitavatDoSumaru.EnterIndex = 0
        Me.BCheckEditNezapocitavatDoSumaru.EnterStop = False
        Me.BCheckEditNezapocitavatDoSumaru.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezapocitavatDoSumaru, "BCheckEditNezapocitavatDoSumaru")
        Me.BCheckEditNezapocitavatDoSumaru.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezapocitavatDoSumaru.Name = "BCheckEditNezapocitavatDoSumaru"
        Me.BCheckEditNezapocitavatDoSumaru.Properties.Caption = resources.GetString("BCheckEditNezapocitavatDoSumaru.Properties.Caption")
        Me.BCheckEditNezapocitavatDoSumaru.StyleController = Me.BLayoutControl1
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
        'BCheckEditNetlacit
        '
        Me.BCheckEditNetlacit.EnterIndex = 0
        Me.BCheckEditNetlacit.EnterStop = False
        Me.BCheckEditNetlacit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNetlacit, "BCheckEditNetlacit")
        Me.BCheckEditNetlacit.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNetlacit.Name = "BCheckEditNetlacit"
        Me.BCheckEditNetlacit.Properties.Caption = resources.GetString("BCheckEditNetlacit.Properties.Caption")
        Me.BCheckEditNetlacit.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditKategoria
        '
        Me.BLookUpEditKategoria.DajLenPrezeranie = False
        Me.BLookUpEditKategoria.EditValueObject = Nothing
        Me.BLookUpEditKategoria.EnterIndex = 0
        Me.BLookUpEditKategoria.EnterStop = False
        Me.BLookUpEditKategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKategoria, "BLookUpEditKategoria")
        Me.BLookUpEditKategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditKategoria.Name = "BLookUpEditKategoria"
        Me.BLookUpEditKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKategoria.NoUpAndDown = True
        Me.BLookUpEditKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKategoria.VypniTriBodkyTlacitka = False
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
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 10
        Me.BButtonEditVyhladat.EnterStop = True
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat, "BButtonEditVyhladat")
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions2, "EditorButtonImageOptions2")
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditVyhladat.Properties.Buttons6"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditVyhladat.Properties.Buttons16"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        '
        'BLabelControlCiara1
        '
        Me.BLabelControlCiara1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara1.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara1, "BLabelControlCiara1")
        Me.BLabelControlCiara1.FlatStyle = True
        Me.BLabelControlCiara1.FontAutoSize = False
        Me.BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara1.LineVisible = True
        Me.BLabelControlCiara1.Name = "BLabelControlCiara1"
        Me.BLabelControlCiara1.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqKatalog
        '
        Me.BSearchLookUpEditLinqKatalog.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqKatalog.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqKatalog.DetailMember = Nothing
        Me.BSearchLookUpEditLinqKatalog.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqKatalog.EnterIndex = 0
        Me.BSearchLookUpEditLinqKatalog.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqKatalog.EnterStop = False
        Me.BSearchLookUpEditLinqKatalog.Funkcie = Nothing
        Me.BSearchLookUpEditLinqKatalog.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqKatalog.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqKatalog, "BSearchLookUpEditLinqKatalog")
        Me.BSearchLookUpEditLinqKatalog.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqKatalog.Name = "BSearchLookUpEditLinqKatalog"
        Me.BSearchLookUpEditLinqKatalog.NoUpAndDown = True
        Me.BSearchLookUpEditLinqKatalog.OknoZVonka = False
        Me.BSearchLookUpEditLinqKatalog.ParentObject = Nothing
        Me.BSearchLookUpEditLinqKatalog.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqKatalog.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqKatalog.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqKatalog.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqKatalog.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqKatalog.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqKatalog.Properties.NullText = resources.GetString("BSearchLookUpEditLinqKatalog.Properties.NullText")
        Me.BSearchLookUpEditLinqKatalog.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqKatalog.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqKatalog.View = Nothing
        Me.BSearchLookUpEditLinqKatalog.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqKatalog.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqKatalog.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BImageComboSposobPriradenia
        '
        Me.BImageComboSposobPriradenia.EnterIndex = 0
        Me.BImageComboSposobPriradenia.EnterStop = False
        Me.BImageComboSposobPriradenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboSposobPriradenia, "BImageComboSposobPriradenia")
        Me.BImageComboSposobPriradenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboSposobPriradenia.Name = "BImageComboSposobPriradenia"
        Me.BImageComboSposobPriradenia.NoUpAndDown = True
        Me.BImageComboSposobPriradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboSposobPriradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboSposobPriradenia.StyleController = Me.BLayoutControl1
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
        Me.BLookUpEditDph.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDph, "BLookUpEditDph")
        Me.BLookUpEditDph.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDph.Name = "BLookUpEditDph"
        Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDph.NoUpAndDown = True
        Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPrirazkaPercento
        '
        Me.BCalcEditPrirazkaPercento.EnterIndex = 0
        Me.BCalcEditPrirazkaPercento.EnterStop = False
        Me.BCalcEditPrirazkaPercento.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrirazkaPercento, "BCalcEditPrirazkaPercento")
        Me.BCalcEditPrirazkaPercento.Name = "BCalcEditPrirazkaPercento"
        Me.BCalcEditPrirazkaPercento.NemenitDisabledColor = False
        Me.BCalcEditPrirazkaPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazkaPercento.NezobrazovatNulu = False
        Me.BCalcEditPrirazkaPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons2"), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons3"), Integer), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons6"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons7"), CType(resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons8"), Object), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditPrirazkaPercento.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrirazkaPercento.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCalcEditCena.EnterIndex = 30
        Me.BCalcEditCena.EnterMoveNextControl = True
        Me.BCalcEditCena.EnterStop = True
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
        Me.BLookUpEditMJ.HodnotaAutomatickyPamatat = True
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
        Me.BCalcEditCenaDPH.EnterIndex = 40
        Me.BCalcEditCenaDPH.EnterMoveNextControl = True
        Me.BCalcEditCenaDPH.EnterStop = True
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
        Me.BCalcEditCenaZah.EnterIndex = 50
        Me.BCalcEditCenaZah.EnterMoveNextControl = True
        Me.BCalcEditCenaZah.EnterStop = True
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
        Me.BCalcEditCenaDPHZah.EnterIndex = 60
        Me.BCalcEditCenaDPHZah.EnterMoveNextControl = True
        Me.BCalcEditCenaDPHZah.EnterStop = True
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
        Me.RTFpanelPol.SablonaKluc = ""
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
        'BCheckEditNeuplatnitTOZlavu
        '
        Me.BCheckEditNeuplatnitTOZlavu.EnterIndex = 0
        Me.BCheckEditNeuplatnitTOZlavu.EnterStop = False
        Me.BCheckEditNeuplatnitTOZlavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuplatnitTOZlavu, "BCheckEditNeuplatnitTOZlavu")
        Me.BCheckEditNeuplatnitTOZlavu.Name = "BCheckEditNeuplatnitTOZlavu"
        Me.BCheckEditNeuplatnitTOZlavu.Properties.Caption = resources.GetString("BCheckEditNeuplatnitTOZlavu.Properties.Caption")
        Me.BCheckEditNeuplatnitTOZlavu.StyleController = Me.BLayoutControl1
        '
        'BLabelControlStav
        '
        Me.BLabelControlStav.FontAutoSize = False
        Me.BLabelControlStav.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlStav.ImageOptions.Image = My.Resources.Resources.SkladTovar
        resources.ApplyResources(Me.BLabelControlStav, "BLabelControlStav")
        Me.BLabelControlStav.Name = "BLabelControlStav"
        Me.BLabelControlStav.StyleController = Me.BLayoutControl1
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
        'bLayTagNum1
        '
        Me.bLayTagNum1.Control = Me.bCalcEditTagNum1
        Me.bLayTagNum1.Location = New System.Drawing.Point(251, 233)
        Me.bLayTagNum1.Name = "bLayTagNum1"
        Me.bLayTagNum1.Size = New System.Drawing.Size(251, 30)
        resources.ApplyResources(Me.bLayTagNum1, "bLayTagNum1")
        Me.bLayTagNum1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemPrirazkaPercento
        '
        Me.BLayoutControlItemPrirazkaPercento.Control = Me.BCalcEditPrirazkaPercento
        resources.ApplyResources(Me.BLayoutControlItemPrirazkaPercento, "BLayoutControlItemPrirazkaPercento")
        Me.BLayoutControlItemPrirazkaPercento.Location = New System.Drawing.Point(0, 350)
        Me.BLayoutControlItemPrirazkaPercento.Name = "BLayoutControlItemPrirazkaPercento"
        Me.BLayoutControlItemPrirazkaPercento.Size = New System.Drawing.Size(167, 30)
        Me.BLayoutControlItemPrirazkaPercento.TextSize = New System.Drawing.Size(52, 13)
        '
        'layNezapocitavatDoSumaru
        '
        Me.layNezapocitavatDoSumaru.Control = Me.BCheckEditNezapocitavatDoSumaru
        Me.layNezapocitavatDoSumaru.Location = New System.Drawing.Point(0, 506)
        Me.layNezapocitavatDoSumaru.Name = "layNezapocitavatDoSumaru"
        Me.layNezapocitavatDoSumaru.Size = New System.Drawing.Size(532, 30)
        resources.ApplyResources(Me.layNezapocitavatDoSumaru, "layNezapocitavatDoSumaru")
        Me.layNezapocitavatDoSumaru.TextVisible = False
        '
        'BLayoutControlItemTag
        '
        Me.BLayoutControlItemTag.Control = Me.BTextEditTag
        Me.BLayoutControlItemTag.Location = New System.Drawing.Point(264, 365)
        Me.BLayoutControlItemTag.Name = "BLayoutControlItemTag"
        Me.BLayoutControlItemTag.Size = New System.Drawing.Size(264, 30)
        resources.ApplyResources(Me.BLayoutControlItemTag, "BLayoutControlItemTag")
        Me.BLayoutControlItemTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemNakup
        '
        Me.BLayoutControlItemNakup.Control = Me.BCalcEditPCNakup
        Me.BLayoutControlItemNakup.Location = New System.Drawing.Point(0, 365)
        Me.BLayoutControlItemNakup.Name = "BLayoutControlItemNakup"
        Me.BLayoutControlItemNakup.Size = New System.Drawing.Size(180, 30)
        resources.ApplyResources(Me.BLayoutControlItemNakup, "BLayoutControlItemNakup")
        Me.BLayoutControlItemNakup.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemNakup.TextSize = New System.Drawing.Size(38, 13)
        Me.BLayoutControlItemNakup.TextToControlDistance = 5
        '
        'BLayoutControlItemPriem
        '
        Me.BLayoutControlItemPriem.Control = Me.BCalcEditPCPriem
        Me.BLayoutControlItemPriem.Location = New System.Drawing.Point(264, 365)
        Me.BLayoutControlItemPriem.Name = "BLayoutControlItemPriem"
        Me.BLayoutControlItemPriem.Size = New System.Drawing.Size(264, 30)
        resources.ApplyResources(Me.BLayoutControlItemPriem, "BLayoutControlItemPriem")
        Me.BLayoutControlItemPriem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPriem.TextSize = New System.Drawing.Size(34, 13)
        Me.BLayoutControlItemPriem.TextToControlDistance = 5
        '
        'layMnozstvoDalsieMJ
        '
        Me.layMnozstvoDalsieMJ.Control = Me.lblMnozstvoDalsieMJ
        resources.ApplyResources(Me.layMnozstvoDalsieMJ, "layMnozstvoDalsieMJ")
        Me.layMnozstvoDalsieMJ.Location = New System.Drawing.Point(0, 515)
        Me.layMnozstvoDalsieMJ.Name = "layMnozstvoDalsieMJ"
        Me.layMnozstvoDalsieMJ.Size = New System.Drawing.Size(552, 30)
        Me.layMnozstvoDalsieMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layMnozstvoDalsieMJ.TextToControlDistance = 0
        Me.layMnozstvoDalsieMJ.TextVisible = False
        '
        'BLayoutControlItemNakCena
        '
        Me.BLayoutControlItemNakCena.Control = Me.BCalcEditNakCenaBezDPH
        Me.BLayoutControlItemNakCena.Location = New System.Drawing.Point(264, 365)
        Me.BLayoutControlItemNakCena.Name = "BLayoutControlItemNakCena"
        Me.BLayoutControlItemNakCena.Size = New System.Drawing.Size(176, 30)
        resources.ApplyResources(Me.BLayoutControlItemNakCena, "BLayoutControlItemNakCena")
        Me.BLayoutControlItemNakCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemNakCena.TextSize = New System.Drawing.Size(111, 13)
        Me.BLayoutControlItemNakCena.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcHS
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 395)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(528, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(552, 535)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(552, 535)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText, Me.GroupZlavy})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayCenaDph, Me.LayoutControlItem3, Me.layCenaZah, Me.EmptySpaceItem4, Me.layCenaZahDph, Me.LayDph, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem3, Me.bLayZakazka, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LaySumaBezZah, Me.LaySumaDPHZah, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.LaySumaDoklBezZah, Me.LaySumaDoklDPHZah, Me.LayoutControlItem16, Me.EmptySpaceItem8, Me.LayoutControlItemKatalog, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.LayoutControlItem10, Me.LayoutSposobPriradenia, Me.BLayoutControlTempZlava, Me.BLayoutControlItemNeuplanitZlavu, Me.LayoutControlItemVyhladat, Me.BLayoutControlItemStav, Me.BEmptySpaceItem2, Me.BLayoutControlItem1, Me.layNetlacit, Me.layInfoText, Me.BLayoutControlItem3})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(528, 485)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(51, 13)
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(234, 23)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(294, 24)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(234, 47)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(294, 28)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 161)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 245)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(169, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(169, 245)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(76, 30)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayCenaDph
        '
        Me.LayCenaDph.Control = Me.BCalcEditCenaDPH
        resources.ApplyResources(Me.LayCenaDph, "LayCenaDph")
        Me.LayCenaDph.Location = New System.Drawing.Point(245, 275)
        Me.LayCenaDph.Name = "LayCenaDph"
        Me.LayCenaDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCenaDph.Size = New System.Drawing.Size(169, 30)
        Me.LayCenaDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayCenaDph.TextSize = New System.Drawing.Size(56, 13)
        Me.LayCenaDph.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 275)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(169, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(51, 13)
        '
        'layCenaZah
        '
        Me.layCenaZah.Control = Me.BCalcEditCenaZah
        resources.ApplyResources(Me.layCenaZah, "layCenaZah")
        Me.layCenaZah.Location = New System.Drawing.Point(0, 305)
        Me.layCenaZah.Name = "layCenaZah"
        Me.layCenaZah.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZah.Size = New System.Drawing.Size(169, 30)
        Me.layCenaZah.TextSize = New System.Drawing.Size(51, 13)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(169, 305)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(76, 30)
        '
        'layCenaZahDph
        '
        Me.layCenaZahDph.Control = Me.BCalcEditCenaDPHZah
        resources.ApplyResources(Me.layCenaZahDph, "layCenaZahDph")
        Me.layCenaZahDph.Location = New System.Drawing.Point(245, 305)
        Me.layCenaZahDph.Name = "layCenaZahDph"
        Me.layCenaZahDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZahDph.Size = New System.Drawing.Size(169, 30)
        Me.layCenaZahDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCenaZahDph.TextSize = New System.Drawing.Size(56, 13)
        Me.layCenaZahDph.TextToControlDistance = 5
        '
        'LayDph
        '
        Me.LayDph.Control = Me.BLookUpEditDph
        Me.LayDph.Location = New System.Drawing.Point(169, 275)
        Me.LayDph.Name = "LayDph"
        Me.LayDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayDph.Size = New System.Drawing.Size(76, 30)
        resources.ApplyResources(Me.LayDph, "LayDph")
        Me.LayDph.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(351, 245)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(63, 30)
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(245, 245)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layEditKusyMJ.Size = New System.Drawing.Size(106, 30)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblZaMj
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(414, 275)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(114, 30)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblZaMjZah
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(414, 305)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(114, 30)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(414, 245)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(114, 30)
        '
        'bLayZakazka
        '
        Me.bLayZakazka.Control = Me.bSearchLookUpEditZakazka
        Me.bLayZakazka.Location = New System.Drawing.Point(0, 335)
        Me.bLayZakazka.Name = "bLayZakazka"
        Me.bLayZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.bLayZakazka.Size = New System.Drawing.Size(245, 30)
        resources.ApplyResources(Me.bLayZakazka, "bLayZakazka")
        Me.bLayZakazka.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditSumaBez
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.ImageOptions.Image = My.Resources.Resources.equalto_16x16
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 425)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditSumaDPH
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(131, 425)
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
        Me.LaySumaBezZah.Location = New System.Drawing.Point(293, 425)
        Me.LaySumaBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.Name = "LaySumaBezZah"
        Me.LaySumaBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LaySumaBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaBezZah.TextToControlDistance = 5
        Me.LaySumaBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDPHZah
        '
        Me.LaySumaDPHZah.Control = Me.BCalcEditSumaDPHZah
        resources.ApplyResources(Me.LaySumaDPHZah, "LaySumaDPHZah")
        Me.LaySumaDPHZah.Location = New System.Drawing.Point(425, 425)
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
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(234, 425)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(59, 60)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSumaDoklBez
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 455)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LaySumaDoklBezZah
        '
        Me.LaySumaDoklBezZah.Control = Me.BCalcEditSumaDoklBezZah
        resources.ApplyResources(Me.LaySumaDoklBezZah, "LaySumaDoklBezZah")
        Me.LaySumaDoklBezZah.Location = New System.Drawing.Point(293, 455)
        Me.LaySumaDoklBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.Name = "LaySumaDoklBezZah"
        Me.LaySumaDoklBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LaySumaDoklBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaDoklBezZah.TextToControlDistance = 5
        Me.LaySumaDoklBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDoklDPHZah
        '
        Me.LaySumaDoklDPHZah.Control = Me.BCalcEditSumaDoklDPHZah
        resources.ApplyResources(Me.LaySumaDoklDPHZah, "LaySumaDoklDPHZah")
        Me.LaySumaDoklDPHZah.Location = New System.Drawing.Point(425, 455)
        Me.LaySumaDoklDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.Name = "LaySumaDoklDPHZah"
        Me.LaySumaDoklDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklDPHZah.TextVisible = False
        Me.LaySumaDoklDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditSumaDoklDPH
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(131, 455)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(264, 365)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(264, 30)
        '
        'LayoutControlItemKatalog
        '
        Me.LayoutControlItemKatalog.Control = Me.BSearchLookUpEditLinqKatalog
        Me.LayoutControlItemKatalog.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItemKatalog.Name = "LayoutControlItemKatalog"
        Me.LayoutControlItemKatalog.Size = New System.Drawing.Size(528, 30)
        resources.ApplyResources(Me.LayoutControlItemKatalog, "LayoutControlItemKatalog")
        Me.LayoutControlItemKatalog.TextSize = New System.Drawing.Size(51, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(528, 23)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 85)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(528, 23)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(414, 215)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 21)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 21)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(114, 30)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(528, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLabelControlCiara1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(528, 23)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutSposobPriradenia
        '
        Me.LayoutSposobPriradenia.Control = Me.BImageComboSposobPriradenia
        Me.LayoutSposobPriradenia.Location = New System.Drawing.Point(0, 185)
        Me.LayoutSposobPriradenia.Name = "LayoutSposobPriradenia"
        Me.LayoutSposobPriradenia.Size = New System.Drawing.Size(528, 30)
        resources.ApplyResources(Me.LayoutSposobPriradenia, "LayoutSposobPriradenia")
        Me.LayoutSposobPriradenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutSposobPriradenia.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutSposobPriradenia.TextToControlDistance = 5
        '
        'BLayoutControlTempZlava
        '
        Me.BLayoutControlTempZlava.Control = Me.BCalcEditTempZlava
        Me.BLayoutControlTempZlava.Location = New System.Drawing.Point(245, 335)
        Me.BLayoutControlTempZlava.Name = "BLayoutControlTempZlava"
        Me.BLayoutControlTempZlava.Size = New System.Drawing.Size(169, 30)
        resources.ApplyResources(Me.BLayoutControlTempZlava, "BLayoutControlTempZlava")
        Me.BLayoutControlTempZlava.TextSize = New System.Drawing.Size(51, 13)
        '
        'BLayoutControlItemNeuplanitZlavu
        '
        Me.BLayoutControlItemNeuplanitZlavu.Control = Me.BCheckEditNeuplatnitTOZlavu
        resources.ApplyResources(Me.BLayoutControlItemNeuplanitZlavu, "BLayoutControlItemNeuplanitZlavu")
        Me.BLayoutControlItemNeuplanitZlavu.Location = New System.Drawing.Point(414, 335)
        Me.BLayoutControlItemNeuplanitZlavu.Name = "BLayoutControlItemNeuplanitZlavu"
        Me.BLayoutControlItemNeuplanitZlavu.Size = New System.Drawing.Size(114, 30)
        Me.BLayoutControlItemNeuplanitZlavu.TextVisible = False
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(234, 28)
        resources.ApplyResources(Me.LayoutControlItemVyhladat, "LayoutControlItemVyhladat")
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(51, 13)
        '
        'BLayoutControlItemStav
        '
        Me.BLayoutControlItemStav.Control = Me.BLabelControlStav
        resources.ApplyResources(Me.BLayoutControlItemStav, "BLayoutControlItemStav")
        Me.BLayoutControlItemStav.Location = New System.Drawing.Point(0, 395)
        Me.BLayoutControlItemStav.Name = "BLayoutControlItemStav"
        Me.BLayoutControlItemStav.Size = New System.Drawing.Size(31, 30)
        Me.BLayoutControlItemStav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemStav.TextToControlDistance = 0
        Me.BLayoutControlItemStav.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(31, 395)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(215, 30)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditKategoria
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 215)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(245, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(51, 13)
        '
        'layNetlacit
        '
        Me.layNetlacit.Control = Me.BCheckEditNetlacit
        resources.ApplyResources(Me.layNetlacit, "layNetlacit")
        Me.layNetlacit.Location = New System.Drawing.Point(245, 215)
        Me.layNetlacit.Name = "layNetlacit"
        Me.layNetlacit.Size = New System.Drawing.Size(169, 30)
        Me.layNetlacit.TextVisible = False
        '
        'layInfoText
        '
        Me.layInfoText.Control = Me.BLabelInfo
        resources.ApplyResources(Me.layInfoText, "layInfoText")
        Me.layInfoText.Location = New System.Drawing.Point(246, 395)
        Me.layInfoText.MinSize = New System.Drawing.Size(82, 23)
        Me.layInfoText.Name = "layInfoText"
        Me.layInfoText.Size = New System.Drawing.Size(282, 30)
        Me.layInfoText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layInfoText.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 4)
        Me.layInfoText.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPercentoMarze
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 365)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(264, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = CType(resources.GetObject("GroupText.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(528, 485)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.RTFpanelPol
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(528, 485)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Right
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
        Me.GroupZlavy.Size = New System.Drawing.Size(528, 485)
        resources.ApplyResources(Me.GroupZlavy, "GroupZlavy")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelZlavy1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(528, 485)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BarButtonItemZadatCelkovuSumu
        '
        resources.ApplyResources(Me.BarButtonItemZadatCelkovuSumu, "BarButtonItemZadatCelkovuSumu")
        Me.BarButtonItemZadatCelkovuSumu.Id = 19
        Me.BarButtonItemZadatCelkovuSumu.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(System.Windows.Forms.Keys.F7, System.Windows.Forms.Keys))
        Me.BarButtonItemZadatCelkovuSumu.Name = "BarButtonItemZadatCelkovuSumu"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 20
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(System.Windows.Forms.Keys.F6, System.Windows.Forms.Keys))
        Me.BarButtonItem1.Name = "BarButtonItem1"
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
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 395)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(264, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(115, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EditPolCP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.PrejditNaDalsiuPolozku
        Me.Name = "EditPolCP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakCenaBezDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoMarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPCPriem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPCNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezapocitavatDoSumaru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTempZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboSposobPriradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazkaPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BCheckEditNeuplatnitTOZlavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrirazkaPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNezapocitavatDoSumaru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNakup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPriem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNakCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCenaDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSposobPriradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlTempZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeuplanitZlavu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNetlacit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoslPredCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
