Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditHydrantV3
    Inherits EditZariadenieBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhHydrant As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemDruhHydrant As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditEvidencneCislo As ObneDor.Fw.Win.bTextEditEAN
    Friend WithEvents BTextEditVyrobneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVyrobneCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemEvidencneCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUmiestnenieObjekt As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUmiestnenieText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemUmiestnenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents RtFpanelPoznamky As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrehliadky1 As uPanelGridPrehliadky
    Friend WithEvents UPanelGridFilePriloha As ObneDor.Fw.Win.uPanelGridFile
    Friend WithEvents BLookUpEditXnoPrevSchopPrudnice As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoPrevSchopHadice As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemPrevSchopHadica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevSchopPrudnice As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents NahladHlavnehoObrazka1 As NahladHlavnehoObrazkaVTZV3
    Friend WithEvents LayoutControlItemObrazok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemObrazok As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GroupHlavny As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPolozkyZariadenia1 As uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaDruh As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonDefiniciaPrehliadok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhMerania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridNedostatky As uPanelGridZoznamNedostatkovV3
    Friend WithEvents TechParamHydrantV31 As TechParamHydrantV3
    Friend WithEvents LayoutControlItemTechParamHydrantV3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNedostatky As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
