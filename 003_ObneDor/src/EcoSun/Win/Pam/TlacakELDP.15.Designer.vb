Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

# Region " Components "

    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem40 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem44 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPreplatokPremia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPreplatokBonus As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOpravnyDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemOpravnyDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditRocnePrehl As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRocne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem49 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupHistoria As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroupAlter As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupHistoriaAlter As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZaCeluOrganizaciu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutZaCeluOrganizaciu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleButtonHistoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem51 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem52 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVytvoritXML As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemVytvoritXML As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSCiastkami As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutSCiastkami As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumTlace As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatumTlace As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemDatumTlace As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LCGroupKontrolnaZostava As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditSkupinaZam As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LCSkupinaZamestnancov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditObdobieDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditObdobieOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LCGroupObdobie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem55 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem56 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupZakazka As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlGroupZakazky As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutZakazky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoStrediskach As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutZaStrediska As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPodlaDruhuZamestnania As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlPodlaDruhu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSkupinyHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLCSkupinyHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditP2P_Obec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditP2P_PSC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditP2P_Supisne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditP2P_Ulica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditP2P_ObchodneMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditP2P_PravnaForma As ObneDor.Fw.Win.bTextEdit
# End Region

End Class
End Namespace
