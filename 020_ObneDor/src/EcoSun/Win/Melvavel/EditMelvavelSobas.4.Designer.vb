Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditHospodarskeStredisko As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcCirkZbor As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditIDCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditKnaz As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoSvedok2 As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoSvedok1 As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BDateEditDatumzapisu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumKrstu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSearchLookUpEditZapisal As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditMiestoSobasa As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDomSobasa As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPnaleInfoZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba
    Friend WithEvents UPnaleInfoAdresaPrechodZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoAdresaTrvalaZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPnaleInfoAdresaMatkaTrvalaZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoMatkaZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba
    Friend WithEvents UPnaleInfoAdresaOtecTrvalaZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoOtecZenich As ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup5 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup6 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup17 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPnaleInfoAdresaSvedok2Trvala As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoSvedok2 As ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba
    Friend WithEvents UPnaleInfoAdresaSvedok1Trvala As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoSvedok1 As ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup

End Class
End Namespace
