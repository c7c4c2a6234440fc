Namespace EcoSun.Win.Fenrevel
Partial Class TlacakDLparametre
  Inherits TlacakBaseFenrevel

  Public WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Public WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup

  Friend WithEvents CheckEditTlacCisloTov As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem

  Friend WithEvents CheckEditNeSpodTextDokl As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents CheckEditNeVrchTextDokl As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem

  Friend WithEvents CheckEditnetlacPoznPolozky As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BImageComboBoxEditTriedPoloziek As ObneDor.Fw.Win.bImageComboBoxEdit
  Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents CheckEditTlacCenuPoloziek As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem

  Friend WithEvents CheckEditTalcObrazKarty As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditKoncovka As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents BGridLookUpEditPostfix As ObneDor.Fw.Win.bGridLookUpEditXno
  Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BImageComboBoxSposobTlacPoVyst As ObneDor.Fw.Win.bImageComboBoxEdit
  Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BImageComboBoxCoTlacPriKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
  Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSpinEditPocKopii As ObneDor.Fw.Win.bSpinEdit
  Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
  Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
  Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem

  Friend WithEvents CheckEditTlacEANPoloziek As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents CheckEditTlacVC As DevExpress.XtraEditors.CheckEdit

  Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
  Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditTlacitNazov3 As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BCheckEditTlacitNazov2 As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemTlacitNazov2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItemTlacitNazov3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditZlavy As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditRozpisVedlMJ As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditTlacRozpisDPH As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditNetlacKomponenty As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditTlacitHmotnost As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditTlacitSarze As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemTlacitSarze As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditObojstrannaTlac As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents BCheckEditTlacitObjednaneDodane As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditTlacitPoradie As ObneDor.Fw.Win.bCheckEdit

End Class
End Namespace
