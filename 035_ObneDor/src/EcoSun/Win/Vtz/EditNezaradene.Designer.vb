Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditNezaradene
    Inherits EditZariadenieBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoUmiestnenie As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Friend WithEvents UPanelGridDefiniciaPrehliadky As uPanelGridPrehliadky
    Friend WithEvents BSimpleButtonDefiniciaPrehliadok As Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditXnoSkupinaDruh As Fw.Win.bLookUpEditXno
    Friend WithEvents UPanelGridPolozkyZariadeniaNezaradene As uPanelGridPolozkyZariadenia
    Friend WithEvents BDateEditDatumZaradenia As Fw.Win.bDateEdit
    Friend WithEvents BTextEditUmiestnenieText As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditVyhovujeStavu As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditPopisStavu As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoStav As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoZodpovedny As Fw.Win.bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoPrevadzka As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXnoDruhZariadenia As Fw.Win.bLookUpEditXno
    Friend WithEvents UPanelGridPrehliadkyNezaradene As uPanelGridPrehliadky
    Friend WithEvents RtFpanelPoznamkaNezaradene As Fw.Win.RTFpanel
    Friend WithEvents UPanelGridFileObrazky As Fw.Win.uPanelGridFile
    Friend WithEvents UPanelGridFilePrilohy As Fw.Win.uPanelGridFile
    Friend WithEvents BTextEditVyrobca As Fw.Win.bTextEdit
    Friend WithEvents BTextEditTypoveOznacenie As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPiatyParameter As Fw.Win.bTextEdit
    Friend WithEvents BTextEditStvrtyParameter As Fw.Win.bTextEdit
    Friend WithEvents BTextEditTretiParameter As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDruhyParameter As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPrvyParameter As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDokumentacia As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRokVyroby As Fw.Win.bTextEdit
    Friend WithEvents BTextEditVyrobneCislo As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoTypZariadenia As Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditEvidencneCislo As Fw.Win.bTextEditEAN
    Friend WithEvents BGridLookUpEditXnoOrganizacia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup9 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPrvy As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhy As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTreti As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemStvrty As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPiaty As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents GroupHlavny As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSkupinaDruh As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDefiniciaPrehliadok As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents GroupPodrobnosti As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhMerania As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem26 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
End Class
End Namespace
