Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

    Partial Class EditKmen2
        Inherits ObneDor.Fw.Win._frmEditDetail

        Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BEnumGridLookUpEditPohlavie As ObneDor.Fw.Win.bImageComboBoxEdit
        Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BEnumGridLookUpEditZdravotnyStav As ObneDor.Fw.Win.bImageComboBoxEdit
        Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BGridLookUpEditZdravotnaPoistovna As bGridLookUpEdit
        Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BGridLookUpEditSocialnaPoistovna As bGridLookUpEdit
        Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BGridLookUpEditOdborovyZvaz As bGridLookUpEdit
        Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents UPanelEditLabel1 As ObneDor.Fw.Win.uPanelEditLabel
        Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BDateEditZdravStavOd As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LCZdrStavPlatiOd As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BLookUpEditXnoPostovaAdresa As ObneDor.Fw.Win.bLookUpEditXno
        Friend WithEvents LayoutControlItemPostovaAdresa As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents BDateEditDatUplZmenyZdravStavu As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BDateEditDochodkovyVek As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BDateEditDatVrateniaOdvodovBPD As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents UPanelCisla1 As uPanelCisla
        Friend WithEvents LCCisla As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BXtraTabControlZamestnanec As bXtraTabControl
        Friend WithEvents tabPracovnePomery As bXtraTabPage
        Friend WithEvents tabAdresy As bXtraTabPage
        Friend WithEvents tabRodinniPrislusnici As bXtraTabPage
        Friend WithEvents tabZrazky As bXtraTabPage
        Friend WithEvents tabOsvedcenia As bXtraTabPage
        Friend WithEvents tabPrilohy As bXtraTabPage
        Friend WithEvents LCZamestnanec As bLayoutControlItem
        Friend WithEvents BDateEditZdravStavOdZP As bDateEdit
        Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
        Friend WithEvents BCheckEditCudzinecBezPobytuSR As bCheckEdit
    End Class

End Namespace
