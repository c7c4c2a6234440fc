' Designer-marked partial class for a grid panel based on uPanelGrid: it declares the panel's
' toolbar buttons, header items and check-box editor, plus several public and private state
' fields, and defines no logic or call order of its own.
#Region "Imports"
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu

#End Region
Namespace EcoSun.Win.Fenrevel
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each item is declared WithEvents, so any Handles clause on these names stays bound to
    ''' whatever instance the field holds, and assigning a new object moves those handlers to it.
    ''' </summary>
    Friend WithEvents BarButtonItemExportXmlIsDOC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEdiTXT10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportXnlOrionDLbaliky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportVelvafen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemXmlTalterix As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPriradenieSSCCNaDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportEdiTxt11SsccKody As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem shows an editor inside the bar and keeps its current value in EditValue;
    ''' RepositoryItemCheckEdit1 below is a check-box editor definition of the kind such an item
    ''' uses.
    ''' </summary>
    Friend WithEvents BarEditItemVsetkyDL As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonItemZaslanieFakturPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontroloaPDFNaBASE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravaFakturBaz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadneOdoslanieFakturEmailom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKrosOmegaT00TXTsadzby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarHeaderItemEcoSunOnline As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemImportFVEcoSunOnline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslatEfaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportObrarelVp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVytvoritEfakturaXml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportovatEfakturaXmlDoVystavenych As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemEFaktura As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents btnEFakturaDemoRegistrujPartnera As DevExpress.XtraBars.BarButtonItem

#Region "Declarations"

    ''' <summary>
    ''' Public and not initialised here, so it stays Nothing until the class or a caller assigns it.
    ''' </summary>
    Public FaSkl As eFaSkl

    Dim EditDokladMinRok As tDokladVE 'pre stornovanie za roky predchadzajuci aktualnemu roku

#End Region

#Region " Bstate"

#End Region

#Region "Zoznam Faktur cez Zoznamy"

    ''' <summary>
    ''' Private String that stays Nothing until assigned, so code reading it must allow for that.
    ''' </summary>
    Dim zoznamFA As String

#End Region

#Region "EF Export"

    ''' <summary>
    ''' Boolean fields start False in VB, so this flag reads False until something sets it True.
    ''' </summary>
    Public jeEditFormPreNovyObjektOtvorenyPrvyKrat As Boolean

#End Region

#Region "Rozvoz"

    ''' <summary>
    ''' Both public fields start as Nothing, and code outside the class can read or replace them at
    ''' any time.
    ''' </summary>
    Public AktualnyDokladRozvozu As String
    Public styleConditionRozvozu As bStyleFormatConditionStatic

#End Region

End Class
End Namespace
