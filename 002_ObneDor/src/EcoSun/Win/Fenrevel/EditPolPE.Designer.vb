Namespace EcoSun.Win.Fenrevel
Partial Class EditPolPE : Inherits EditPol

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolPE))
        Dim EditorButtonImageOptions77 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject117 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject118 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject119 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject120 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions78 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject121 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject122 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject123 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject124 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions79 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject125 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject126 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject127 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions80 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject131 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject132 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions81 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions82 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject137 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject138 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions83 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions84 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject145 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject146 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject147 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject148 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions85 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject149 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject150 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject151 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject152 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions86 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject153 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject154 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject155 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject156 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions87 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject157 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject158 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject159 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject160 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions88 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject161 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject162 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject163 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject164 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPoslPredCena = New ObneDor.Fw.Win.bTextEdit()
        Me.lblMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditDodKatCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditZlava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditLOT = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPohybClenenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonSarze = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelControlJCD = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControlStav = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelInfo = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckEditTuzemskeSamo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcKrajinaPovodu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.bSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCisloPovodnejFA = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditDph = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.bSimpleButtonVyrobneCisla = New ObneDor.Fw.Win.bSimpleButton()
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
        Me.BCalcEditPriemCena = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditNakupCena = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditIntrastatHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcColnySazobnik = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditIntrastatFakturovanaSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItemLOT = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layNakupnaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCenaZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCenaZahDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVyrCisla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlICisloPovodnejFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bLayZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LaySumaDoklBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutTuezemskeSamo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layClenenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlZlava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layInfoText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupIntrastat = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layEditIntrastatHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemColnySadzobnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditIntrastatFakturovanaSuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemZadatCelkovuSumu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPoslPredCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDodKatCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLOT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPohybClenenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTuzemskeSamo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BCalcEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIntrastatHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcColnySazobnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIntrastatFakturovanaSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNakupnaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyrCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlICisloPovodnejFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutTuezemskeSamo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layClenenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlZlava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupIntrastat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditIntrastatHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemColnySadzobnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditIntrastatFakturovanaSuma, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZadatCelkovuSumu, Me.BarButtonItemEtikety})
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatCelkovuSumu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety)})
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
        Me.BLayoutControl1.Controls.Add(Me.lblMnozstvoDalsieMJ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDodKatCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLOT)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPohybClenenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSarze)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlJCD)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlStav)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTuzemskeSamo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKrajinaPovodu)
        Me.BLayoutControl1.Controls.Add(Me.bSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPovodnejFA)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDph)
        Me.BLayoutControl1.Controls.Add(Me.bSimpleButtonVyrobneCisla)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriemCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNakupCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditIntrastatHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcColnySazobnik)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditIntrastatFakturovanaSuma)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemLOT, Me.layNakupnaCena, Me.layPriemCena, Me.BLayoutControlItem3, Me.layMnozstvoDalsieMJ, Me.BLayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1354, 60, 566, 636)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditPoslPredCena
        '
        Me.BTextEditPoslPredCena.EnterIndex = CType(0, Short)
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
        'lblMnozstvoDalsieMJ
        '
        resources.ApplyResources(Me.lblMnozstvoDalsieMJ, "lblMnozstvoDalsieMJ")
        Me.lblMnozstvoDalsieMJ.Name = "lblMnozstvoDalsieMJ"
        '
        'BTextEditDodKatCislo
        '
        Me.BTextEditDodKatCislo.EnterIndex = CType(0, Short)
        Me.BTextEditDodKatCislo.EnterStop = False
        Me.BTextEditDodKatCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDodKatCislo, "BTextEditDodKatCislo")
        Me.BTextEditDodKatCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditDodKatCislo.Name = "BTextEditDodKatCislo"
        Me.BTextEditDodKatCislo.NoUpAndDown = True
        Me.BTextEditDodKatCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditDodKatCislo.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZlava
        '
        Me.BCalcEditZlava.EnterIndex = CType(0, Short)
        Me.BCalcEditZlava.EnterStop = False
        Me.BCalcEditZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZlava, "BCalcEditZlava")
        Me.BCalcEditZlava.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZlava.Name = "BCalcEditZlava"
        Me.BCalcEditZlava.NemenitDisabledColor = False
        Me.BCalcEditZlava.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava.NezobrazovatNulu = False
        Me.BCalcEditZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZlava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZlava.Properties.MaskSettings.Set("mask", "P2")
        Me.BCalcEditZlava.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZlava.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZlava.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditLOT
        '
        Me.BTextEditLOT.EnterIndex = CType(0, Short)
        Me.BTextEditLOT.EnterMoveNextControl = True
        Me.BTextEditLOT.EnterStop = False
        Me.BTextEditLOT.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLOT, "BTextEditLOT")
        Me.BTextEditLOT.Name = "BTextEditLOT"
        Me.BTextEditLOT.NoUpAndDown = True
        Me.BTextEditLOT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditLOT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLOT.ReadOnlyKeepNormalColors = True
        Me.BTextEditLOT.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPohybClenenie
        '
        Me.BLookUpEditPohybClenenie.DajLenPrezeranie = False
        Me.BLookUpEditPohybClenenie.EditValueObject = Nothing
        Me.BLookUpEditPohybClenenie.EnterIndex = CType(0, Short)
        Me.BLookUpEditPohybClenenie.EnterStop = False
        Me.BLookUpEditPohybClenenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPohybClenenie, "BLookUpEditPohybClenenie")
        Me.BLookUpEditPohybClenenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPohybClenenie.Name = "BLookUpEditPohybClenenie"
        Me.BLookUpEditPohybClenenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPohybClenenie.NoUpAndDown = True
        Me.BLookUpEditPohybClenenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPohybClenenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPohybClenenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPohybClenenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = CType(0, Short)
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonSarze
        '
        Me.BSimpleButtonSarze.EnterIndex = CType(0, Short)
        Me.BSimpleButtonSarze.EnterMoveNextControl = False
        Me.BSimpleButtonSarze.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonSarze, "BSimpleButtonSarze")
        Me.BSimpleButtonSarze.Name = "BSimpleButtonSarze"
        Me.BSimpleButtonSarze.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSarze.StyleController = Me.BLayoutControl1
        '
        'BLabelControlJCD
        '
        Me.BLabelControlJCD.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlJCD, "BLabelControlJCD")
        Me.BLabelControlJCD.Name = "BLabelControlJCD"
        Me.BLabelControlJCD.StyleController = Me.BLayoutControl1
        '
        'BLabelControlStav
        '
        Me.BLabelControlStav.FontAutoSize = False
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
        'BCheckEditTuzemskeSamo
        '
        Me.BCheckEditTuzemskeSamo.EnterIndex = CType(0, Short)
        Me.BCheckEditTuzemskeSamo.EnterStop = False
        Me.BCheckEditTuzemskeSamo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTuzemskeSamo, "BCheckEditTuzemskeSamo")
        Me.BCheckEditTuzemskeSamo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTuzemskeSamo.Name = "BCheckEditTuzemskeSamo"
        Me.BCheckEditTuzemskeSamo.Properties.Caption = resources.GetString("BCheckEditTuzemskeSamo.Properties.Caption")
        Me.BCheckEditTuzemskeSamo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKrajinaPovodu
        '
        Me.BLookUpEditXpcKrajinaPovodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcKrajinaPovodu.EditValueObject = Nothing
        Me.BLookUpEditXpcKrajinaPovodu.EnterIndex = CType(0, Short)
        Me.BLookUpEditXpcKrajinaPovodu.EnterStop = False
        Me.BLookUpEditXpcKrajinaPovodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKrajinaPovodu, "BLookUpEditXpcKrajinaPovodu")
        Me.BLookUpEditXpcKrajinaPovodu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKrajinaPovodu.Name = "BLookUpEditXpcKrajinaPovodu"
        Me.BLookUpEditXpcKrajinaPovodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKrajinaPovodu.NoUpAndDown = True
        Me.BLookUpEditXpcKrajinaPovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKrajinaPovodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKrajinaPovodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKrajinaPovodu.VypniTriBodkyTlacitka = False
        '
        'bSearchLookUpEditZakazka
        '
        Me.bSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.bSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.bSearchLookUpEditZakazka.DetailMember = Nothing
        Me.bSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.bSearchLookUpEditZakazka.EnterIndex = CType(70, Short)
        Me.bSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.bSearchLookUpEditZakazka.EnterStop = True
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
        'BTextEditCisloPovodnejFA
        '
        Me.BTextEditCisloPovodnejFA.EnterIndex = CType(0, Short)
        Me.BTextEditCisloPovodnejFA.EnterStop = False
        Me.BTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditCisloPovodnejFA, "BTextEditCisloPovodnejFA")
        Me.BTextEditCisloPovodnejFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPovodnejFA.Name = "BTextEditCisloPovodnejFA"
        Me.BTextEditCisloPovodnejFA.NoUpAndDown = True
        Me.BTextEditCisloPovodnejFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTextEditCisloPovodnejFA.StyleController = Me.BLayoutControl1
        '
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = CType(10, Short)
        Me.BButtonEditVyhladat.EnterStop = True
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat, "BButtonEditVyhladat")
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BLookUpEditDph.EnterIndex = CType(0, Short)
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
        'bSimpleButtonVyrobneCisla
        '
        Me.bSimpleButtonVyrobneCisla.EnterIndex = CType(0, Short)
        Me.bSimpleButtonVyrobneCisla.EnterMoveNextControl = False
        Me.bSimpleButtonVyrobneCisla.EnterStop = False
        Me.bSimpleButtonVyrobneCisla.ImageOptions.Image = My.Resources.Resources.barcode2_16x16
        resources.ApplyResources(Me.bSimpleButtonVyrobneCisla, "bSimpleButtonVyrobneCisla")
        Me.bSimpleButtonVyrobneCisla.Name = "bSimpleButtonVyrobneCisla"
        Me.bSimpleButtonVyrobneCisla.PaintDisabledAsEnabled = False
        Me.bSimpleButtonVyrobneCisla.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSumaDPH
        '
        Me.BCalcEditSumaDPH.EnterIndex = CType(0, Short)
        Me.BCalcEditSumaDPH.EnterStop = False
        Me.BCalcEditSumaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPH, "BCalcEditSumaDPH")
        Me.BCalcEditSumaDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaDPH.Name = "BCalcEditSumaDPH"
        Me.BCalcEditSumaDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons5"), Boolean), EditorButtonImageOptions77, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject117, SerializableAppearanceObject118, SerializableAppearanceObject119, SerializableAppearanceObject120, resources.GetString("BCalcEditSumaDPH.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBez
        '
        Me.BCalcEditSumaBez.EnterIndex = CType(0, Short)
        Me.BCalcEditSumaBez.EnterStop = False
        Me.BCalcEditSumaBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBez, "BCalcEditSumaBez")
        Me.BCalcEditSumaBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaBez.Name = "BCalcEditSumaBez"
        Me.BCalcEditSumaBez.NemenitDisabledColor = False
        Me.BCalcEditSumaBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBez.NezobrazovatNulu = False
        Me.BCalcEditSumaBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaBez.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons5"), Boolean), EditorButtonImageOptions78, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject121, SerializableAppearanceObject122, SerializableAppearanceObject123, SerializableAppearanceObject124, resources.GetString("BCalcEditSumaBez.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaBez.Properties.ReadOnly = True
        Me.BCalcEditSumaBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = CType(0, Short)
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
        Me.BLookUpEditXpcSklad.EnterIndex = CType(0, Short)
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
        Me.BSearchLookUpEditKarta.EnterIndex = CType(0, Short)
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
        Me.BCalcEditCena.EnterIndex = CType(30, Short)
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
        Me.BCalcEditKusy.EnterIndex = CType(20, Short)
        Me.BCalcEditKusy.EnterMoveNextControl = True
        Me.BCalcEditKusy.EnterStop = True
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusy, "BCalcEditKusy")
        Me.BCalcEditKusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusy.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons5"), Boolean), EditorButtonImageOptions79, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject125, SerializableAppearanceObject126, SerializableAppearanceObject127, SerializableAppearanceObject128, resources.GetString("BCalcEditKusy.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ
        '
        Me.BLookUpEditMJ.DajLenPrezeranie = False
        Me.BLookUpEditMJ.EditValueObject = Nothing
        Me.BLookUpEditMJ.EnterIndex = CType(0, Short)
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
        Me.BCalcEditCenaDPH.EnterIndex = CType(40, Short)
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
        Me.BCalcEditCenaZah.EnterIndex = CType(50, Short)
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
        Me.BCalcEditCenaDPHZah.EnterIndex = CType(60, Short)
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
        Me.BCalcEditSumaBezZah.EnterIndex = CType(0, Short)
        Me.BCalcEditSumaBezZah.EnterStop = False
        Me.BCalcEditSumaBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBezZah, "BCalcEditSumaBezZah")
        Me.BCalcEditSumaBezZah.Name = "BCalcEditSumaBezZah"
        Me.BCalcEditSumaBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaBezZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaBezZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions80, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject129, SerializableAppearanceObject130, SerializableAppearanceObject131, SerializableAppearanceObject132, resources.GetString("BCalcEditSumaBezZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDPHZah
        '
        Me.BCalcEditSumaDPHZah.EnterIndex = CType(0, Short)
        Me.BCalcEditSumaDPHZah.EnterStop = False
        Me.BCalcEditSumaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPHZah, "BCalcEditSumaDPHZah")
        Me.BCalcEditSumaDPHZah.Name = "BCalcEditSumaDPHZah"
        Me.BCalcEditSumaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDPHZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDPHZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions81, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, resources.GetString("BCalcEditSumaDPHZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyMJ
        '
        Me.BCalcEditKusyMJ.EnterIndex = CType(0, Short)
        Me.BCalcEditKusyMJ.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ.EnterStop = False
        Me.BCalcEditKusyMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusyMJ, "BCalcEditKusyMJ")
        Me.BCalcEditKusyMJ.Name = "BCalcEditKusyMJ"
        Me.BCalcEditKusyMJ.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusyMJ.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons5"), Boolean), EditorButtonImageOptions82, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject137, SerializableAppearanceObject138, SerializableAppearanceObject139, SerializableAppearanceObject140, resources.GetString("BCalcEditKusyMJ.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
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
        Me.BCalcEditSumaDoklBez.EnterIndex = CType(0, Short)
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
        Me.BCalcEditSumaDoklBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons5"), Boolean), EditorButtonImageOptions83, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject141, SerializableAppearanceObject142, SerializableAppearanceObject143, SerializableAppearanceObject144, resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBez.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBez.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBez.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBez.TabStop = False
        Me.BCalcEditSumaDoklBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPH
        '
        Me.BCalcEditSumaDoklDPH.EnterIndex = CType(0, Short)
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
        Me.BCalcEditSumaDoklDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons5"), Boolean), EditorButtonImageOptions84, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject145, SerializableAppearanceObject146, SerializableAppearanceObject147, SerializableAppearanceObject148, resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPH.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPH.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPH.TabStop = False
        Me.BCalcEditSumaDoklDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklBezZah
        '
        Me.BCalcEditSumaDoklBezZah.EnterIndex = CType(0, Short)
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
        Me.BCalcEditSumaDoklBezZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions85, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject149, SerializableAppearanceObject150, SerializableAppearanceObject151, SerializableAppearanceObject152, resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBezZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBezZah.TabStop = False
        Me.BCalcEditSumaDoklBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPHZah
        '
        Me.BCalcEditSumaDoklDPHZah.EnterIndex = CType(0, Short)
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
        Me.BCalcEditSumaDoklDPHZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions86, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject153, SerializableAppearanceObject154, SerializableAppearanceObject155, SerializableAppearanceObject156, resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPHZah.TabStop = False
        Me.BCalcEditSumaDoklDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemCena
        '
        Me.BCalcEditPriemCena.EnterIndex = CType(0, Short)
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
        Me.BCalcEditNakupCena.EnterIndex = CType(0, Short)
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
        'BCalcEditIntrastatHmotnost
        '
        Me.BCalcEditIntrastatHmotnost.EnterIndex = CType(0, Short)
        Me.BCalcEditIntrastatHmotnost.EnterMoveNextControl = True
        Me.BCalcEditIntrastatHmotnost.EnterStop = False
        Me.BCalcEditIntrastatHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIntrastatHmotnost, "BCalcEditIntrastatHmotnost")
        Me.BCalcEditIntrastatHmotnost.Name = "BCalcEditIntrastatHmotnost"
        Me.BCalcEditIntrastatHmotnost.NemenitDisabledColor = False
        Me.BCalcEditIntrastatHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditIntrastatHmotnost.NezobrazovatNulu = False
        Me.BCalcEditIntrastatHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditIntrastatHmotnost.Properties.Buttons1"), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons5"), Boolean), EditorButtonImageOptions87, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject157, SerializableAppearanceObject158, SerializableAppearanceObject159, SerializableAppearanceObject160, resources.GetString("BCalcEditIntrastatHmotnost.Properties.Buttons6"), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditIntrastatHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditIntrastatHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcColnySazobnik
        '
        Me.BLookUpEditXpcColnySazobnik.DajLenPrezeranie = False
        Me.BLookUpEditXpcColnySazobnik.EditValueObject = Nothing
        Me.BLookUpEditXpcColnySazobnik.EnterIndex = CType(0, Short)
        Me.BLookUpEditXpcColnySazobnik.EnterStop = False
        Me.BLookUpEditXpcColnySazobnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcColnySazobnik, "BLookUpEditXpcColnySazobnik")
        Me.BLookUpEditXpcColnySazobnik.Name = "BLookUpEditXpcColnySazobnik"
        Me.BLookUpEditXpcColnySazobnik.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcColnySazobnik.NoUpAndDown = True
        Me.BLookUpEditXpcColnySazobnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcColnySazobnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcColnySazobnik.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcColnySazobnik.VypniTriBodkyTlacitka = False
        '
        'BCalcEditIntrastatFakturovanaSuma
        '
        Me.BCalcEditIntrastatFakturovanaSuma.EnterIndex = CType(0, Short)
        Me.BCalcEditIntrastatFakturovanaSuma.EnterMoveNextControl = True
        Me.BCalcEditIntrastatFakturovanaSuma.EnterStop = False
        Me.BCalcEditIntrastatFakturovanaSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIntrastatFakturovanaSuma, "BCalcEditIntrastatFakturovanaSuma")
        Me.BCalcEditIntrastatFakturovanaSuma.Name = "BCalcEditIntrastatFakturovanaSuma"
        Me.BCalcEditIntrastatFakturovanaSuma.NemenitDisabledColor = False
        Me.BCalcEditIntrastatFakturovanaSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditIntrastatFakturovanaSuma.NezobrazovatNulu = False
        Me.BCalcEditIntrastatFakturovanaSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons1"), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons5"), Boolean), EditorButtonImageOptions88, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject161, SerializableAppearanceObject162, SerializableAppearanceObject163, SerializableAppearanceObject164, resources.GetString("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons6"), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditIntrastatFakturovanaSuma.StyleController = Me.BLayoutControl1
        Me.BCalcEditIntrastatFakturovanaSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItemLOT
        '
        Me.LayoutControlItemLOT.Control = Me.BTextEditLOT
        resources.ApplyResources(Me.LayoutControlItemLOT, "LayoutControlItemLOT")
        Me.LayoutControlItemLOT.Location = New System.Drawing.Point(0, 391)
        Me.LayoutControlItemLOT.Name = "LayoutControlItemLOT"
        Me.LayoutControlItemLOT.Size = New System.Drawing.Size(515, 30)
        Me.LayoutControlItemLOT.TextSize = New System.Drawing.Size(50, 20)
        '
        'layNakupnaCena
        '
        Me.layNakupnaCena.Control = Me.BCalcEditNakupCena
        resources.ApplyResources(Me.layNakupnaCena, "layNakupnaCena")
        Me.layNakupnaCena.Location = New System.Drawing.Point(0, 204)
        Me.layNakupnaCena.Name = "layNakupnaCena"
        Me.layNakupnaCena.Size = New System.Drawing.Size(169, 30)
        Me.layNakupnaCena.TextSize = New System.Drawing.Size(50, 20)
        '
        'layPriemCena
        '
        Me.layPriemCena.Control = Me.BCalcEditPriemCena
        resources.ApplyResources(Me.layPriemCena, "layPriemCena")
        Me.layPriemCena.Location = New System.Drawing.Point(0, 204)
        Me.layPriemCena.Name = "layPriemCena"
        Me.layPriemCena.Size = New System.Drawing.Size(324, 30)
        Me.layPriemCena.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditDodKatCislo
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 172)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(212, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(147, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'layMnozstvoDalsieMJ
        '
        Me.layMnozstvoDalsieMJ.Control = Me.lblMnozstvoDalsieMJ
        Me.layMnozstvoDalsieMJ.Location = New System.Drawing.Point(245, 48)
        Me.layMnozstvoDalsieMJ.Name = "layMnozstvoDalsieMJ"
        Me.layMnozstvoDalsieMJ.Size = New System.Drawing.Size(246, 30)
        resources.ApplyResources(Me.layMnozstvoDalsieMJ, "layMnozstvoDalsieMJ")
        Me.layMnozstvoDalsieMJ.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditPoslPredCena
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(251, 234)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(180, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(115, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(532, 410)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(532, 410)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText, Me.BLayoutControlGroupIntrastat})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.layCenaZah, Me.EmptySpaceItem4, Me.layCenaZahDph, Me.layVyrCisla, Me.LayoutControlItem11, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItemVyhladat, Me.LayoutControlICisloPovodnejFA, Me.bLayZakazka, Me.EmptySpaceItem7, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LaySumaBezZah, Me.LaySumaDPHZah, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem5, Me.LaySumaDoklBezZah, Me.LaySumaDoklDPHZah, Me.SimpleSeparator1, Me.EmptySpaceItem11, Me.BLayoutControlItemStav, Me.BLayoutControlItem2, Me.BLayoutTuezemskeSamo, Me.laySarze, Me.layHS, Me.layClenenie, Me.BLayoutControlZlava, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.layInfoText})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(508, 360)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(249, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(249, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(508, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(169, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(169, 82)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(82, 30)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCenaDPH
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(251, 112)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(153, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(169, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(50, 13)
        '
        'layCenaZah
        '
        Me.layCenaZah.Control = Me.BCalcEditCenaZah
        resources.ApplyResources(Me.layCenaZah, "layCenaZah")
        Me.layCenaZah.Location = New System.Drawing.Point(0, 142)
        Me.layCenaZah.Name = "layCenaZah"
        Me.layCenaZah.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZah.Size = New System.Drawing.Size(169, 30)
        Me.layCenaZah.TextSize = New System.Drawing.Size(50, 13)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(169, 142)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(82, 30)
        '
        'layCenaZahDph
        '
        Me.layCenaZahDph.Control = Me.BCalcEditCenaDPHZah
        resources.ApplyResources(Me.layCenaZahDph, "layCenaZahDph")
        Me.layCenaZahDph.Location = New System.Drawing.Point(251, 142)
        Me.layCenaZahDph.Name = "layCenaZahDph"
        Me.layCenaZahDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZahDph.Size = New System.Drawing.Size(153, 30)
        Me.layCenaZahDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCenaZahDph.TextSize = New System.Drawing.Size(56, 13)
        Me.layCenaZahDph.TextToControlDistance = 5
        '
        'layVyrCisla
        '
        Me.layVyrCisla.Control = Me.bSimpleButtonVyrobneCisla
        Me.layVyrCisla.Location = New System.Drawing.Point(404, 82)
        Me.layVyrCisla.MaxSize = New System.Drawing.Size(104, 32)
        Me.layVyrCisla.MinSize = New System.Drawing.Size(104, 30)
        Me.layVyrCisla.Name = "layVyrCisla"
        Me.layVyrCisla.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layVyrCisla.Size = New System.Drawing.Size(104, 30)
        Me.layVyrCisla.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layVyrCisla.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditDph
        Me.LayoutControlItem11.Location = New System.Drawing.Point(169, 112)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(82, 30)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(347, 82)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(57, 30)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(251, 82)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layEditKusyMJ.Size = New System.Drawing.Size(96, 30)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblZaMj
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(404, 112)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(104, 30)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblZaMjZah
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(404, 142)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(104, 30)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.LayoutControlItemVyhladat, "LayoutControlItemVyhladat")
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlICisloPovodnejFA
        '
        Me.LayoutControlICisloPovodnejFA.Control = Me.BTextEditCisloPovodnejFA
        Me.LayoutControlICisloPovodnejFA.Location = New System.Drawing.Point(249, 0)
        Me.LayoutControlICisloPovodnejFA.Name = "LayoutControlICisloPovodnejFA"
        Me.LayoutControlICisloPovodnejFA.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlICisloPovodnejFA.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlICisloPovodnejFA, "LayoutControlICisloPovodnejFA")
        Me.LayoutControlICisloPovodnejFA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlICisloPovodnejFA.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlICisloPovodnejFA.TextToControlDistance = 5
        '
        'bLayZakazka
        '
        Me.bLayZakazka.Control = Me.bSearchLookUpEditZakazka
        Me.bLayZakazka.Location = New System.Drawing.Point(0, 202)
        Me.bLayZakazka.Name = "bLayZakazka"
        Me.bLayZakazka.Size = New System.Drawing.Size(251, 30)
        resources.ApplyResources(Me.bLayZakazka, "bLayZakazka")
        Me.bLayZakazka.TextSize = New System.Drawing.Size(50, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(508, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditSumaBez
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.ImageOptions.Image = My.Resources.Resources.equalto_16x16
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 293)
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
        Me.LayoutControlItem13.Location = New System.Drawing.Point(131, 293)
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
        Me.LaySumaBezZah.Location = New System.Drawing.Point(273, 293)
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
        Me.LaySumaDPHZah.Location = New System.Drawing.Point(405, 293)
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
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(234, 293)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(39, 30)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditSumaDoklBez
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 323)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(131, 37)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSumaDoklDPH
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(131, 323)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(103, 37)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(234, 323)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(39, 37)
        '
        'LaySumaDoklBezZah
        '
        Me.LaySumaDoklBezZah.Control = Me.BCalcEditSumaDoklBezZah
        resources.ApplyResources(Me.LaySumaDoklBezZah, "LaySumaDoklBezZah")
        Me.LaySumaDoklBezZah.Location = New System.Drawing.Point(273, 323)
        Me.LaySumaDoklBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.Name = "LaySumaDoklBezZah"
        Me.LaySumaDoklBezZah.Size = New System.Drawing.Size(132, 37)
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
        Me.LaySumaDoklDPHZah.Location = New System.Drawing.Point(405, 323)
        Me.LaySumaDoklDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.Name = "LaySumaDoklDPHZah"
        Me.LaySumaDoklDPHZah.Size = New System.Drawing.Size(103, 37)
        Me.LaySumaDoklDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklDPHZah.TextVisible = False
        Me.LaySumaDoklDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 292)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(508, 1)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(251, 234)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(244, 28)
        '
        'BLayoutControlItemStav
        '
        Me.BLayoutControlItemStav.Control = Me.BLabelControlStav
        Me.BLayoutControlItemStav.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BLayoutControlItemStav.Location = New System.Drawing.Point(0, 262)
        Me.BLayoutControlItemStav.Name = "BLayoutControlItemStav"
        Me.BLayoutControlItemStav.Size = New System.Drawing.Size(251, 30)
        resources.ApplyResources(Me.BLayoutControlItemStav, "BLayoutControlItemStav")
        Me.BLayoutControlItemStav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemStav.TextSize = New System.Drawing.Size(24, 16)
        Me.BLayoutControlItemStav.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLabelControlJCD
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(495, 234)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(13, 28)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutTuezemskeSamo
        '
        Me.BLayoutTuezemskeSamo.Control = Me.BCheckEditTuzemskeSamo
        Me.BLayoutTuezemskeSamo.Location = New System.Drawing.Point(389, 262)
        Me.BLayoutTuezemskeSamo.Name = "BLayoutTuezemskeSamo"
        Me.BLayoutTuezemskeSamo.Size = New System.Drawing.Size(119, 30)
        Me.BLayoutTuezemskeSamo.TextVisible = False
        '
        'laySarze
        '
        Me.laySarze.Control = Me.BSimpleButtonSarze
        Me.laySarze.Location = New System.Drawing.Point(404, 202)
        Me.laySarze.Name = "laySarze"
        Me.laySarze.Size = New System.Drawing.Size(104, 32)
        Me.laySarze.TextVisible = False
        '
        'layHS
        '
        Me.layHS.Control = Me.BLookUpEditXpcHS
        Me.layHS.Location = New System.Drawing.Point(251, 202)
        Me.layHS.Name = "layHS"
        Me.layHS.Size = New System.Drawing.Size(153, 32)
        resources.ApplyResources(Me.layHS, "layHS")
        Me.layHS.TextSize = New System.Drawing.Size(50, 13)
        '
        'layClenenie
        '
        Me.layClenenie.Control = Me.BLookUpEditPohybClenenie
        Me.layClenenie.Location = New System.Drawing.Point(0, 232)
        Me.layClenenie.Name = "layClenenie"
        Me.layClenenie.Size = New System.Drawing.Size(251, 30)
        resources.ApplyResources(Me.layClenenie, "layClenenie")
        Me.layClenenie.TextSize = New System.Drawing.Size(50, 13)
        '
        'BLayoutControlZlava
        '
        Me.BLayoutControlZlava.Control = Me.BCalcEditZlava
        Me.BLayoutControlZlava.Location = New System.Drawing.Point(251, 172)
        Me.BLayoutControlZlava.Name = "BLayoutControlZlava"
        Me.BLayoutControlZlava.Size = New System.Drawing.Size(153, 30)
        resources.ApplyResources(Me.BLayoutControlZlava, "BLayoutControlZlava")
        Me.BLayoutControlZlava.TextSize = New System.Drawing.Size(50, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 172)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(251, 30)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(404, 172)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(104, 30)
        '
        'layInfoText
        '
        Me.layInfoText.Control = Me.BLabelInfo
        resources.ApplyResources(Me.layInfoText, "layInfoText")
        Me.layInfoText.Location = New System.Drawing.Point(251, 262)
        Me.layInfoText.MinSize = New System.Drawing.Size(82, 23)
        Me.layInfoText.Name = "layInfoText"
        Me.layInfoText.Size = New System.Drawing.Size(138, 30)
        Me.layInfoText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layInfoText.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 4)
        Me.layInfoText.TextVisible = False
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = CType(resources.GetObject("GroupText.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(508, 360)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.RTFpanelPol
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(508, 360)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'BLayoutControlGroupIntrastat
        '
        Me.BLayoutControlGroupIntrastat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem9, Me.EmptySpaceItem8, Me.EmptySpaceItem10, Me.layEditIntrastatHmotnost, Me.BLayoutControlItemColnySadzobnik, Me.layEditIntrastatFakturovanaSuma})
        Me.BLayoutControlGroupIntrastat.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupIntrastat.Name = "BLayoutControlGroupIntrastat"
        Me.BLayoutControlGroupIntrastat.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroupIntrastat.Size = New System.Drawing.Size(508, 360)
        resources.ApplyResources(Me.BLayoutControlGroupIntrastat, "BLayoutControlGroupIntrastat")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcKrajinaPovodu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 20)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 134)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(508, 226)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(508, 20)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(191, 20)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(317, 114)
        '
        'layEditIntrastatHmotnost
        '
        Me.layEditIntrastatHmotnost.Control = Me.BCalcEditIntrastatHmotnost
        resources.ApplyResources(Me.layEditIntrastatHmotnost, "layEditIntrastatHmotnost")
        Me.layEditIntrastatHmotnost.Location = New System.Drawing.Point(0, 44)
        Me.layEditIntrastatHmotnost.Name = "layEditIntrastatHmotnost"
        Me.layEditIntrastatHmotnost.Size = New System.Drawing.Size(191, 30)
        Me.layEditIntrastatHmotnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layEditIntrastatHmotnost.TextSize = New System.Drawing.Size(50, 20)
        Me.layEditIntrastatHmotnost.TextToControlDistance = 5
        '
        'BLayoutControlItemColnySadzobnik
        '
        Me.BLayoutControlItemColnySadzobnik.Control = Me.BLookUpEditXpcColnySazobnik
        resources.ApplyResources(Me.BLayoutControlItemColnySadzobnik, "BLayoutControlItemColnySadzobnik")
        Me.BLayoutControlItemColnySadzobnik.Location = New System.Drawing.Point(0, 104)
        Me.BLayoutControlItemColnySadzobnik.Name = "BLayoutControlItemColnySadzobnik"
        Me.BLayoutControlItemColnySadzobnik.Size = New System.Drawing.Size(191, 30)
        Me.BLayoutControlItemColnySadzobnik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemColnySadzobnik.TextSize = New System.Drawing.Size(77, 13)
        Me.BLayoutControlItemColnySadzobnik.TextToControlDistance = 5
        '
        'layEditIntrastatFakturovanaSuma
        '
        Me.layEditIntrastatFakturovanaSuma.Control = Me.BCalcEditIntrastatFakturovanaSuma
        resources.ApplyResources(Me.layEditIntrastatFakturovanaSuma, "layEditIntrastatFakturovanaSuma")
        Me.layEditIntrastatFakturovanaSuma.Location = New System.Drawing.Point(0, 74)
        Me.layEditIntrastatFakturovanaSuma.Name = "layEditIntrastatFakturovanaSuma"
        Me.layEditIntrastatFakturovanaSuma.Size = New System.Drawing.Size(191, 30)
        Me.layEditIntrastatFakturovanaSuma.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditIntrastatFakturovanaSuma.TextSize = New System.Drawing.Size(61, 13)
        Me.layEditIntrastatFakturovanaSuma.TextToControlDistance = 5
        '
        'BarButtonItemZadatCelkovuSumu
        '
        resources.ApplyResources(Me.BarButtonItemZadatCelkovuSumu, "BarButtonItemZadatCelkovuSumu")
        Me.BarButtonItemZadatCelkovuSumu.Id = 18
        Me.BarButtonItemZadatCelkovuSumu.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItemZadatCelkovuSumu.Name = "BarButtonItemZadatCelkovuSumu"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 19
        Me.BarButtonItemEtikety.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys))
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        '
        'EditPolPE
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.ENTER
        Me.Name = "EditPolPE"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPoslPredCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDodKatCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLOT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPohybClenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTuzemskeSamo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BCalcEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIntrastatHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcColnySazobnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIntrastatFakturovanaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNakupnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyrCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlICisloPovodnejFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutTuezemskeSamo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClenenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupIntrastat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditIntrastatHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemColnySadzobnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditIntrastatFakturovanaSuma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
