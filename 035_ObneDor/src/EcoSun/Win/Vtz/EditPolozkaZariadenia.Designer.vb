Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPolozkaZariadenia
    Inherits ObneDor.Fw.Win._frmEditDetail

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

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoPriestor As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoUmiestnenie As bLookUpEditXno
    Friend WithEvents LayoutControlItemObjekt As bLayoutControlItem
    Friend WithEvents LayoutControlItemPriestor As bLayoutControlItem
    Friend WithEvents BDateEditDatumVyradenia As bDateEdit
    Friend WithEvents BDateEditDatumZaradenia As bDateEdit
    Friend WithEvents BTextEditSerioveCislo As bTextEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BTextEditEvidencneCislo As bTextEditEAN
    Friend WithEvents LayoutControlItemEvidencneCislo As bLayoutControlItem
    Friend WithEvents LayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents LayoutControlItemSerioveCislo As bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumZaradenia As bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumVyradenia As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTypoveOznacenie As bLookUpEditXno
    Friend WithEvents LayoutControlItemTypoveOznacenie As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhMerania As bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BCalcEditCisloPolozky As bCalcEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPHP As bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhPHP As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPU As bLookUpEditXno
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhPU As bLayoutControlItem
    Friend WithEvents BDateEditDatumVyroby As bDateEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhNHS As bLookUpEditXno
    Friend WithEvents LayoutControlItemDruhNHS As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BTextEditCisloPolozky As bTextEdit
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStav As bLookUpEditXno
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BTextEditRokTlakovejSkusky As bTextEdit
    Friend WithEvents LayoutControlItemRokTlakovejSkusky As bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As RTFpanel
    Friend WithEvents UPanelGridPorucha1 As uPanelGridPorucha
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BCalcEditCena As bCalcEdit
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTechnickeParametre As bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelGridTechnickeParametre1 As uPanelGridTechnickeParametre
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class
End Namespace
