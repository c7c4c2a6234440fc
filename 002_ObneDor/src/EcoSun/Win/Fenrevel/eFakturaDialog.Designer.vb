Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils.Svg
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class eFakturaDialog
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eFakturaDialog))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditExportovatVcerajsieDokl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatDnesneDoklady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatPodlaOznaceniaVyber = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditDruhOperacie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditExportTypDoklPDF = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportUpravitSplatnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditExportOznacenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditImportPolNazovPodlaXml = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNeexportovatUzVyexportovane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditExportCisloDokladuDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditExportCisloDokladuOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditExportDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditExportDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditExportDatumVystaveniaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditExportDatumVystaveniaOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditImportovatDoSkladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportTypDokladuFA = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditPdfFA = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditPdfPreddavok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditImportZakladatKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditImportZakladatOrganizacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelClearFilesForExport = New ObneDor.Fw.Win.bLabel()
        Me.BLabelClearFilesForImport = New ObneDor.Fw.Win.bLabel()
        Me.BLabelDragAndDropImport = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelDragAndDropExport = New ObneDor.Fw.Win.bLabel()
        Me.BButtonEditImportSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditImportPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditExportPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditImportTypDokladuPDF = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportTypDoklFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditImportVyber = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditExportovatCislaKariet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupInformacnePolozky = New ObneDor.Fw.Win.bRadioGroup()
        Me.layInformacnePolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatPodlaDatumu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatPodlaDatumuVystavenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatPodlaCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera = New ObneDor.Fw.Win.bCheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemOddelovacImportuExportu = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDragAndDropImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDragAndDropExport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemExportVyplnovacMiesta = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layImportSubor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriecinokImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriecinokExport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layClearImportFiles = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layClearExportFile = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layImportZakladatKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportZakladatOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportTypDokladuFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportovatDoSkladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportDefaultKartaPreNenajdeneKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportDatumVystaveniaOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportDatumVystaveniaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportCisloDokladuOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportCisloDokladuDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportNeexportovatUzExportovane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportPolNazovPodlaXml = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportPodlaOznacenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemExport = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemImportText = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemExportText = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemExportSposobVyberuText = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layImportTypDokladuPDF = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportPrepisatDatumVysteveniaNaDnesny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportTypDoklFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportTypDoklPDF = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportUpravitSplatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemVedlaVolitenychPoli = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDruhOperacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportVyber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layExportovatCislaKariet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemExportVolitelnePoliaText = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layExportovatDoXmlAjPrilohyDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPdfFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPdfPreddavok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatPodlaOznaceniaVyber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatPodlaDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatPodlaDatumuVystavenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatPodlaCisla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatDnesneDokl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatVcerajsieDokl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKartyHladatPodlaCislaKartyPartnera = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditExportovatVcerajsieDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatDnesneDoklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatPodlaOznaceniaVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhOperacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportTypDoklPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportUpravitSplatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditExportOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportPolNazovPodlaXml.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeexportovatUzVyexportovane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditExportCisloDokladuDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditExportCisloDokladuOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumVystaveniaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumVystaveniaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumVystaveniaOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumVystaveniaOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportovatDoSkladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportTypDokladuFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPdfFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPdfPreddavok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportZakladatKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportZakladatOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditExportPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportTypDokladuPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportTypDoklFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditImportVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatCislaKariet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupInformacnePolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInformacnePolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatPodlaDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatPodlaDatumuVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatPodlaCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemOddelovacImportuExportu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDragAndDropImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDragAndDropExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemExportVyplnovacMiesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriecinokImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriecinokExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layClearImportFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layClearExportFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportZakladatKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportZakladatOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportTypDokladuFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportovatDoSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportDefaultKartaPreNenajdeneKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDatumVystaveniaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDatumVystaveniaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportCisloDokladuOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportCisloDokladuDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportNeexportovatUzExportovane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportPolNazovPodlaXml, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportPodlaOznacenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemImportText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemExportText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemExportSposobVyberuText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportTypDokladuPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportPrepisatDatumVysteveniaNaDnesny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportTypDoklFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportTypDoklPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportUpravitSplatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemVedlaVolitenychPoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDruhOperacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatCislaKariet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemExportVolitelnePoliaText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatDoXmlAjPrilohyDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPdfFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPdfPreddavok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatPodlaOznaceniaVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatPodlaDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatPodlaDatumuVystavenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatPodlaCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatDnesneDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatVcerajsieDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKartyHladatPodlaCislaKartyPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.AutoSize = True
        Me.BLayoutControlMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatVcerajsieDokl)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatDnesneDoklady)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatPodlaOznaceniaVyber)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditDruhOperacie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportTypDoklPDF)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportUpravitSplatnost)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditExportOznacenie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportPolNazovPodlaXml)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeexportovatUzVyexportovane)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditExportCisloDokladuDo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditExportCisloDokladuOd)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExportDatumDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExportDatumOd)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExportDatumVystaveniaDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExportDatumVystaveniaOd)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportovatDoSkladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportTypDokladuFA)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPdfFA)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPdfPreddavok)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportZakladatKarty)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportZakladatOrganizacie)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelClearFilesForExport)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelClearFilesForImport)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelDragAndDropImport)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImportExport)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelDragAndDropExport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditImportSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditImportPriecinok)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditExportPriecinok)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportTypDokladuPDF)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportTypDoklFA)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditImportVyber)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatCislaKariet)
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupInformacnePolozky)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatPodlaDatumu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatPodlaDatumuVystavenia)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatPodlaCisla)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(849, 844)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditExportovatVcerajsieDokl
        '
        Me.BCheckEditExportovatVcerajsieDokl.EnterIndex = 0
        Me.BCheckEditExportovatVcerajsieDokl.EnterStop = False
        Me.BCheckEditExportovatVcerajsieDokl.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatVcerajsieDokl.Location = New System.Drawing.Point(12, 598)
        Me.BCheckEditExportovatVcerajsieDokl.Name = "BCheckEditExportovatVcerajsieDokl"
        Me.BCheckEditExportovatVcerajsieDokl.Properties.Caption = "Odosielať len včerajšie doklady"
        Me.BCheckEditExportovatVcerajsieDokl.Size = New System.Drawing.Size(825, 20)
        Me.BCheckEditExportovatVcerajsieDokl.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatVcerajsieDokl.TabIndex = 86
        '
        'BCheckEditExportovatDnesneDoklady
        '
        Me.BCheckEditExportovatDnesneDoklady.EnterIndex = 0
        Me.BCheckEditExportovatDnesneDoklady.EnterStop = False
        Me.BCheckEditExportovatDnesneDoklady.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatDnesneDoklady.Location = New System.Drawing.Point(12, 574)
        Me.BCheckEditExportovatDnesneDoklady.Name = "BCheckEditExportovatDnesneDoklady"
        Me.BCheckEditExportovatDnesneDoklady.Properties.Caption = "Odosielať len dnešné doklady"
        Me.BCheckEditExportovatDnesneDoklady.Size = New System.Drawing.Size(825, 20)
        Me.BCheckEditExportovatDnesneDoklady.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatDnesneDoklady.TabIndex = 85
        '
        'BCheckEditExportovatPodlaOznaceniaVyber
        '
        Me.BCheckEditExportovatPodlaOznaceniaVyber.EnterIndex = 0
        Me.BCheckEditExportovatPodlaOznaceniaVyber.EnterStop = False
        Me.BCheckEditExportovatPodlaOznaceniaVyber.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatPodlaOznaceniaVyber.Location = New System.Drawing.Point(12, 622)
        Me.BCheckEditExportovatPodlaOznaceniaVyber.Name = "BCheckEditExportovatPodlaOznaceniaVyber"
        Me.BCheckEditExportovatPodlaOznaceniaVyber.Properties.Caption = ""
        Me.BCheckEditExportovatPodlaOznaceniaVyber.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditExportovatPodlaOznaceniaVyber.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatPodlaOznaceniaVyber.TabIndex = 84
        '
        'BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy
        '
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.EnterIndex = 0
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.EnterStop = False
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Location = New System.Drawing.Point(12, 430)
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Name = "BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy"
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Properties.Caption = "Do exportovanej eFaktúry vkladať do príloh aj prílohy dokladu"
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Size = New System.Drawing.Size(825, 20)
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.TabIndex = 83
        '
        'BImageComboBoxEditDruhOperacie
        '
        Me.BImageComboBoxEditDruhOperacie.EnterIndex = 0
        Me.BImageComboBoxEditDruhOperacie.EnterStop = False
        Me.BImageComboBoxEditDruhOperacie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhOperacie.Location = New System.Drawing.Point(84, 12)
        Me.BImageComboBoxEditDruhOperacie.Name = "BImageComboBoxEditDruhOperacie"
        Me.BImageComboBoxEditDruhOperacie.NoUpAndDown = True
        Me.BImageComboBoxEditDruhOperacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhOperacie.Size = New System.Drawing.Size(557, 20)
        Me.BImageComboBoxEditDruhOperacie.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditDruhOperacie.TabIndex = 82
        '
        'BCheckEditExportTypDoklPDF
        '
        Me.BCheckEditExportTypDoklPDF.EnterIndex = 0
        Me.BCheckEditExportTypDoklPDF.EnterStop = False
        Me.BCheckEditExportTypDoklPDF.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportTypDoklPDF.Location = New System.Drawing.Point(141, 550)
        Me.BCheckEditExportTypDoklPDF.Name = "BCheckEditExportTypDoklPDF"
        Me.BCheckEditExportTypDoklPDF.Properties.Caption = "Odosielať preddavkové faktúry"
        Me.BCheckEditExportTypDoklPDF.Size = New System.Drawing.Size(696, 20)
        Me.BCheckEditExportTypDoklPDF.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportTypDoklPDF.TabIndex = 80
        '
        'BCheckEditExportUpravitSplatnost
        '
        Me.BCheckEditExportUpravitSplatnost.EnterIndex = 0
        Me.BCheckEditExportUpravitSplatnost.EnterStop = False
        Me.BCheckEditExportUpravitSplatnost.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportUpravitSplatnost.Location = New System.Drawing.Point(12, 334)
        Me.BCheckEditExportUpravitSplatnost.Name = "BCheckEditExportUpravitSplatnost"
        Me.BCheckEditExportUpravitSplatnost.Properties.Caption = "Upraviť dátum splatnosti podľa posunutého dátumu vystavenia"
        Me.BCheckEditExportUpravitSplatnost.Size = New System.Drawing.Size(825, 20)
        Me.BCheckEditExportUpravitSplatnost.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportUpravitSplatnost.TabIndex = 79
        '
        'BImageComboBoxEditExportOznacenie
        '
        Me.BImageComboBoxEditExportOznacenie.EnterIndex = 0
        Me.BImageComboBoxEditExportOznacenie.EnterStop = False
        Me.BImageComboBoxEditExportOznacenie.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditExportOznacenie.Location = New System.Drawing.Point(121, 622)
        Me.BImageComboBoxEditExportOznacenie.Name = "BImageComboBoxEditExportOznacenie"
        Me.BImageComboBoxEditExportOznacenie.NoUpAndDown = True
        Me.BImageComboBoxEditExportOznacenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditExportOznacenie.Size = New System.Drawing.Size(301, 20)
        Me.BImageComboBoxEditExportOznacenie.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditExportOznacenie.TabIndex = 78
        '
        'BCheckEditImportPolNazovPodlaXml
        '
        Me.BCheckEditImportPolNazovPodlaXml.EnterIndex = 0
        Me.BCheckEditImportPolNazovPodlaXml.EnterStop = False
        Me.BCheckEditImportPolNazovPodlaXml.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportPolNazovPodlaXml.Location = New System.Drawing.Point(118, 132)
        Me.BCheckEditImportPolNazovPodlaXml.Name = "BCheckEditImportPolNazovPodlaXml"
        Me.BCheckEditImportPolNazovPodlaXml.Properties.Caption = "Na položky (nie karty) potiahnuť názov z eFaktúry"
        Me.BCheckEditImportPolNazovPodlaXml.Size = New System.Drawing.Size(288, 20)
        Me.BCheckEditImportPolNazovPodlaXml.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportPolNazovPodlaXml.TabIndex = 77
        '
        'BCheckEditNeexportovatUzVyexportovane
        '
        Me.BCheckEditNeexportovatUzVyexportovane.EnterIndex = 0
        Me.BCheckEditNeexportovatUzVyexportovane.EnterStop = False
        Me.BCheckEditNeexportovatUzVyexportovane.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNeexportovatUzVyexportovane.Location = New System.Drawing.Point(12, 286)
        Me.BCheckEditNeexportovatUzVyexportovane.Name = "BCheckEditNeexportovatUzVyexportovane"
        Me.BCheckEditNeexportovatUzVyexportovane.Properties.Caption = "Z exportu vynechať v minulosti už vyexportované záznamy"
        Me.BCheckEditNeexportovatUzVyexportovane.Size = New System.Drawing.Size(598, 20)
        Me.BCheckEditNeexportovatUzVyexportovane.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeexportovatUzVyexportovane.TabIndex = 76
        '
        'BCalcEditExportCisloDokladuDo
        '
        Me.BCalcEditExportCisloDokladuDo.EnterIndex = 0
        Me.BCalcEditExportCisloDokladuDo.EnterStop = False
        Me.BCalcEditExportCisloDokladuDo.HodnotaAutomatickyPamatat = True
        Me.BCalcEditExportCisloDokladuDo.Location = New System.Drawing.Point(511, 694)
        Me.BCalcEditExportCisloDokladuDo.Name = "BCalcEditExportCisloDokladuDo"
        Me.BCalcEditExportCisloDokladuDo.NemenitDisabledColor = False
        Me.BCalcEditExportCisloDokladuDo.NezobrazovatKalkulacku = True
        Me.BCalcEditExportCisloDokladuDo.NezobrazovatNulu = False
        Me.BCalcEditExportCisloDokladuDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditExportCisloDokladuDo.Size = New System.Drawing.Size(326, 20)
        Me.BCalcEditExportCisloDokladuDo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditExportCisloDokladuDo.TabIndex = 76
        Me.BCalcEditExportCisloDokladuDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditExportCisloDokladuOd
        '
        Me.BCalcEditExportCisloDokladuOd.EnterIndex = 0
        Me.BCalcEditExportCisloDokladuOd.EnterStop = False
        Me.BCalcEditExportCisloDokladuOd.HodnotaAutomatickyPamatat = True
        Me.BCalcEditExportCisloDokladuOd.Location = New System.Drawing.Point(121, 694)
        Me.BCalcEditExportCisloDokladuOd.Name = "BCalcEditExportCisloDokladuOd"
        Me.BCalcEditExportCisloDokladuOd.NemenitDisabledColor = False
        Me.BCalcEditExportCisloDokladuOd.NezobrazovatKalkulacku = True
        Me.BCalcEditExportCisloDokladuOd.NezobrazovatNulu = False
        Me.BCalcEditExportCisloDokladuOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditExportCisloDokladuOd.Size = New System.Drawing.Size(301, 20)
        Me.BCalcEditExportCisloDokladuOd.StyleController = Me.BLayoutControlMain
        Me.BCalcEditExportCisloDokladuOd.TabIndex = 75
        Me.BCalcEditExportCisloDokladuOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditExportDatumDo
        '
        Me.BDateEditExportDatumDo.EditValue = Nothing
        Me.BDateEditExportDatumDo.EnterIndex = 0
        Me.BDateEditExportDatumDo.EnterStop = False
        Me.BDateEditExportDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditExportDatumDo.Location = New System.Drawing.Point(511, 646)
        Me.BDateEditExportDatumDo.Name = "BDateEditExportDatumDo"
        Me.BDateEditExportDatumDo.NoUpAndDown = True
        Me.BDateEditExportDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExportDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExportDatumDo.Size = New System.Drawing.Size(326, 20)
        Me.BDateEditExportDatumDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditExportDatumDo.TabIndex = 72
        '
        'BDateEditExportDatumOd
        '
        Me.BDateEditExportDatumOd.EditValue = Nothing
        Me.BDateEditExportDatumOd.EnterIndex = 0
        Me.BDateEditExportDatumOd.EnterStop = False
        Me.BDateEditExportDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditExportDatumOd.Location = New System.Drawing.Point(121, 646)
        Me.BDateEditExportDatumOd.Name = "BDateEditExportDatumOd"
        Me.BDateEditExportDatumOd.NoUpAndDown = True
        Me.BDateEditExportDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExportDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExportDatumOd.Size = New System.Drawing.Size(301, 20)
        Me.BDateEditExportDatumOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditExportDatumOd.TabIndex = 71
        '
        'BDateEditExportDatumVystaveniaDo
        '
        Me.BDateEditExportDatumVystaveniaDo.EditValue = Nothing
        Me.BDateEditExportDatumVystaveniaDo.EnterIndex = 0
        Me.BDateEditExportDatumVystaveniaDo.EnterStop = False
        Me.BDateEditExportDatumVystaveniaDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditExportDatumVystaveniaDo.Location = New System.Drawing.Point(511, 670)
        Me.BDateEditExportDatumVystaveniaDo.Name = "BDateEditExportDatumVystaveniaDo"
        Me.BDateEditExportDatumVystaveniaDo.NoUpAndDown = True
        Me.BDateEditExportDatumVystaveniaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumVystaveniaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumVystaveniaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExportDatumVystaveniaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExportDatumVystaveniaDo.Size = New System.Drawing.Size(326, 20)
        Me.BDateEditExportDatumVystaveniaDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditExportDatumVystaveniaDo.TabIndex = 74
        '
        'BDateEditExportDatumVystaveniaOd
        '
        Me.BDateEditExportDatumVystaveniaOd.EditValue = Nothing
        Me.BDateEditExportDatumVystaveniaOd.EnterIndex = 0
        Me.BDateEditExportDatumVystaveniaOd.EnterStop = False
        Me.BDateEditExportDatumVystaveniaOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditExportDatumVystaveniaOd.Location = New System.Drawing.Point(121, 670)
        Me.BDateEditExportDatumVystaveniaOd.Name = "BDateEditExportDatumVystaveniaOd"
        Me.BDateEditExportDatumVystaveniaOd.NoUpAndDown = True
        Me.BDateEditExportDatumVystaveniaOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumVystaveniaOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditExportDatumVystaveniaOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExportDatumVystaveniaOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExportDatumVystaveniaOd.Size = New System.Drawing.Size(301, 20)
        Me.BDateEditExportDatumVystaveniaOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditExportDatumVystaveniaOd.TabIndex = 73
        '
        'BLookUpEditImportovatDoSkladu
        '
        Me.BLookUpEditImportovatDoSkladu.DajLenPrezeranie = False
        Me.BLookUpEditImportovatDoSkladu.EditValueObject = Nothing
        Me.BLookUpEditImportovatDoSkladu.EnterIndex = 0
        Me.BLookUpEditImportovatDoSkladu.EnterStop = False
        Me.BLookUpEditImportovatDoSkladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportovatDoSkladu.Location = New System.Drawing.Point(578, 180)
        Me.BLookUpEditImportovatDoSkladu.Name = "BLookUpEditImportovatDoSkladu"
        Me.BLookUpEditImportovatDoSkladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportovatDoSkladu.NoUpAndDown = True
        Me.BLookUpEditImportovatDoSkladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditImportovatDoSkladu.Properties.NullText = "[Podľa importovaného]"
        Me.BLookUpEditImportovatDoSkladu.Size = New System.Drawing.Size(259, 20)
        Me.BLookUpEditImportovatDoSkladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportovatDoSkladu.TabIndex = 66
        Me.BLookUpEditImportovatDoSkladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportTypDokladuFA
        '
        Me.BLookUpEditImportTypDokladuFA.DajLenPrezeranie = False
        Me.BLookUpEditImportTypDokladuFA.EditValueObject = Nothing
        Me.BLookUpEditImportTypDokladuFA.EnterIndex = 0
        Me.BLookUpEditImportTypDokladuFA.EnterStop = False
        Me.BLookUpEditImportTypDokladuFA.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportTypDokladuFA.Location = New System.Drawing.Point(164, 204)
        Me.BLookUpEditImportTypDokladuFA.Name = "BLookUpEditImportTypDokladuFA"
        Me.BLookUpEditImportTypDokladuFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportTypDokladuFA.NoUpAndDown = True
        Me.BLookUpEditImportTypDokladuFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditImportTypDokladuFA.Properties.NullText = "[Podľa importovaného]"
        Me.BLookUpEditImportTypDokladuFA.Size = New System.Drawing.Size(258, 20)
        Me.BLookUpEditImportTypDokladuFA.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportTypDokladuFA.TabIndex = 62
        Me.BLookUpEditImportTypDokladuFA.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPdfFA
        '
        Me.BLookUpEditPdfFA.DajLenPrezeranie = False
        Me.BLookUpEditPdfFA.EditValueObject = Nothing
        Me.BLookUpEditPdfFA.EnterIndex = 0
        Me.BLookUpEditPdfFA.EnterStop = False
        Me.BLookUpEditPdfFA.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditPdfFA.Location = New System.Drawing.Point(578, 382)
        Me.BLookUpEditPdfFA.Name = "BLookUpEditPdfFA"
        Me.BLookUpEditPdfFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPdfFA.NoUpAndDown = True
        Me.BLookUpEditPdfFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPdfFA.Properties.NullText = "[Podľa nastavenia náhľadu]"
        Me.BLookUpEditPdfFA.Size = New System.Drawing.Size(259, 20)
        Me.BLookUpEditPdfFA.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPdfFA.TabIndex = 67
        Me.BLookUpEditPdfFA.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPdfPreddavok
        '
        Me.BLookUpEditPdfPreddavok.DajLenPrezeranie = False
        Me.BLookUpEditPdfPreddavok.EditValueObject = Nothing
        Me.BLookUpEditPdfPreddavok.EnterIndex = 0
        Me.BLookUpEditPdfPreddavok.EnterStop = False
        Me.BLookUpEditPdfPreddavok.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditPdfPreddavok.Location = New System.Drawing.Point(578, 406)
        Me.BLookUpEditPdfPreddavok.Name = "BLookUpEditPdfPreddavok"
        Me.BLookUpEditPdfPreddavok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPdfPreddavok.NoUpAndDown = True
        Me.BLookUpEditPdfPreddavok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPdfPreddavok.Properties.NullText = "[Podľa nastavenia náhľadu]"
        Me.BLookUpEditPdfPreddavok.Size = New System.Drawing.Size(259, 20)
        Me.BLookUpEditPdfPreddavok.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPdfPreddavok.TabIndex = 69
        Me.BLookUpEditPdfPreddavok.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde
        '
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.DajLenPrezeranie = False
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EditValueObject = Nothing
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EnterIndex = 0
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EnterStop = False
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Location = New System.Drawing.Point(164, 180)
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Name = "BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde"
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.NoUpAndDown = True
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties.NullText = "[Zobraz error]"
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Size = New System.Drawing.Size(258, 20)
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.TabIndex = 61
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.VypniTriBodkyTlacitka = False
        '
        'BCheckEditImportZakladatKarty
        '
        Me.BCheckEditImportZakladatKarty.EnterIndex = 0
        Me.BCheckEditImportZakladatKarty.EnterStop = False
        Me.BCheckEditImportZakladatKarty.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportZakladatKarty.Location = New System.Drawing.Point(12, 132)
        Me.BCheckEditImportZakladatKarty.Name = "BCheckEditImportZakladatKarty"
        Me.BCheckEditImportZakladatKarty.Properties.Caption = "Zakladať karty"
        Me.BCheckEditImportZakladatKarty.Size = New System.Drawing.Size(102, 20)
        Me.BCheckEditImportZakladatKarty.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportZakladatKarty.TabIndex = 59
        '
        'BCheckEditImportZakladatOrganizacie
        '
        Me.BCheckEditImportZakladatOrganizacie.EnterIndex = 0
        Me.BCheckEditImportZakladatOrganizacie.EnterStop = False
        Me.BCheckEditImportZakladatOrganizacie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportZakladatOrganizacie.Location = New System.Drawing.Point(12, 156)
        Me.BCheckEditImportZakladatOrganizacie.Name = "BCheckEditImportZakladatOrganizacie"
        Me.BCheckEditImportZakladatOrganizacie.Properties.Caption = "Ak sa organizácia partnera nenájde v číselníku, vytvoriť novú"
        Me.BCheckEditImportZakladatOrganizacie.Size = New System.Drawing.Size(825, 20)
        Me.BCheckEditImportZakladatOrganizacie.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportZakladatOrganizacie.TabIndex = 87
        '
        'BLabelClearFilesForExport
        '
        Me.BLabelClearFilesForExport.Image = My.Resources.Resources.Action_Close
        Me.BLabelClearFilesForExport.Location = New System.Drawing.Point(817, 262)
        Me.BLabelClearFilesForExport.Name = "BLabelClearFilesForExport"
        Me.BLabelClearFilesForExport.Size = New System.Drawing.Size(20, 44)
        Me.BLabelClearFilesForExport.TabIndex = 57
        Me.BLabelClearFilesForExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelClearFilesForImport
        '
        Me.BLabelClearFilesForImport.Image = My.Resources.Resources.Action_Close
        Me.BLabelClearFilesForImport.Location = New System.Drawing.Point(817, 60)
        Me.BLabelClearFilesForImport.Name = "BLabelClearFilesForImport"
        Me.BLabelClearFilesForImport.Size = New System.Drawing.Size(20, 44)
        Me.BLabelClearFilesForImport.TabIndex = 56
        Me.BLabelClearFilesForImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelDragAndDropImport
        '
        Me.BLabelDragAndDropImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragAndDropImport.Location = New System.Drawing.Point(645, 60)
        Me.BLabelDragAndDropImport.Name = "BLabelDragAndDropImport"
        Me.BLabelDragAndDropImport.Size = New System.Drawing.Size(168, 44)
        Me.BLabelDragAndDropImport.TabIndex = 53
        Me.BLabelDragAndDropImport.Text = "Alebo tu potiahnite súbor(y)"
        Me.BLabelDragAndDropImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(684, 810)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(153, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonImportExport
        '
        Me.BSimpleButtonImportExport.EnterIndex = 0
        Me.BSimpleButtonImportExport.EnterMoveNextControl = False
        Me.BSimpleButtonImportExport.EnterStop = False
        Me.BSimpleButtonImportExport.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonImportExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonImportExport.Location = New System.Drawing.Point(524, 810)
        Me.BSimpleButtonImportExport.Name = "BSimpleButtonImportExport"
        Me.BSimpleButtonImportExport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportExport.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButtonImportExport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImportExport.TabIndex = 4
        Me.BSimpleButtonImportExport.Text = "Spustiť import"
        '
        'BLabelDragAndDropExport
        '
        Me.BLabelDragAndDropExport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragAndDropExport.Location = New System.Drawing.Point(645, 262)
        Me.BLabelDragAndDropExport.Name = "BLabelDragAndDropExport"
        Me.BLabelDragAndDropExport.Size = New System.Drawing.Size(168, 44)
        Me.BLabelDragAndDropExport.TabIndex = 53
        Me.BLabelDragAndDropExport.Text = "(Žiadny súbor)"
        Me.BLabelDragAndDropExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BButtonEditImportSubor
        '
        Me.BButtonEditImportSubor.EnterIndex = 0
        Me.BButtonEditImportSubor.EnterStop = False
        Me.BButtonEditImportSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditImportSubor.Location = New System.Drawing.Point(164, 84)
        Me.BButtonEditImportSubor.Name = "BButtonEditImportSubor"
        Me.BButtonEditImportSubor.NoUpAndDown = True
        Me.BButtonEditImportSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportSubor.Size = New System.Drawing.Size(477, 20)
        Me.BButtonEditImportSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditImportSubor.TabIndex = 6
        '
        'BButtonEditImportPriecinok
        '
        Me.BButtonEditImportPriecinok.EnterIndex = 0
        Me.BButtonEditImportPriecinok.EnterStop = False
        Me.BButtonEditImportPriecinok.HodnotaAutomatickyPamatat = True
        Me.BButtonEditImportPriecinok.Location = New System.Drawing.Point(164, 60)
        Me.BButtonEditImportPriecinok.Name = "BButtonEditImportPriecinok"
        Me.BButtonEditImportPriecinok.NoUpAndDown = True
        Me.BButtonEditImportPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportPriecinok.Size = New System.Drawing.Size(477, 20)
        Me.BButtonEditImportPriecinok.StyleController = Me.BLayoutControlMain
        Me.BButtonEditImportPriecinok.TabIndex = 6
        '
        'BButtonEditExportPriecinok
        '
        Me.BButtonEditExportPriecinok.EnterIndex = 0
        Me.BButtonEditExportPriecinok.EnterStop = False
        Me.BButtonEditExportPriecinok.HodnotaAutomatickyPamatat = True
        Me.BButtonEditExportPriecinok.Location = New System.Drawing.Point(164, 262)
        Me.BButtonEditExportPriecinok.Name = "BButtonEditExportPriecinok"
        Me.BButtonEditExportPriecinok.NoUpAndDown = True
        Me.BButtonEditExportPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditExportPriecinok.Size = New System.Drawing.Size(477, 20)
        Me.BButtonEditExportPriecinok.StyleController = Me.BLayoutControlMain
        Me.BButtonEditExportPriecinok.TabIndex = 6
        '
        'BLookUpEditImportTypDokladuPDF
        '
        Me.BLookUpEditImportTypDokladuPDF.DajLenPrezeranie = False
        Me.BLookUpEditImportTypDokladuPDF.EditValueObject = Nothing
        Me.BLookUpEditImportTypDokladuPDF.EnterIndex = 0
        Me.BLookUpEditImportTypDokladuPDF.EnterStop = False
        Me.BLookUpEditImportTypDokladuPDF.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportTypDokladuPDF.Location = New System.Drawing.Point(578, 204)
        Me.BLookUpEditImportTypDokladuPDF.Name = "BLookUpEditImportTypDokladuPDF"
        Me.BLookUpEditImportTypDokladuPDF.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportTypDokladuPDF.NoUpAndDown = True
        Me.BLookUpEditImportTypDokladuPDF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditImportTypDokladuPDF.Properties.NullText = "[Podľa importovaného]"
        Me.BLookUpEditImportTypDokladuPDF.Size = New System.Drawing.Size(259, 20)
        Me.BLookUpEditImportTypDokladuPDF.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportTypDokladuPDF.TabIndex = 62
        Me.BLookUpEditImportTypDokladuPDF.VypniTriBodkyTlacitka = False
        '
        'BCheckEditExportPrepisatDatumVystaveniaNaDnesny
        '
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.EnterIndex = 0
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.EnterStop = False
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Location = New System.Drawing.Point(12, 310)
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Name = "BCheckEditExportPrepisatDatumVystaveniaNaDnesny"
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Properties.Caption = "Prepísať dokladom dátum vystavenia na dnešný dátum"
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Size = New System.Drawing.Size(825, 20)
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.TabIndex = 76
        '
        'BCheckEditExportTypDoklFA
        '
        Me.BCheckEditExportTypDoklFA.EnterIndex = 0
        Me.BCheckEditExportTypDoklFA.EnterStop = False
        Me.BCheckEditExportTypDoklFA.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportTypDoklFA.Location = New System.Drawing.Point(12, 550)
        Me.BCheckEditExportTypDoklFA.Name = "BCheckEditExportTypDoklFA"
        Me.BCheckEditExportTypDoklFA.Properties.Caption = "Odosielať faktúry"
        Me.BCheckEditExportTypDoklFA.Size = New System.Drawing.Size(125, 20)
        Me.BCheckEditExportTypDoklFA.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportTypDoklFA.TabIndex = 76
        '
        'BImageComboBoxEditImportVyber
        '
        Me.BImageComboBoxEditImportVyber.EnterIndex = 0
        Me.BImageComboBoxEditImportVyber.EnterStop = False
        Me.BImageComboBoxEditImportVyber.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditImportVyber.Location = New System.Drawing.Point(164, 108)
        Me.BImageComboBoxEditImportVyber.Name = "BImageComboBoxEditImportVyber"
        Me.BImageComboBoxEditImportVyber.NoUpAndDown = True
        Me.BImageComboBoxEditImportVyber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditImportVyber.Size = New System.Drawing.Size(673, 20)
        Me.BImageComboBoxEditImportVyber.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditImportVyber.TabIndex = 78
        '
        'BCheckEditExportovatCislaKariet
        '
        Me.BCheckEditExportovatCislaKariet.EnterIndex = 0
        Me.BCheckEditExportovatCislaKariet.EnterStop = False
        Me.BCheckEditExportovatCislaKariet.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatCislaKariet.Location = New System.Drawing.Point(12, 454)
        Me.BCheckEditExportovatCislaKariet.Name = "BCheckEditExportovatCislaKariet"
        Me.BCheckEditExportovatCislaKariet.Properties.Caption = "Exportovať čísla kariet"
        Me.BCheckEditExportovatCislaKariet.Size = New System.Drawing.Size(226, 20)
        Me.BCheckEditExportovatCislaKariet.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatCislaKariet.TabIndex = 79
        '
        'BRadioGroupInformacnePolozky
        '
        Me.BRadioGroupInformacnePolozky.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupInformacnePolozky.Location = New System.Drawing.Point(12, 495)
        Me.BRadioGroupInformacnePolozky.Name = "BRadioGroupInformacnePolozky"
        Me.BRadioGroupInformacnePolozky.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupInformacnePolozky.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupInformacnePolozky.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupInformacnePolozky.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(ObneDor.EcoSun.Data.Peppol.ePeppolExportInformacnychPoloziek.Neexportovat, "Neexportovať"), New DevExpress.XtraEditors.Controls.RadioGroupItem(ObneDor.EcoSun.Data.Peppol.ePeppolExportInformacnychPoloziek.NulovaPolozka, "Vložiť ako nulovú položku"), New DevExpress.XtraEditors.Controls.RadioGroupItem(ObneDor.EcoSun.Data.Peppol.ePeppolExportInformacnychPoloziek.PoznamkaHlavicky, "Vložiť do poznámky hlavičky dokladu")})
        Me.BRadioGroupInformacnePolozky.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.BRadioGroupInformacnePolozky.EditValue = ObneDor.EcoSun.Data.Peppol.ePeppolExportInformacnychPoloziek.PoznamkaHlavicky
        Me.BRadioGroupInformacnePolozky.Size = New System.Drawing.Size(825, 27)
        Me.BRadioGroupInformacnePolozky.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupInformacnePolozky.TabIndex = 83
        '
        'BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu
        '
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.EnterIndex = 0
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.EnterStop = False
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Location = New System.Drawing.Point(12, 382)
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Name = "BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu"
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Properties.Caption = "Do exportovanej eFaktúry vkladať PDF dokladu ako prílohu"
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Size = New System.Drawing.Size(410, 20)
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.TabIndex = 79
        '
        'BCheckEditExportovatPodlaDatumu
        '
        Me.BCheckEditExportovatPodlaDatumu.EnterIndex = 0
        Me.BCheckEditExportovatPodlaDatumu.EnterStop = False
        Me.BCheckEditExportovatPodlaDatumu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatPodlaDatumu.Location = New System.Drawing.Point(12, 646)
        Me.BCheckEditExportovatPodlaDatumu.Name = "BCheckEditExportovatPodlaDatumu"
        Me.BCheckEditExportovatPodlaDatumu.Properties.Caption = ""
        Me.BCheckEditExportovatPodlaDatumu.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditExportovatPodlaDatumu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatPodlaDatumu.TabIndex = 84
        '
        'BCheckEditExportovatPodlaDatumuVystavenia
        '
        Me.BCheckEditExportovatPodlaDatumuVystavenia.EnterIndex = 0
        Me.BCheckEditExportovatPodlaDatumuVystavenia.EnterStop = False
        Me.BCheckEditExportovatPodlaDatumuVystavenia.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatPodlaDatumuVystavenia.Location = New System.Drawing.Point(12, 670)
        Me.BCheckEditExportovatPodlaDatumuVystavenia.Name = "BCheckEditExportovatPodlaDatumuVystavenia"
        Me.BCheckEditExportovatPodlaDatumuVystavenia.Properties.Caption = ""
        Me.BCheckEditExportovatPodlaDatumuVystavenia.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditExportovatPodlaDatumuVystavenia.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatPodlaDatumuVystavenia.TabIndex = 84
        '
        'BCheckEditExportovatPodlaCisla
        '
        Me.BCheckEditExportovatPodlaCisla.EnterIndex = 0
        Me.BCheckEditExportovatPodlaCisla.EnterStop = False
        Me.BCheckEditExportovatPodlaCisla.HodnotaAutomatickyPamatat = True
        Me.BCheckEditExportovatPodlaCisla.Location = New System.Drawing.Point(12, 694)
        Me.BCheckEditExportovatPodlaCisla.Name = "BCheckEditExportovatPodlaCisla"
        Me.BCheckEditExportovatPodlaCisla.Properties.Caption = ""
        Me.BCheckEditExportovatPodlaCisla.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditExportovatPodlaCisla.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatPodlaCisla.TabIndex = 84
        '
        'BCheckEditImportKartyHladatPodlaCislaKartyPartnera
        '
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.EnterIndex = 0
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.EnterStop = False
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Location = New System.Drawing.Point(410, 132)
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Name = "BCheckEditImportKartyHladatPodlaCislaKartyPartnera"
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Properties.Caption = "Karty na položky hľadať podľa čísla karty partnera"
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Size = New System.Drawing.Size(427, 20)
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.TabIndex = 59
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BEmptySpaceItemOddelovacImportuExportu, Me.layDragAndDropImport, Me.layDragAndDropExport, Me.BEmptySpaceItemExportVyplnovacMiesta, Me.layImportSubor, Me.layPriecinokImport, Me.layPriecinokExport, Me.layClearImportFiles, Me.layClearExportFile, Me.BEmptySpaceItem1, Me.layImportZakladatKarty, Me.layImportZakladatOrganizacie, Me.layImportTypDokladuFA, Me.layImportovatDoSkladu, Me.layImportDefaultKartaPreNenajdeneKarty, Me.layExportDatumOd, Me.layExportDatumDo, Me.layExportDatumVystaveniaOd, Me.layExportDatumVystaveniaDo, Me.layExportCisloDokladuOd, Me.layExportCisloDokladuDo, Me.layExportNeexportovatUzExportovane, Me.layImportPolNazovPodlaXml, Me.layExportPodlaOznacenia, Me.BEmptySpaceItemExport, Me.BEmptySpaceItemImportText, Me.BEmptySpaceItemExportText, Me.BEmptySpaceItemExportSposobVyberuText, Me.layImportTypDokladuPDF, Me.layExportPrepisatDatumVysteveniaNaDnesny, Me.layExportTypDoklFA, Me.layExportTypDoklPDF, Me.layExportUpravitSplatnost, Me.BEmptySpaceItemVedlaVolitenychPoli, Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns, Me.layDruhOperacie, Me.layImportVyber, Me.BEmptySpaceItem4, Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns, Me.layExportovatCislaKariet, Me.layInformacnePolozky, Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu, Me.BEmptySpaceItemExportVolitelnePoliaText, Me.layExportovatPodlaOznaceniaVyber, Me.layExportovatPodlaDatumu, Me.layExportovatPodlaDatumuVystavenia, Me.layExportovatPodlaCisla, Me.layExportovatDnesneDokl, Me.layExportovatVcerajsieDokl, Me.layKartyHladatPodlaCislaKartyPartnera, Me.layExportovatDoXmlAjPrilohyDokladu, Me.layPdfFA, Me.layPdfPreddavok})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(849, 844)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImportExport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(512, 798)
        Me.BLayoutControlItemImport.MaxSize = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemImport.MinSize = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemImport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(672, 798)
        Me.BLayoutControlItemZrusit.MaxSize = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.MinSize = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BEmptySpaceItemOddelovacImportuExportu
        '
        Me.BEmptySpaceItemOddelovacImportuExportu.Location = New System.Drawing.Point(0, 216)
        Me.BEmptySpaceItemOddelovacImportuExportu.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItemOddelovacImportuExportu.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItemOddelovacImportuExportu.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItemOddelovacImportuExportu.Size = New System.Drawing.Size(829, 10)
        Me.BEmptySpaceItemOddelovacImportuExportu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layDragAndDropImport
        '
        Me.layDragAndDropImport.Control = Me.BLabelDragAndDropImport
        Me.layDragAndDropImport.Location = New System.Drawing.Point(633, 48)
        Me.layDragAndDropImport.MaxSize = New System.Drawing.Size(172, 0)
        Me.layDragAndDropImport.MinSize = New System.Drawing.Size(172, 24)
        Me.layDragAndDropImport.Name = "layDragAndDropImport"
        Me.layDragAndDropImport.Size = New System.Drawing.Size(172, 48)
        Me.layDragAndDropImport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDragAndDropImport.Text = "Drag and drop"
        Me.layDragAndDropImport.TextVisible = False
        '
        'layDragAndDropExport
        '
        Me.layDragAndDropExport.Control = Me.BLabelDragAndDropExport
        Me.layDragAndDropExport.CustomizationFormText = "Drag and drop"
        Me.layDragAndDropExport.Location = New System.Drawing.Point(633, 250)
        Me.layDragAndDropExport.MaxSize = New System.Drawing.Size(172, 0)
        Me.layDragAndDropExport.MinSize = New System.Drawing.Size(172, 24)
        Me.layDragAndDropExport.Name = "layDragAndDropExport"
        Me.layDragAndDropExport.Size = New System.Drawing.Size(172, 48)
        Me.layDragAndDropExport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDragAndDropExport.Text = "Drag and drop"
        Me.layDragAndDropExport.TextVisible = False
        '
        'BEmptySpaceItemExportVyplnovacMiesta
        '
        Me.BEmptySpaceItemExportVyplnovacMiesta.Location = New System.Drawing.Point(602, 274)
        Me.BEmptySpaceItemExportVyplnovacMiesta.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItemExportVyplnovacMiesta.MinSize = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItemExportVyplnovacMiesta.Name = "BEmptySpaceItemExportVyplnovacMiesta"
        Me.BEmptySpaceItemExportVyplnovacMiesta.Size = New System.Drawing.Size(31, 24)
        Me.BEmptySpaceItemExportVyplnovacMiesta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layImportSubor
        '
        Me.layImportSubor.Control = Me.BButtonEditImportSubor
        Me.layImportSubor.CustomizationFormText = "Importovať súbor"
        Me.layImportSubor.Location = New System.Drawing.Point(0, 72)
        Me.layImportSubor.Name = "layImportSubor"
        Me.layImportSubor.Size = New System.Drawing.Size(633, 24)
        Me.layImportSubor.Text = "Importovať súbor"
        Me.layImportSubor.TextSize = New System.Drawing.Size(140, 13)
        '
        'layPriecinokImport
        '
        Me.layPriecinokImport.Control = Me.BButtonEditImportPriecinok
        Me.layPriecinokImport.CustomizationFormText = "Importovať z priečinka"
        Me.layPriecinokImport.Location = New System.Drawing.Point(0, 48)
        Me.layPriecinokImport.Name = "layPriecinokImport"
        Me.layPriecinokImport.Size = New System.Drawing.Size(633, 24)
        Me.layPriecinokImport.Text = "Importovať z priečinka"
        Me.layPriecinokImport.TextSize = New System.Drawing.Size(140, 13)
        '
        'layPriecinokExport
        '
        Me.layPriecinokExport.Control = Me.BButtonEditExportPriecinok
        Me.layPriecinokExport.CustomizationFormText = "Exportovať do priečinka"
        Me.layPriecinokExport.Location = New System.Drawing.Point(0, 250)
        Me.layPriecinokExport.Name = "layPriecinokExport"
        Me.layPriecinokExport.Size = New System.Drawing.Size(633, 24)
        Me.layPriecinokExport.Text = "Exportovať do priečinka"
        Me.layPriecinokExport.TextSize = New System.Drawing.Size(140, 13)
        '
        'layClearImportFiles
        '
        Me.layClearImportFiles.Control = Me.BLabelClearFilesForImport
        Me.layClearImportFiles.Location = New System.Drawing.Point(805, 48)
        Me.layClearImportFiles.MaxSize = New System.Drawing.Size(24, 0)
        Me.layClearImportFiles.MinSize = New System.Drawing.Size(24, 24)
        Me.layClearImportFiles.Name = "layClearImportFiles"
        Me.layClearImportFiles.Size = New System.Drawing.Size(24, 48)
        Me.layClearImportFiles.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layClearImportFiles.TextVisible = False
        '
        'layClearExportFile
        '
        Me.layClearExportFile.Control = Me.BLabelClearFilesForExport
        Me.layClearExportFile.Location = New System.Drawing.Point(805, 250)
        Me.layClearExportFile.MaxSize = New System.Drawing.Size(24, 0)
        Me.layClearExportFile.MinSize = New System.Drawing.Size(24, 24)
        Me.layClearExportFile.Name = "layClearExportFile"
        Me.layClearExportFile.Size = New System.Drawing.Size(24, 48)
        Me.layClearExportFile.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layClearExportFile.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 706)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(829, 51)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layImportZakladatKarty
        '
        Me.layImportZakladatKarty.Control = Me.BCheckEditImportZakladatKarty
        Me.layImportZakladatKarty.Location = New System.Drawing.Point(0, 120)
        Me.layImportZakladatKarty.Name = "layImportZakladatKarty"
        Me.layImportZakladatKarty.Size = New System.Drawing.Size(106, 24)
        Me.layImportZakladatKarty.Text = "Zakladať karty"
        Me.layImportZakladatKarty.TextVisible = False
        '
        'layImportZakladatOrganizacie
        '
        Me.layImportZakladatOrganizacie.Control = Me.BCheckEditImportZakladatOrganizacie
        Me.layImportZakladatOrganizacie.Location = New System.Drawing.Point(0, 144)
        Me.layImportZakladatOrganizacie.Name = "layImportZakladatOrganizacie"
        Me.layImportZakladatOrganizacie.Size = New System.Drawing.Size(829, 24)
        Me.layImportZakladatOrganizacie.Text = "Ak sa organizácia partnera nenájde v číselníku, vytvoriť novú"
        Me.layImportZakladatOrganizacie.TextVisible = False
        '
        'layImportTypDokladuFA
        '
        Me.layImportTypDokladuFA.Control = Me.BLookUpEditImportTypDokladuFA
        Me.layImportTypDokladuFA.Location = New System.Drawing.Point(0, 192)
        Me.layImportTypDokladuFA.Name = "layImportTypDokladuFA"
        Me.layImportTypDokladuFA.Size = New System.Drawing.Size(414, 24)
        Me.layImportTypDokladuFA.Text = "Typ dokladu FA"
        Me.layImportTypDokladuFA.TextSize = New System.Drawing.Size(140, 13)
        '
        'layImportovatDoSkladu
        '
        Me.layImportovatDoSkladu.Control = Me.BLookUpEditImportovatDoSkladu
        Me.layImportovatDoSkladu.Location = New System.Drawing.Point(414, 168)
        Me.layImportovatDoSkladu.Name = "layImportovatDoSkladu"
        Me.layImportovatDoSkladu.Size = New System.Drawing.Size(415, 24)
        Me.layImportovatDoSkladu.Text = "Importovať do skladu"
        Me.layImportovatDoSkladu.TextSize = New System.Drawing.Size(140, 13)
        '
        'layImportDefaultKartaPreNenajdeneKarty
        '
        Me.layImportDefaultKartaPreNenajdeneKarty.Control = Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde
        Me.layImportDefaultKartaPreNenajdeneKarty.CustomizationFormText = "Ak sa karta nenájde použiť"
        Me.layImportDefaultKartaPreNenajdeneKarty.Location = New System.Drawing.Point(0, 168)
        Me.layImportDefaultKartaPreNenajdeneKarty.Name = "layImportDefaultKartaPreNenajdeneKarty"
        Me.layImportDefaultKartaPreNenajdeneKarty.Size = New System.Drawing.Size(414, 24)
        Me.layImportDefaultKartaPreNenajdeneKarty.Text = "Ak sa karta nenájde, použiť"
        Me.layImportDefaultKartaPreNenajdeneKarty.TextSize = New System.Drawing.Size(140, 13)
        '
        'layExportDatumOd
        '
        Me.layExportDatumOd.Control = Me.BDateEditExportDatumOd
        Me.layExportDatumOd.Location = New System.Drawing.Point(24, 634)
        Me.layExportDatumOd.Name = "layExportDatumOd"
        Me.layExportDatumOd.Size = New System.Drawing.Size(390, 24)
        Me.layExportDatumOd.Text = "Dátum od"
        Me.layExportDatumOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportDatumOd.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportDatumOd.TextToControlDistance = 5
        '
        'layExportDatumDo
        '
        Me.layExportDatumDo.Control = Me.BDateEditExportDatumDo
        Me.layExportDatumDo.Location = New System.Drawing.Point(414, 634)
        Me.layExportDatumDo.Name = "layExportDatumDo"
        Me.layExportDatumDo.Size = New System.Drawing.Size(415, 24)
        Me.layExportDatumDo.Text = "Dátum do"
        Me.layExportDatumDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportDatumDo.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportDatumDo.TextToControlDistance = 5
        '
        'layExportDatumVystaveniaOd
        '
        Me.layExportDatumVystaveniaOd.Control = Me.BDateEditExportDatumVystaveniaOd
        Me.layExportDatumVystaveniaOd.Location = New System.Drawing.Point(24, 658)
        Me.layExportDatumVystaveniaOd.Name = "layExportDatumVystaveniaOd"
        Me.layExportDatumVystaveniaOd.Size = New System.Drawing.Size(390, 24)
        Me.layExportDatumVystaveniaOd.Text = "Dátum vyst. od"
        Me.layExportDatumVystaveniaOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportDatumVystaveniaOd.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportDatumVystaveniaOd.TextToControlDistance = 5
        '
        'layExportDatumVystaveniaDo
        '
        Me.layExportDatumVystaveniaDo.Control = Me.BDateEditExportDatumVystaveniaDo
        Me.layExportDatumVystaveniaDo.Location = New System.Drawing.Point(414, 658)
        Me.layExportDatumVystaveniaDo.Name = "layExportDatumVystaveniaDo"
        Me.layExportDatumVystaveniaDo.Size = New System.Drawing.Size(415, 24)
        Me.layExportDatumVystaveniaDo.Text = "Dátum vyst. do"
        Me.layExportDatumVystaveniaDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportDatumVystaveniaDo.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportDatumVystaveniaDo.TextToControlDistance = 5
        '
        'layExportCisloDokladuOd
        '
        Me.layExportCisloDokladuOd.Control = Me.BCalcEditExportCisloDokladuOd
        Me.layExportCisloDokladuOd.Location = New System.Drawing.Point(24, 682)
        Me.layExportCisloDokladuOd.Name = "layExportCisloDokladuOd"
        Me.layExportCisloDokladuOd.Size = New System.Drawing.Size(390, 24)
        Me.layExportCisloDokladuOd.Text = "Číslo FA od"
        Me.layExportCisloDokladuOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportCisloDokladuOd.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportCisloDokladuOd.TextToControlDistance = 5
        '
        'layExportCisloDokladuDo
        '
        Me.layExportCisloDokladuDo.Control = Me.BCalcEditExportCisloDokladuDo
        Me.layExportCisloDokladuDo.Location = New System.Drawing.Point(414, 682)
        Me.layExportCisloDokladuDo.Name = "layExportCisloDokladuDo"
        Me.layExportCisloDokladuDo.Size = New System.Drawing.Size(415, 24)
        Me.layExportCisloDokladuDo.Text = "Číslo FA do"
        Me.layExportCisloDokladuDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportCisloDokladuDo.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportCisloDokladuDo.TextToControlDistance = 5
        '
        'layExportNeexportovatUzExportovane
        '
        Me.layExportNeexportovatUzExportovane.Control = Me.BCheckEditNeexportovatUzVyexportovane
        Me.layExportNeexportovatUzExportovane.Location = New System.Drawing.Point(0, 274)
        Me.layExportNeexportovatUzExportovane.Name = "layExportNeexportovatUzExportovane"
        Me.layExportNeexportovatUzExportovane.Size = New System.Drawing.Size(602, 24)
        Me.layExportNeexportovatUzExportovane.Text = "Z exportu vynechať v minulosti už vyexportované záznamy"
        Me.layExportNeexportovatUzExportovane.TextVisible = False
        '
        'layImportPolNazovPodlaXml
        '
        Me.layImportPolNazovPodlaXml.Control = Me.BCheckEditImportPolNazovPodlaXml
        Me.layImportPolNazovPodlaXml.Location = New System.Drawing.Point(106, 120)
        Me.layImportPolNazovPodlaXml.Name = "layImportPolNazovPodlaXml"
        Me.layImportPolNazovPodlaXml.Size = New System.Drawing.Size(292, 24)
        Me.layImportPolNazovPodlaXml.Text = "Na položky (nie karty) potiahnuť názov z XML"
        Me.layImportPolNazovPodlaXml.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layImportPolNazovPodlaXml.TextToControlDistance = 0
        Me.layImportPolNazovPodlaXml.TextVisible = False
        '
        'layExportPodlaOznacenia
        '
        Me.layExportPodlaOznacenia.Control = Me.BImageComboBoxEditExportOznacenie
        Me.layExportPodlaOznacenia.Location = New System.Drawing.Point(24, 610)
        Me.layExportPodlaOznacenia.Name = "layExportPodlaOznacenia"
        Me.layExportPodlaOznacenia.Size = New System.Drawing.Size(390, 24)
        Me.layExportPodlaOznacenia.Text = "Označenie"
        Me.layExportPodlaOznacenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layExportPodlaOznacenia.TextSize = New System.Drawing.Size(80, 13)
        Me.layExportPodlaOznacenia.TextToControlDistance = 5
        '
        'BEmptySpaceItemExport
        '
        Me.BEmptySpaceItemExport.Location = New System.Drawing.Point(414, 610)
        Me.BEmptySpaceItemExport.Name = "BEmptySpaceItemExport"
        Me.BEmptySpaceItemExport.Size = New System.Drawing.Size(415, 24)
        '
        'BEmptySpaceItemImportText
        '
        Me.BEmptySpaceItemImportText.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BEmptySpaceItemImportText.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemImportText.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItemImportText.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItemImportText.MinSize = New System.Drawing.Size(238, 24)
        Me.BEmptySpaceItemImportText.Name = "BEmptySpaceItemImportText"
        Me.BEmptySpaceItemImportText.Size = New System.Drawing.Size(829, 24)
        Me.BEmptySpaceItemImportText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemImportText.Text = "Import:"
        Me.BEmptySpaceItemImportText.TextSize = New System.Drawing.Size(140, 0)
        Me.BEmptySpaceItemImportText.TextVisible = True
        '
        'BEmptySpaceItemExportText
        '
        Me.BEmptySpaceItemExportText.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BEmptySpaceItemExportText.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemExportText.Location = New System.Drawing.Point(0, 226)
        Me.BEmptySpaceItemExportText.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItemExportText.MinSize = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItemExportText.Name = "BEmptySpaceItemExportText"
        Me.BEmptySpaceItemExportText.Size = New System.Drawing.Size(829, 24)
        Me.BEmptySpaceItemExportText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemExportText.Text = "Odoslanie/Export:"
        Me.BEmptySpaceItemExportText.TextSize = New System.Drawing.Size(140, 0)
        Me.BEmptySpaceItemExportText.TextVisible = True
        '
        'BEmptySpaceItemExportSposobVyberuText
        '
        Me.BEmptySpaceItemExportSposobVyberuText.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BEmptySpaceItemExportSposobVyberuText.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemExportSposobVyberuText.Location = New System.Drawing.Point(0, 514)
        Me.BEmptySpaceItemExportSposobVyberuText.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItemExportSposobVyberuText.MinSize = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItemExportSposobVyberuText.Name = "BEmptySpaceItemExportSposobVyberuText"
        Me.BEmptySpaceItemExportSposobVyberuText.Size = New System.Drawing.Size(829, 24)
        Me.BEmptySpaceItemExportSposobVyberuText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemExportSposobVyberuText.Text = "Spôsob výberu dokladov:"
        Me.BEmptySpaceItemExportSposobVyberuText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItemExportSposobVyberuText.TextVisible = True
        '
        'layImportTypDokladuPDF
        '
        Me.layImportTypDokladuPDF.Control = Me.BLookUpEditImportTypDokladuPDF
        Me.layImportTypDokladuPDF.CustomizationFormText = "Typ dokladu PDF"
        Me.layImportTypDokladuPDF.Location = New System.Drawing.Point(414, 192)
        Me.layImportTypDokladuPDF.Name = "layImportTypDokladuPDF"
        Me.layImportTypDokladuPDF.Size = New System.Drawing.Size(415, 24)
        Me.layImportTypDokladuPDF.Text = "Typ dokladu PDF"
        Me.layImportTypDokladuPDF.TextSize = New System.Drawing.Size(140, 13)
        '
        'layExportPrepisatDatumVysteveniaNaDnesny
        '
        Me.layExportPrepisatDatumVysteveniaNaDnesny.Control = Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny
        Me.layExportPrepisatDatumVysteveniaNaDnesny.CustomizationFormText = "Prepísať dokladom dátum vystavenia na dnešný dátum"
        Me.layExportPrepisatDatumVysteveniaNaDnesny.Location = New System.Drawing.Point(0, 298)
        Me.layExportPrepisatDatumVysteveniaNaDnesny.Name = "layExportPrepisatDatumVysteveniaNaDnesny"
        Me.layExportPrepisatDatumVysteveniaNaDnesny.Size = New System.Drawing.Size(829, 24)
        Me.layExportPrepisatDatumVysteveniaNaDnesny.Text = "Prepísať dokladom dátum vystavenia na dnešný dátum"
        Me.layExportPrepisatDatumVysteveniaNaDnesny.TextVisible = False
        '
        'layExportTypDoklFA
        '
        Me.layExportTypDoklFA.Control = Me.BCheckEditExportTypDoklFA
        Me.layExportTypDoklFA.CustomizationFormText = "Odosielať preddavkové faktúry"
        Me.layExportTypDoklFA.Location = New System.Drawing.Point(0, 538)
        Me.layExportTypDoklFA.Name = "layExportTypDoklFA"
        Me.layExportTypDoklFA.Size = New System.Drawing.Size(129, 24)
        Me.layExportTypDoklFA.Text = "Odosielať preddavkové faktúry"
        Me.layExportTypDoklFA.TextVisible = False
        '
        'layExportTypDoklPDF
        '
        Me.layExportTypDoklPDF.Control = Me.BCheckEditExportTypDoklPDF
        Me.layExportTypDoklPDF.Location = New System.Drawing.Point(129, 538)
        Me.layExportTypDoklPDF.Name = "layExportTypDoklPDF"
        Me.layExportTypDoklPDF.Size = New System.Drawing.Size(700, 24)
        Me.layExportTypDoklPDF.Text = "Odosielať preddavkové faktúry"
        Me.layExportTypDoklPDF.TextVisible = False
        '
        'layExportUpravitSplatnost
        '
        Me.layExportUpravitSplatnost.Control = Me.BCheckEditExportUpravitSplatnost
        Me.layExportUpravitSplatnost.Location = New System.Drawing.Point(0, 322)
        Me.layExportUpravitSplatnost.Name = "layExportUpravitSplatnost"
        Me.layExportUpravitSplatnost.Size = New System.Drawing.Size(829, 24)
        Me.layExportUpravitSplatnost.Text = "Upraviť splatnost"
        Me.layExportUpravitSplatnost.TextVisible = False
        '
        'BEmptySpaceItemVedlaVolitenychPoli
        '
        Me.BEmptySpaceItemVedlaVolitenychPoli.Location = New System.Drawing.Point(230, 442)
        Me.BEmptySpaceItemVedlaVolitenychPoli.Name = "BEmptySpaceItemVedlaVolitenychPoli"
        Me.BEmptySpaceItemVedlaVolitenychPoli.Size = New System.Drawing.Size(599, 24)
        '
        'BEmptySpaceItemVedlaSpustitImportAZrusitBtns
        '
        Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns.Location = New System.Drawing.Point(0, 798)
        Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns.Name = "BEmptySpaceItemVedlaSpustitImportAZrusitBtns"
        Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns.Size = New System.Drawing.Size(512, 26)
        '
        'layDruhOperacie
        '
        Me.layDruhOperacie.Control = Me.BImageComboBoxEditDruhOperacie
        Me.layDruhOperacie.Location = New System.Drawing.Point(0, 0)
        Me.layDruhOperacie.Name = "layDruhOperacie"
        Me.layDruhOperacie.Size = New System.Drawing.Size(633, 24)
        Me.layDruhOperacie.Text = "Druh operácie"
        Me.layDruhOperacie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDruhOperacie.TextSize = New System.Drawing.Size(67, 13)
        Me.layDruhOperacie.TextToControlDistance = 5
        '
        'layImportVyber
        '
        Me.layImportVyber.Control = Me.BImageComboBoxEditImportVyber
        Me.layImportVyber.CustomizationFormText = "Výber"
        Me.layImportVyber.Location = New System.Drawing.Point(0, 96)
        Me.layImportVyber.Name = "layImportVyber"
        Me.layImportVyber.Size = New System.Drawing.Size(829, 24)
        Me.layImportVyber.Text = "Výber eFaktúr na import"
        Me.layImportVyber.TextSize = New System.Drawing.Size(140, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(633, 0)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(196, 0)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(196, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(196, 24)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns
        '
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.AppearanceItemCaption.ForeColor = System.Drawing.Color.Firebrick
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.AppearanceItemCaption.Options.UseForeColor = True
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.Location = New System.Drawing.Point(0, 757)
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.MaxSize = New System.Drawing.Size(0, 41)
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.MinSize = New System.Drawing.Size(104, 41)
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.Name = "BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns"
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.Size = New System.Drawing.Size(829, 41)
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.Text = "Pozor - export/import eFaktúrového XML súboru nie je plnehodnotná ""eFaktúra""!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pre splnenie povinnosti eFaktúry zákon" &
    " požaduje jeho odosielanie a prijímanie cez ePoštára."
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.TextVisible = True
        '
        'layExportovatCislaKariet
        '
        Me.layExportovatCislaKariet.Control = Me.BCheckEditExportovatCislaKariet
        Me.layExportovatCislaKariet.CustomizationFormText = "Exportovať čísla kariet"
        Me.layExportovatCislaKariet.Location = New System.Drawing.Point(0, 442)
        Me.layExportovatCislaKariet.Name = "layExportovatCislaKariet"
        Me.layExportovatCislaKariet.Size = New System.Drawing.Size(230, 24)
        Me.layExportovatCislaKariet.Text = "Exportovať čísla kariet"
        Me.layExportovatCislaKariet.TextVisible = False
        '
        'layInformacnePolozky
        '
        Me.layInformacnePolozky.Control = Me.BRadioGroupInformacnePolozky
        Me.layInformacnePolozky.CustomizationFormText = "Informačné položky bez karty:"
        Me.layInformacnePolozky.Location = New System.Drawing.Point(0, 466)
        Me.layInformacnePolozky.MaxSize = New System.Drawing.Size(0, 48)
        Me.layInformacnePolozky.MinSize = New System.Drawing.Size(104, 48)
        Me.layInformacnePolozky.Name = "layInformacnePolozky"
        Me.layInformacnePolozky.Size = New System.Drawing.Size(829, 48)
        Me.layInformacnePolozky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layInformacnePolozky.Text = "Informačné položky bez karty:"
        Me.layInformacnePolozky.TextLocation = DevExpress.Utils.Locations.Top
        Me.layInformacnePolozky.TextSize = New System.Drawing.Size(140, 13)
        '
        'layExportDoXmlVkladatPdfDokladuAkoPrilohu
        '
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.Control = Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.CustomizationFormText = "Exportovať čísla kariet"
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.Location = New System.Drawing.Point(0, 370)
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.Name = "layExportDoXmlVkladatPdfDokladuAkoPrilohu"
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.Size = New System.Drawing.Size(414, 48)
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.Text = "Do exportovanej eFaktúry vkladať PDF dokladu ako prílohu"
        Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu.TextVisible = False
        '
        'BEmptySpaceItemExportVolitelnePoliaText
        '
        Me.BEmptySpaceItemExportVolitelnePoliaText.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BEmptySpaceItemExportVolitelnePoliaText.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemExportVolitelnePoliaText.Location = New System.Drawing.Point(0, 346)
        Me.BEmptySpaceItemExportVolitelnePoliaText.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItemExportVolitelnePoliaText.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItemExportVolitelnePoliaText.Name = "BEmptySpaceItemExportVolitelnePoliaText"
        Me.BEmptySpaceItemExportVolitelnePoliaText.Size = New System.Drawing.Size(829, 24)
        Me.BEmptySpaceItemExportVolitelnePoliaText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemExportVolitelnePoliaText.Text = "Voliteľné polia:"
        Me.BEmptySpaceItemExportVolitelnePoliaText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItemExportVolitelnePoliaText.TextVisible = True
        '
        'layExportovatDoXmlAjPrilohyDokladu
        '
        Me.layExportovatDoXmlAjPrilohyDokladu.Control = Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy
        Me.layExportovatDoXmlAjPrilohyDokladu.Location = New System.Drawing.Point(0, 418)
        Me.layExportovatDoXmlAjPrilohyDokladu.Name = "layExportovatDoXmlAjPrilohyDokladu"
        Me.layExportovatDoXmlAjPrilohyDokladu.Size = New System.Drawing.Size(829, 24)
        Me.layExportovatDoXmlAjPrilohyDokladu.Text = "Do exportovanej eFaktúry vkladať do príloh aj prílohy dokladu"
        Me.layExportovatDoXmlAjPrilohyDokladu.TextVisible = False
        '
        'layPdfFA
        '
        Me.layPdfFA.Control = Me.BLookUpEditPdfFA
        Me.layPdfFA.Location = New System.Drawing.Point(414, 370)
        Me.layPdfFA.Name = "layPdfFA"
        Me.layPdfFA.Size = New System.Drawing.Size(415, 24)
        Me.layPdfFA.Text = "Zostava pre FA vystavenú"
        Me.layPdfFA.TextSize = New System.Drawing.Size(140, 13)
        '
        'layPdfPreddavok
        '
        Me.layPdfPreddavok.Control = Me.BLookUpEditPdfPreddavok
        Me.layPdfPreddavok.Location = New System.Drawing.Point(414, 394)
        Me.layPdfPreddavok.Name = "layPdfPreddavok"
        Me.layPdfPreddavok.Size = New System.Drawing.Size(415, 24)
        Me.layPdfPreddavok.Text = "Zostava pre preddavkovú FA"
        Me.layPdfPreddavok.TextSize = New System.Drawing.Size(140, 13)
        '
        'layExportovatPodlaOznaceniaVyber
        '
        Me.layExportovatPodlaOznaceniaVyber.Control = Me.BCheckEditExportovatPodlaOznaceniaVyber
        Me.layExportovatPodlaOznaceniaVyber.Location = New System.Drawing.Point(0, 610)
        Me.layExportovatPodlaOznaceniaVyber.MaxSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaOznaceniaVyber.MinSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaOznaceniaVyber.Name = "layExportovatPodlaOznaceniaVyber"
        Me.layExportovatPodlaOznaceniaVyber.Size = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaOznaceniaVyber.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layExportovatPodlaOznaceniaVyber.Text = "Exportovať podľa označenia"
        Me.layExportovatPodlaOznaceniaVyber.TextVisible = False
        '
        'layExportovatPodlaDatumu
        '
        Me.layExportovatPodlaDatumu.Control = Me.BCheckEditExportovatPodlaDatumu
        Me.layExportovatPodlaDatumu.CustomizationFormText = "Exportovať podľa dátumu"
        Me.layExportovatPodlaDatumu.Location = New System.Drawing.Point(0, 634)
        Me.layExportovatPodlaDatumu.MaxSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaDatumu.MinSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaDatumu.Name = "layExportovatPodlaDatumu"
        Me.layExportovatPodlaDatumu.Size = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaDatumu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layExportovatPodlaDatumu.Text = "Exportovať podľa dátumu"
        Me.layExportovatPodlaDatumu.TextVisible = False
        '
        'layExportovatPodlaDatumuVystavenia
        '
        Me.layExportovatPodlaDatumuVystavenia.Control = Me.BCheckEditExportovatPodlaDatumuVystavenia
        Me.layExportovatPodlaDatumuVystavenia.CustomizationFormText = "Exportovať podľa dátumu vystavenia"
        Me.layExportovatPodlaDatumuVystavenia.Location = New System.Drawing.Point(0, 658)
        Me.layExportovatPodlaDatumuVystavenia.MaxSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaDatumuVystavenia.MinSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaDatumuVystavenia.Name = "layExportovatPodlaDatumuVystavenia"
        Me.layExportovatPodlaDatumuVystavenia.Size = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaDatumuVystavenia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layExportovatPodlaDatumuVystavenia.Text = "Exportovať podľa dátumu vystavenia"
        Me.layExportovatPodlaDatumuVystavenia.TextVisible = False
        '
        'layExportovatPodlaCisla
        '
        Me.layExportovatPodlaCisla.Control = Me.BCheckEditExportovatPodlaCisla
        Me.layExportovatPodlaCisla.CustomizationFormText = "Exportovať podľa čísla"
        Me.layExportovatPodlaCisla.Location = New System.Drawing.Point(0, 682)
        Me.layExportovatPodlaCisla.MaxSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaCisla.MinSize = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaCisla.Name = "layExportovatPodlaCisla"
        Me.layExportovatPodlaCisla.Size = New System.Drawing.Size(24, 24)
        Me.layExportovatPodlaCisla.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layExportovatPodlaCisla.Text = "Exportovať podľa čísla"
        Me.layExportovatPodlaCisla.TextVisible = False
        '
        'layExportovatDnesneDokl
        '
        Me.layExportovatDnesneDokl.Control = Me.BCheckEditExportovatDnesneDoklady
        Me.layExportovatDnesneDokl.Location = New System.Drawing.Point(0, 562)
        Me.layExportovatDnesneDokl.Name = "layExportovatDnesneDokl"
        Me.layExportovatDnesneDokl.Size = New System.Drawing.Size(829, 24)
        Me.layExportovatDnesneDokl.Text = "Odosielať dnešné doklady"
        Me.layExportovatDnesneDokl.TextVisible = False
        '
        'layExportovatVcerajsieDokl
        '
        Me.layExportovatVcerajsieDokl.Control = Me.BCheckEditExportovatVcerajsieDokl
        Me.layExportovatVcerajsieDokl.Location = New System.Drawing.Point(0, 586)
        Me.layExportovatVcerajsieDokl.Name = "layExportovatVcerajsieDokl"
        Me.layExportovatVcerajsieDokl.Size = New System.Drawing.Size(829, 24)
        Me.layExportovatVcerajsieDokl.Text = "Odosielať včerajšie doklady"
        Me.layExportovatVcerajsieDokl.TextVisible = False
        '
        'layKartyHladatPodlaCislaKartyPartnera
        '
        Me.layKartyHladatPodlaCislaKartyPartnera.Control = Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera
        Me.layKartyHladatPodlaCislaKartyPartnera.CustomizationFormText = "Karty na položky hľadať podľa čísla karty partnera"
        Me.layKartyHladatPodlaCislaKartyPartnera.Location = New System.Drawing.Point(398, 120)
        Me.layKartyHladatPodlaCislaKartyPartnera.Name = "layKartyHladatPodlaCislaKartyPartnera"
        Me.layKartyHladatPodlaCislaKartyPartnera.Size = New System.Drawing.Size(431, 24)
        Me.layKartyHladatPodlaCislaKartyPartnera.Text = "Karty na položky hľadať podľa čísla karty partnera"
        Me.layKartyHladatPodlaCislaKartyPartnera.TextVisible = False
        '
        'eFakturaDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(849, 844)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.IconOptions.Image = My.Resources.Resources.Peppol_Logo_16x16
        Me.Name = "eFakturaDialog"
        Me.Text = "eFaktúra"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditExportovatVcerajsieDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatDnesneDoklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatPodlaOznaceniaVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovanemuXmlDatDoPrilohEcosunDokladPrilohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhOperacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportTypDoklPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportUpravitSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditExportOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportPolNazovPodlaXml.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeexportovatUzVyexportovane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditExportCisloDokladuDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditExportCisloDokladuOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumVystaveniaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumVystaveniaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumVystaveniaOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumVystaveniaOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportovatDoSkladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportTypDokladuFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPdfFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPdfPreddavok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportZakladatKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportZakladatOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditExportPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportTypDokladuPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportPrepisatDatumVystaveniaNaDnesny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportTypDoklFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditImportVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatCislaKariet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupInformacnePolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInformacnePolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatPodlaDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatPodlaDatumuVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatPodlaCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemOddelovacImportuExportu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDragAndDropImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDragAndDropExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemExportVyplnovacMiesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriecinokImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriecinokExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClearImportFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClearExportFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportZakladatKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportZakladatOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportTypDokladuFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportovatDoSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportDefaultKartaPreNenajdeneKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDatumVystaveniaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDatumVystaveniaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportCisloDokladuOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportCisloDokladuDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportNeexportovatUzExportovane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportPolNazovPodlaXml, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportPodlaOznacenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemImportText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemExportText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemExportSposobVyberuText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportTypDokladuPDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportPrepisatDatumVysteveniaNaDnesny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportTypDoklFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportTypDoklPDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportUpravitSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemVedlaVolitenychPoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemVedlaSpustitImportAZrusitBtns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDruhOperacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatCislaKariet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDoXmlVkladatPdfDokladuAkoPrilohu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemExportVolitelnePoliaText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatDoXmlAjPrilohyDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPdfFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPdfPreddavok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatPodlaOznaceniaVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatPodlaDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatPodlaDatumuVystavenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatPodlaCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatDnesneDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatVcerajsieDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKartyHladatPodlaCislaKartyPartnera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
