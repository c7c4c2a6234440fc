Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPdfViewer
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Class uPanelGrid
	Inherits bPanelData
	Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

	Public WithEvents BarButtonItemPrezeranie As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarCheckSelectionColumn As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonSendCRMkom As DevExpress.XtraBars.BarButtonItem
	Public WithEvents BarCheckItemQuickSearch As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents BarButtonItemRawZaznam As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemRawTable As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemFilterAktualStlpec As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarHeaderItem4 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarSubItemOpravnenia As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemSystem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemSqlSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemHladanie As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryItemTextEditHladanie As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
	Friend WithEvents BBarAndDockingController1 As ObneDor.Fw.Win.bBarAndDockingController
	Friend WithEvents BarNadpis As DevExpress.XtraBars.Bar
	Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemResetFarby As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemMenuPruh As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarEditItemFarbaPruhu As DevExpress.XtraBars.BarEditItem
	Friend WithEvents RepositoryItemColorPickEditPruh As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
	Friend WithEvents BarButtonItemObnovitFarbu As DevExpress.XtraBars.BarButtonItem
	Public WithEvents BarButtonItemMenu As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarHeaderItem5 As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarHeaderItem6 As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarHeaderItem7 As DevExpress.XtraBars.BarHeaderItem
	Friend WithEvents BarButtonItemBackspace As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonZavriOkno As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemZavrietOkna As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSubItemServisneNastroje As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemGridPropSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZrusitFilter As DevExpress.XtraBars.BarButtonItem
	Public WithEvents BarButtonItemZamknutDoklad As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemOdomknutDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemExportDoSuboru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemImportZoSuboru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrehladVymazanychZaznamov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExecuteSqlQuery As DevExpress.XtraBars.BarButtonItem
End Class
