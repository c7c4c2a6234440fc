Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVycisleniePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Požaduje Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatumMZ As Fw.Win.bDateEdit
    Friend WithEvents BLookUpTyp As Fw.Win.bLookUpEditXpc
    Friend WithEvents UPanelGridTarify As uPanelGridSpracovanie
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloMandZml As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BLinkLabelSpis As Fw.Win.bLinkLabel
    Friend WithEvents UPanelGridNáhradaCestovného As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridIneHotVydAdv As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVydKlienta As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridOdmenaPolhodinu As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSudnePop As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItemTlac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTarifa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHodina As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BLookUpTypTypVycislenieTrov As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BarButtonItemPausal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPausal As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroupPausal As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridZalohy As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSumTarif As Fw.Win.bTextEdit
    Friend WithEvents BTextEditSumZal As Fw.Win.bTextEdit
    Friend WithEvents BTextEditSudne As Fw.Win.bTextEdit
    Friend WithEvents BTextEditklient As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHotvadv As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHodin As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPAusal As Fw.Win.bTextEdit
    Friend WithEvents BTextEditcestovne As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCelkom As Fw.Win.bTextEdit
    Friend WithEvents BTextEditVydavky As Fw.Win.bTextEdit
    Friend WithEvents BarSubItemSystemPravo As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImpPravo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UpanelgridIneOdmeny1 As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup11 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem31 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSumIneOdmeny As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNepocitatTarif As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem35 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup9 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup12 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditPomenovanie As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatTlace As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem37 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup13 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcStupen As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem39 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpCisKonania As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem33 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSadzbaDPH As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem38 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSumSDPH As Fw.Win.bTextEdit
    Friend WithEvents BTextEditSumBezDPH As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem40 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditStupen As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemStupVyc As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcVycVeci As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemVVV As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEdit1ZSumySDph As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton3 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem

    Private DphCol As XPCollection
    Private lEditVycislenieObject As tVycisleniePravo
    Private prvyKrat As Boolean
    Private ParentPripad As tPripad

End Class
