Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EcosunXmlExportImportForm
    Inherits ObneDor.Fw.Win.bXtraForm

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

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents BSimpleButtonImportExport As bSimpleButton
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhOperacie As bImageComboBoxEdit
    Friend WithEvents layDruhOperacie As bLayoutControlItem
    Friend WithEvents BLabelDragAndDropImport As bLabel
    Friend WithEvents layDragAndDropImport As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemOddelovacDruhuTypuAImportu As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemOddelovacImportuExportu As bEmptySpaceItem
    Friend WithEvents BLabelDragAndDropExport As bLabel
    Friend WithEvents layDragAndDropExport As bLayoutControlItem
    Friend WithEvents BEmptySpaceItemExportVyplnovacMiesta As bEmptySpaceItem
    Friend WithEvents BButtonEditImportSubor As bButtonEdit
    Friend WithEvents layImportSubor As bLayoutControlItem
    Friend WithEvents BButtonEditImportPriecinok As bButtonEdit
    Friend WithEvents layPriecinokImport As bLayoutControlItem
    Friend WithEvents BButtonEditExportPriecinok As bButtonEdit
    Friend WithEvents layPriecinokExport As bLayoutControlItem
    Friend WithEvents BLabelClearFilesForExport As bLabel
    Friend WithEvents BLabelClearFilesForImport As bLabel
    Friend WithEvents layClearImportFiles As bLayoutControlItem
    Friend WithEvents layClearExportFile As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypyZaznamov As bCheckedComboBoxEdit
    Friend WithEvents layTypZaznamu As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCheckEditImportZakladatSklady As bCheckEdit
    Friend WithEvents BCheckEditImportZakladatKarty As bCheckEdit
    Friend WithEvents layImportZakladatKarty As bLayoutControlItem
    Friend WithEvents layImportZakladatSklady As bLayoutControlItem
    Friend WithEvents BLookUpEditImportTypDokladuEuOSS As bLookUpEdit
    Friend WithEvents BLookUpEditImportTypDokladuMimoEU As bLookUpEdit
    Friend WithEvents BLookUpEditImportTypDokladuNoVatEU As bLookUpEdit
    Friend WithEvents BLookUpEditImportTypDokladuTuzemsko As bLookUpEdit
    Friend WithEvents BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde As bLookUpEdit
    Friend WithEvents layImportTypDokladuTuzemsko As bLayoutControlItem
    Friend WithEvents layImportTypDokladuNoVatEU As bLayoutControlItem
    Friend WithEvents layImportTypDokladuMimoEU As bLayoutControlItem
    Friend WithEvents layImportTypDokladuEuOSS As bLayoutControlItem
    Friend WithEvents layImportDefaultKartaPreNenajdeneKarty As bLayoutControlItem
    Friend WithEvents BLookUpEditImportovatDoSkladu As bLookUpEdit
    Friend WithEvents layImportovatDoSkladu As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditImportDokladDatumPrijatia As bImageComboBoxEdit
    Friend WithEvents layImportDokladDatumPrijatia As bLayoutControlItem
    Friend WithEvents BCalcEditExportCisloDokladuDo As bCalcEdit
    Friend WithEvents BCalcEditExportCisloDokladuOd As bCalcEdit
    Friend WithEvents BDateEditExportDatumDo As bDateEdit
    Friend WithEvents BDateEditExportDatumOd As bDateEdit
    Friend WithEvents layExportDatumOd As bLayoutControlItem
    Friend WithEvents layExportDatumDo As bLayoutControlItem
    Friend WithEvents layExportCisloDokladuOd As bLayoutControlItem
    Friend WithEvents layExportCisloDokladuDo As bLayoutControlItem
    Friend WithEvents btnLogy As bSimpleButton
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BCheckEditNeexportovatUzVyexportovane As bCheckEdit
    Friend WithEvents layExportNeexportovatUzExportovane As bLayoutControlItem
    Friend WithEvents BCheckEditImportPolNazovPodlaXml As bCheckEdit
    Friend WithEvents layImportPolNazovPodlaXml As bLayoutControlItem
End Class
End Namespace
