Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCD
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloFA As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatUctPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEdit3 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BLookUpEditICDPH As bLookUpEditICDPH
    Friend WithEvents BTextEditVlICDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCOP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents bCheckButtonZadavatVMene As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents BTextEditZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCMZaklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutCMZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCMCelkom As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutCMCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupVycislenie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ButtonEditKurz As bButtonEditKurz
    Friend WithEvents BXtraTabControlCD As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDalsie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditFaktAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditICO As Fw.Win.bButtonEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupCenovyDopyt As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayCtrlTypDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemCD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItemPolozky As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BImageComboDphVypocet As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditStav As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpPartner As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
