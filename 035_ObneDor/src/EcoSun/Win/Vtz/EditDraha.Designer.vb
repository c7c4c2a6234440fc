Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditDraha
    Inherits EditZariadenieBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPrehliadky1 As uPanelGridPrehliadky
    Friend WithEvents BTextEditUmiestnenieText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditVyhovujePrevadzke As bCheckEdit
    Friend WithEvents BTextEditPopisStavu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoStav As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoZodpovedny As bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoPrevadzka As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXnoElektrickeZariadenie As bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoOrganizacia As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXnoSkupinaDruh As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoDruhZariadenia As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoUmiestnenie As bLookUpEditXno
    Friend WithEvents UPanelGridFileObrazok As uPanelGridFile
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RtFpanelPoznamka As RTFpanel
    Friend WithEvents UPanelGridPeriodicita As uPanelGrid
    Friend WithEvents UPanelGridFilePrilohy As uPanelGridFileEcoSun
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BTextEditDrahaVyskovaUroven As bTextEdit
    Friend WithEvents BTextEditDrahaRozchod As bTextEdit
    Friend WithEvents BTextEditDrahaDlzka As bTextEdit
    Friend WithEvents BTextEditDrahaZatazenie As bTextEdit
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents BTextEditVyrobca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRokVyroby As bTextEdit
    Friend WithEvents BTextEditTypoveOznacenie As bTextEdit
    Friend WithEvents BTextEditOsvedcenie As bTextEdit
    Friend WithEvents BDateEditDatumZaradenia As bDateEdit
    Friend WithEvents BTextEditVyrobneCislo As bTextEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BTextEditEvidCislo As bTextEditEAN
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlNepovinnePrehl As bLayoutControlGroup
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents GroupHlavny As bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As bLayoutControlItem
    Friend WithEvents GroupPodrobnosti As bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As bLayoutControlItem
    Friend WithEvents BSimpleButtonDefiniciaPrehliadok As bSimpleButton
    Friend WithEvents LayoutControlItemDefiniciaPrehliadok As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents UPanelGridPolozkyZariadenia1 As uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlItem31 As bLayoutControlItem
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Friend WithEvents LayoutControlGroup8 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem32 As bLayoutControlItem
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents LayoutControlGroup9 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhMerania As bLookUpEditXno
    Friend WithEvents LayoutControlItem30 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents UPanelGridObsluhaVTZ As uPanelGridObsluhaVTZ
    Friend WithEvents LayoutControlGroupObsluha As bLayoutControlGroup
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
End Class
End Namespace
