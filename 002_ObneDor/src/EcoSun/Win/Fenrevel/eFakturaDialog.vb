Option Strict On

Imports System.Collections.Generic
Imports System.ComponentModel.DataAnnotations
Imports System.IO.Compression
Imports System.Xml
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraDialogs
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary> eFaktura dialog pre import/export aj pdf
''' 2022-06-10 eDok 1505. ak nie je v MridkaPuSystemovePolnozky polozka PuKartaId, tak vytvor ju
''' <para>2022-09-06 eDok 1580. pridany check edit Export do XML: Vkladat PDF Dokladu ako Prilohu (pokial pre doklad existuje PDF Priloha)</para>
''' <para> 2022-10-18 eDok 1587. zmena atributu pri volani pVygenerovat3XmlSUdajmiOSubjektoch na pre Client</para>
''' <para>2022-12-15 eDok 1622.
''' Podpora pre Priloha->Data (ak je nastavena, tak do XML ju iba vlozim, bez aktualizacie polozky a naslednej konverzie na byty)</para>
''' <para>2022-12-20 eDok 1629. Vo funkcii pExportDatDoPrilohEcosunDokladPrilohy prerobena logika vytvorovania html a vkladania jeho sprav,
''' do Priloha->Sprava.
''' Do Dok. >Priloha > Data vlozime stlpec ako potvrdenie ze export bol uz vykonany (do buduceho elektronickeho fakturovania budu opakovane
''' znova exportovane vsetky veci v aj s html)</para>
''' <para>2023-02-27 eDok 1684. doplnene Systemove ciselniky "Odoslane zo skladka" a "Odoslane zo skladka"_
''' pre importy faktur (4), vratok (5) a ziadok (8). Ak je Uskovnictvo aj Sklady povolene.</para>
''' <para>2023-06-09 eDok 1788. Pri pVytvorXmlFakturaInvoice - zmeny pre import (SQL strana)</para>
''' <para>2023-06-09 eDok 1817_je v podstate dokoncena uz (treba aj pre VEUpomienkaDoc doplnit DokladId)"Doklad Err"
''' pri exporte do XML vkladat do Dok.Manual.xml polozku DokladId alias zCisla_PismenoDruheCislovaciehoKruhu_Cislo</para>
''' <para>2023-11-10 eDok 2151. Import dokladov - UOM; rezim Vyber: doplnenie Idcka jednotiek alias unconfirmed</para>
''' <para>2023-11-12 eDok 2178. Export do XML: pri zaskrtnutom Preplpisat datum vystvenia na dnesny bude pri FA/PDF 
''' Doklad.Manual.xml v Doklad_X.invoice.xml Datum splatnosti prepocitane tak, aby sedeli pocty dni oproti Datum.vystavenia</para>
''' <para>2023-12-11 eDok 2271. eFakturácia - Export; ak exportujeme vsetky faktury a je vypnuta vlastnost
''' Export.Volitelna.PDF (tj. nechceme pdf prilupku), tak nevkladat do Doklad.Manual.xml
''' polozku Uri (jej hodnota je cesta k PDF súboru)</para>
''' <para>2024-04-02 eDok 1898. Praca nad programom vo vetve ECD-1898_eFaktura_Rovnaky_nazov_tovaru_pri_rozne_sadzbe_DPH
''' Umoznenie pri exporte pouzit zoznam moznych nazvov tovaru/sluzby podla sadzby DPH</para>
''' <para>2024-05-06 eDok 2835 Pri porovnavani sadzieb DPH pouzivat pomocnu funkciu pEqualsDph</para>
''' <para>2024-06-06 eDok 2330. Export v eFaktura a export eHotovost GPC</para>
''' <para>2024-10-15 eDok 2908. Export eFaktury - preskocenie: odriadkovanie a odsadzovanie; a teda aj aktualizacia prilohy dokladu preskakuju</para>
''' <para>2024-10-15 eDok 2948 oprava pre vykon pre doklady: aby sa zbytocne nevolal User.MP ani Pu ak nie je nicim naviazaneho.</para>
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class eFakturaDialog
Inherits bXtraForm

    ''' <summary>
    ''' Holds the non-visual components that the designer creates for this form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every field declared WithEvents is a property behind the scenes. Assigning a new control to
    ''' one of these fields detaches the Handles-clause handlers from the old instance and attaches
    ''' them to the new one. Replacing a control here therefore also moves its event wiring.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents BSimpleButtonImportExport As bSimpleButton
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BLayoutControlItemImport As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As bLayoutControlItem
    Friend WithEvents BLabelDragAndDropImport As bLabel
    Friend WithEvents layDragAndDropImport As bLayoutControlItem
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
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCheckEditImportZakladatKarty As bCheckEdit
    Friend WithEvents BCheckEditImportZakladatOrganizacie As bCheckEdit
    Friend WithEvents layImportZakladatKarty As bLayoutControlItem
    Friend WithEvents layImportZakladatOrganizacie As bLayoutControlItem
    Friend WithEvents BLookUpEditImportTypDokladuFA As bLookUpEdit
    Friend WithEvents BLookUpEditPdfFA As bLookUpEdit
    Friend WithEvents BLookUpEditPdfPreddavok As bLookUpEdit
    Friend WithEvents BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde As bLookUpEdit
    Friend WithEvents layImportTypDokladuFA As bLayoutControlItem
    Friend WithEvents layImportDefaultKartaPreNenajdeneKarty As bLayoutControlItem
    Friend WithEvents BLookUpEditImportovatDoSkladu As bLookUpEdit
    Friend WithEvents layImportovatDoSkladu As bLayoutControlItem
    Friend WithEvents BCalcEditExportCisloDokladuDo As bCalcEdit
    Friend WithEvents BCalcEditExportCisloDokladuOd As bCalcEdit
    Friend WithEvents BDateEditExportDatumDo As bDateEdit
    Friend WithEvents BDateEditExportDatumOd As bDateEdit
    Friend WithEvents BDateEditExportDatumVystaveniaDo As bDateEdit
    Friend WithEvents BDateEditExportDatumVystaveniaOd As bDateEdit
    Friend WithEvents layExportDatumOd As bLayoutControlItem
    Friend WithEvents layExportDatumDo As bLayoutControlItem
    Friend WithEvents layExportDatumVystaveniaOd As bLayoutControlItem
    Friend WithEvents layExportDatumVystaveniaDo As bLayoutControlItem
    Friend WithEvents layExportCisloDokladuOd As bLayoutControlItem
    Friend WithEvents layExportCisloDokladuDo As bLayoutControlItem
    Friend WithEvents BCheckEditNeexportovatUzVyexportovane As bCheckEdit
    Friend WithEvents layExportNeexportovatUzExportovane As bLayoutControlItem
    Friend WithEvents BCheckEditImportPolNazovPodlaXml As bCheckEdit
    Friend WithEvents layImportPolNazovPodlaXml As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditExportOznacenie As bImageComboBoxEdit
    Friend WithEvents layExportPodlaOznacenia As bLayoutControlItem
    Friend WithEvents BEmptySpaceItemExport As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemImportText As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemExportText As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemExportSposobVyberuText As bEmptySpaceItem
    Friend WithEvents BLookUpEditImportTypDokladuPDF As bLookUpEdit
    Friend WithEvents layImportTypDokladuPDF As bLayoutControlItem
    Friend WithEvents BCheckEditExportPrepisatDatumVystaveniaNaDnesny As bCheckEdit

    ''' <summary>
    ''' A Private Const is fixed at compile time and visible only inside this class, so changing its
    ''' text changes every use in this class at once.
    ''' </summary>
    Private Const ManualXmlDocumentIdPrefix As String = "MANUAL-XML:"
    'Z Formu.Context pol
    Private _ADE As AplikaciaDataEcosun

    Private _Uow As UnitOfWorkEcoSun
    Private _PanelGrid As uPanelGrid
    Private _StartDruhOperacie As eEFakturaDruhOperacie

    ''' <summary>
    ''' The named tuple elements need System.ValueTuple, which .NET Framework 4.6.2 gets from a
    ''' package reference rather than from the framework. The names FileName and XmlData exist only
    ''' at compile time, so reflection and serialization see Item1 and Item2. XmlData is held as a
    ''' String, so each listed file's content stays in memory for as long as the list does.
    ''' </summary>
    Private _ZoznamSuborovPreImport As List(Of (FileName As String, XmlData As String))
    Private _ZoznamSuborovPreExport As List(Of String)

End Class
End Namespace
