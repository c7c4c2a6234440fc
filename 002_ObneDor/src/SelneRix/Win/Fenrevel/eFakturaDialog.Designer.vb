Namespace EcoSun.Win.Fenrevel
Partial Class eFakturaDialog
    Inherits ObneDor.Fw.Win.bXtraForm

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImportExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelDragAndDropImport As ObneDor.Fw.Win.bLabel
    Friend WithEvents layDragAndDropImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemOddelovacImportuExportu As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelDragAndDropExport As ObneDor.Fw.Win.bLabel
    Friend WithEvents layDragAndDropExport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemExportVyplnovacMiesta As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditImportSubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents layImportSubor As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditImportPriecinok As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents layPriecinokImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditExportPriecinok As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents layPriecinokExport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelClearFilesForExport As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelClearFilesForImport As ObneDor.Fw.Win.bLabel
    Friend WithEvents layClearImportFiles As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layClearExportFile As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditImportZakladatKarty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditImportZakladatOrganizacie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layImportZakladatKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layImportZakladatOrganizacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditImportTypDokladuFA As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditPdfFA As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditPdfPreddavok As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layImportTypDokladuFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layImportDefaultKartaPreNenajdeneKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditImportovatDoSkladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layImportovatDoSkladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditExportCisloDokladuDo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditExportCisloDokladuOd As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditExportDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditExportDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditExportDatumVystaveniaDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditExportDatumVystaveniaOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layExportDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layExportDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layExportDatumVystaveniaOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layExportDatumVystaveniaDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layExportCisloDokladuOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layExportCisloDokladuDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeexportovatUzVyexportovane As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layExportNeexportovatUzExportovane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditImportPolNazovPodlaXml As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layImportPolNazovPodlaXml As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditExportOznacenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layExportPodlaOznacenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemExport As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemImportText As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemExportText As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemExportSposobVyberuText As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditImportTypDokladuPDF As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layImportTypDokladuPDF As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditExportPrepisatDatumVystaveniaNaDnesny As ObneDor.Fw.Win.bCheckEdit
End Class
End Namespace
