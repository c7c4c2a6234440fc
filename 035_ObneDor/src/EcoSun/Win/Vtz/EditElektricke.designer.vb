Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditElektricke
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'Required by the Component Designer.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BDateEditDatumZaradenia As bDateEdit
    Friend WithEvents BTextEditUmiestnenieText As bTextEdit
    Friend WithEvents BTextEditPopisStavu As bTextEdit
    Friend WithEvents BCheckEditVyhovujePrevadzke As bCheckEdit
    Friend WithEvents BLookUpEditXnoStav As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoZodpovedny As bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoPrevadzka As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UPanelGridPrehliadkyElektricke As uPanelGridPrehliadky
    Friend WithEvents RtFpanelPoznamka As RTFpanel
    Friend WithEvents UPanelGridFileFoto As uPanelGridFile
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridFilePrilohy As uPanelGridFile
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BTextEditHladinaOchrany As bTextEdit
    Friend WithEvents BTextEditBleskozvod As bTextEdit
    Friend WithEvents BTextEditKrytie As bTextEdit
    Friend WithEvents BTextEditPrud As bTextEdit
    Friend WithEvents BTextEditMenoviteNapatie As bTextEdit
    Friend WithEvents BTextEditPrikonVykon As bTextEdit
    Friend WithEvents BTextEditVyrobca As bTextEdit
    Friend WithEvents BTextEditRokVyroby As bTextEdit
    Friend WithEvents BLookUpEditXnoUmiestnenie As bLookUpEditXno
    Friend WithEvents BTextEditVyrobneCislo As bTextEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BTextEditEvidencneCislo As bTextEditEAN
    Friend WithEvents BGridLookUpEditXnoOrganizacia As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup8 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents GroupHlavny As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As bLayoutControlItem
    Friend WithEvents GroupPodrobnosti As bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem31 As bLayoutControlItem
    Friend WithEvents BSimpleButtonDefiniciaPrehliadok As bSimpleButton
    Friend WithEvents LayoutControlItemDefiniciaPrehliadok As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaDruh As bLookUpEditXno
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents LayoutControlItem44 As bLayoutControlItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridPrehliadky
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupPolozkyZariadenia As bLayoutControlGroup
    Friend WithEvents UPanelGridPolozkyZariadenia1 As uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Friend WithEvents LayoutControlGroupTechnickaDokumentacia As bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BTextEditTypoveOznacenie As bTextEdit
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypElektrickehoZariadenia As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents LayoutControlItem55 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhMerania As bLookUpEditXno
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupCena As bLayoutControlGroup
    Friend WithEvents EmptySpaceItemCena As bEmptySpaceItem
    Friend WithEvents UPanelGridPolozkyRozvadzaca1 As uPanelGridPolozkyRozvadzaca
    Friend WithEvents LayoutControlGroup9 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem26 As bLayoutControlItem
    Friend WithEvents UPanelGridObsluhaVTZ As uPanelGridObsluhaVTZ
    Friend WithEvents LayoutControlGroupObsluha As bLayoutControlGroup
    Friend WithEvents LayoutControlItem32 As bLayoutControlItem

    Private panelCena As subFormCena
End Class
End Namespace
