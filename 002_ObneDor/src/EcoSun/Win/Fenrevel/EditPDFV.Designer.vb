Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPDFV
    Inherits EditDokladExterny
    Implements iFiscalEcoSunForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloFA As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumV As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatUctPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatDanPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq

    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditXnoAdresaDorucenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditFaktAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BTextEditZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCMCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BTextEditCMZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutCMZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCMCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditVlICDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditVlBankovyUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroupVycislenie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BLookUpEditUcetFA As bLookUpEditXpc
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditICDPH As bLookUpEditICDPH
    Friend WithEvents BTextEditCOP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditVytvoril As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BarButtonItemRozvozy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSumarDphZlavy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents TabPageDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageKontacia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageObjednavky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents ButtonEditKurz As bButtonEditKurz
    Friend WithEvents LayoutKS As bLayoutControlItem
    Friend WithEvents BXtraTabPageUhrady As bXtraTabPage
    Friend WithEvents BImageComboDphVypocet As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupOdberatel As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutDatumVystavenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDátu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDanovePlnenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutHS As bLayoutControlItem
    Friend WithEvents LayoutOrganizacia As bLayoutControlItem
    Friend WithEvents LayoutICDPH As bLayoutControlItem
    Friend WithEvents LayoutFakturacnaAdresa As bLayoutControlItem
    Friend WithEvents LayoutAdresaDorucenia As bLayoutControlItem
    Friend WithEvents LayoutTyp As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutVlBankovyUcet As bLayoutControlItem
    Friend WithEvents LayoutMena As bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutUcetFA As bLayoutControlItem
    Friend WithEvents LayoutZakazka As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BTextEditICO As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutKS2 As bLayoutControlItem
    Friend WithEvents SplitterItemPolozky As bSplitterItem
    Friend WithEvents BTextEditCisloPreKV As bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditEFakturaPovinnostOdoslat As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layEFakturaPovinnostOdoslat As bLayoutControlItem

    Public c1 As DateTime
End Class
End Namespace
