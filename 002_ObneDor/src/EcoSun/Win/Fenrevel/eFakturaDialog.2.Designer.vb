Namespace EcoSun.Win.Fenrevel
Partial Class eFakturaDialog

	Friend WithEvents layExportPrepisatDatumVysteveniaNaDnesny As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportUpravitSplatnost As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportUpravitSplatnost As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportTypDoklPDF As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents BCheckEditExportTypDoklFA As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportTypDoklFA As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layExportTypDoklPDF As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BEmptySpaceItemVedlaVolitenychPoli As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItemVedlaSpustitImportAZrusitBtns As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BImageComboBoxEditDruhOperacie As ObneDor.Fw.Win.bImageComboBoxEdit
	Friend WithEvents layDruhOperacie As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BImageComboBoxEditImportVyber As ObneDor.Fw.Win.bImageComboBoxEdit
	Friend WithEvents layImportVyber As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BEmptySpaceItemExportVolitelnePoliaText As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents layPdfFA As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layPdfPreddavok As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovatCislaKariet As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents BRadioGroupInformacnePolozky As ObneDor.Fw.Win.bRadioGroup
	Friend WithEvents layInformacnePolozky As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layExportovatCislaKariet As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportDoXmlVkladatPdfDokladuAkoPrilohu As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportovatDoXmlAjPrilohyDokladu As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovatPodlaOznaceniaVyber As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportovatPodlaOznaceniaVyber As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovatPodlaDatumu As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportovatPodlaDatumu As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovatPodlaDatumuVystavenia As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportovatPodlaDatumuVystavenia As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovatPodlaCisla As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportovatPodlaCisla As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditExportovatVcerajsieDokl As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents BCheckEditExportovatDnesneDoklady As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layExportovatDnesneDokl As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layExportovatVcerajsieDokl As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditImportKartyHladatPodlaCislaKartyPartnera As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents layKartyHladatPodlaCislaKartyPartnera As ObneDor.Fw.Win.bLayoutControlItem

End Class

End Namespace
