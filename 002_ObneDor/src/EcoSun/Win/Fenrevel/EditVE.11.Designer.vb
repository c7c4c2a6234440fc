Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
  Inherits EditDokladExterny

  Friend WithEvents UPanelPaletySSCC As uPanelPaletySSCC
  Friend WithEvents BarButtonZobrazitZbernuFA As DevExpress.XtraBars.BarButtonItem

  Friend WithEvents ButtonAutomatickyVyplnitUdaje As Fw.Win.bSimpleButton
  Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditOdberZlava As Fw.Win.bTextEdit
  Friend WithEvents BLayoutControlItemOdberZlava As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents UPanelOsobaPrijemca As uPanelDokladOsoba
  Friend WithEvents BLayoutControlItemPanelOsoba As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditEdiExpImp As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemEdiExpImp As Fw.Win.bLayoutControlItem
  Friend WithEvents TabPageTextyNaDL As Fw.Win.bXtraTabPage
  Friend WithEvents BLookUpEditXpcKrajinaPovodu As Fw.Win.bLookUpEditXpc
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BLookUpEditVytvorilFA As Fw.Win.bLookUpEditXpc
  Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BCheckEditZapisatDoPosty As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemZapisatDoPosty As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditOP As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemOP As Fw.Win.bLayoutControlItem
  Friend WithEvents BCalcEditSumaDobierkyPrePrepravu As Fw.Win.bCalcEdit
  Friend WithEvents BLayoutControlItemSumaDobierkyPrePrepravu As Fw.Win.bLayoutControlItem
  Friend WithEvents BComboBoxEditDpdZvozovaAdresa As Fw.Win.bComboBoxEdit
  Friend WithEvents BLayoutControlItemDpdZvozovaAdresa As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditPacketaVydajneMiesto As Fw.Win.bTextEdit
  Friend WithEvents BLayoutControlItemPacketaVydajneMiesto As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditIntrastatNezaradit As Fw.Win.bCheckEdit
  Friend WithEvents LayoutControlIintrastatNezaradit As Fw.Win.bLayoutControlItem
  Friend WithEvents TabPageSarze As Fw.Win.bXtraTabPage
  Friend WithEvents BCalcEditPlocha As Fw.Win.bCalcEdit
  Friend WithEvents BLayoutControlItemPlocha As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditZadatVelicinyManualne As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
  Friend WithEvents TabPagePozicie As Fw.Win.bXtraTabPage
  Friend WithEvents BCheckEditTopTrans As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemTopTrans As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditIntrastatObdobie As Fw.Win.bTextEdit
  Friend WithEvents BLayoutControlItemIntrastatObdobie As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXpcClenskyStatEU As Fw.Win.bLookUpEditXpc
  Friend WithEvents BLayoutControlItemClenskyStatEU As Fw.Win.bLayoutControlItem
  Friend WithEvents BImageComboBoxEditEmaillExp As Fw.Win.bImageComboBoxEdit
  Friend WithEvents BLayoutControlItemEmailExp As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditRozvozVarA As Fw.Win.bTextEdit
  Friend WithEvents BTextEditLinkaVarA As Fw.Win.bTextEdit
  Friend WithEvents BCalcEditPoradieVarA As Fw.Win.bCalcEdit
  Friend WithEvents layoutRozvozGroup As Fw.Win.bLayoutControlGroup
  Friend WithEvents layoutRozvoz As Fw.Win.bLayoutControlItem
  Friend WithEvents layoutLinka As Fw.Win.bLayoutControlItem
  Friend WithEvents layoutPoradie As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditCennikyOrganizacie As Fw.Win.bTextEdit
  Friend WithEvents layCennikyOrganizacie As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditDopravcaMeno As Fw.Win.bTextEdit
  Friend WithEvents BTextEditSPZ As Fw.Win.bTextEdit
  Friend WithEvents BTextEditDopravcaMobil As Fw.Win.bTextEdit
  Friend WithEvents BLayoutControlGroupDopravca As Fw.Win.bLayoutControlGroup
  Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXnoVlastnaAdresa As Fw.Win.bLookUpEditXno
  Friend WithEvents layVlastnaAdresa As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BComboBoxEditDpdBankID As Fw.Win.bComboBoxEdit
  Friend WithEvents BCheckEditNeevidovatDSN As Fw.Win.bCheckEdit
  Friend WithEvents layDpdBankID As Fw.Win.bLayoutControlItem
End Class

End Namespace
