Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class TlacakFVparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    Public WithEvents BLayoutControl1 As bLayoutControl
    Public WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents CheckEditTlacCisloTov As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeSpodTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeVrchTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditnetlacPoznPolozky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BImageComboBoxEditTriedPoloziek As bImageComboBoxEdit
    Friend WithEvents CheckEditTlacEANPoloziek As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTalcObrazKarty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BTextEditKoncovka As bTextEdit
    Friend WithEvents BGridLookUpEditPostfix As bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BImageComboBoxSposobTlacPoVyst As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxCoTlacPriKlavese As bImageComboBoxEdit
    Friend WithEvents BSpinEditPocKopii As bSpinEdit
    Friend WithEvents CheckEditTlacVC As bCheckEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItemTlacitEANPoloziek As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BCheckEditTlacQR As bCheckEdit
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BCheckEditTlacitNazov3 As bCheckEdit
    Friend WithEvents BCheckEditTlacitNazov2 As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCheckEditTlacitPoradie As bCheckEdit
    Friend WithEvents BLayoutControlItemPoradie As bLayoutControlItem
    Friend WithEvents BCheckEditLikvidacny As bCheckEdit
    Friend WithEvents BLayoutControlItemLikvidacny As bLayoutControlItem
    Friend WithEvents BCheckEditAjLikvidList As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditZlavy As bCheckEdit
    Friend WithEvents BLayoutControlItemZlavy As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditRozpisVedlMJ As bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCheckEditQRIbaPrevodPrikaz As bCheckEdit
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCheckEditNetlacKomponenty As bCheckEdit
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckEditTlacitHmotnost As bCheckEdit
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BCheckEditObojstrannaTlac As bCheckEdit
End Class
End Namespace
