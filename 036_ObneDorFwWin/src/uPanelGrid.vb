' Holds the state of a grid panel that derives from bPanelData and implements IPanelRozlozenia,
' IPanelStlpce and IBarColorController. That state covers XPO query objects, toolbar and popup
' items wired through WithEvents, many public Boolean switches, report dictionaries and the events
' the panel can raise. The class is partial and marked designer-generated, so every field here is
' shared by all parts of the class, and no method is declared in this part. Field initializers run
' in declaration order while an instance is built, which matters for the Data field. Fields
' without an initializer start at their type's default: False, 0 or Nothing.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base.Extension
Imports TeltaVia
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting.Drawing
Imports ObneDor.Fw.Data
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.LookAndFeel
Imports System.ComponentModel
Imports DevExpress.Printing.ExportHelpers
Imports DevExpress.Utils.Filtering
Imports DevExpress.Utils.Filtering.Internal
Imports System.Runtime.CompilerServices
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Popup
Imports System.Linq.Expressions
Imports DevExpress.Printing
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce
    Implements IBarColorController

    ''' <summary>
    ''' Untyped IQueryable, so element-specific LINQ operators need a cast or a typed query before
    ''' use.
    ''' </summary>
    Private XpQuery As IQueryable
    Public QueryHelper As ObneDor.Fw.Data.QueryHelper
    ''' <summary>
    ''' An IContainer disposes the components added to it when it is itself disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new instance moves every Handles-bound
    ''' handler to that instance, and assigning Nothing detaches them.
    ''' </summary>
    Public WithEvents RepositoryItemTextEditRok As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents BarStaticItemNadpis As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItemOpravaZleSumovanychStlpcov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnServisneNastrojeOtvoritAZatvoritZaznamy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSamostatnaIkonaKopia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuIkonaKopia As bPopupMenu
    Friend WithEvents BarButtonItemGenerovatSqlWhere As DevExpress.XtraBars.BarButtonItem

    Private sw As System.Diagnostics.Stopwatch
    Public FixCriteria As CriteriaOperator
    Public VyberPreImportDL As Boolean
    Private _gridID As String
    Private GridViewFocus As Boolean
    Private _rokVisible As Boolean
    Private SortingRiadokIndex As Integer
    Private _schovavatTooBar As Boolean
    ''' <summary>
    ''' Starts as Nothing, so code reading it must assign a dictionary first or check for Nothing.
    ''' </summary>
    Private _dictionaryOfEditableColumns As Dictionary(Of String, List(Of String))
    Private RelacnyObjektType As System.Type
    Private RelacnyObjektMember As String
    Private RelacnyObjektParent As String
    Private RelacnyVyberMulti As Boolean
    Private repositoryItemHyperLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Private PomObj As OdkladaciObjektPohlad
    Private HodnotaViditelnosti As Integer
    Private _Uow As UnitOfWorkSun
    Public VyberPreImportDokl As Boolean
    Public GetLinkObjectForPlainProperty As Boolean
    Private _nahradnyTypPreTlacak As String
    Public JeCiselnik As Boolean
    Public BezBarov As Boolean
    Public NerobInsert As Boolean
    Public defVolbaTlacak As Integer
    Public CheckBoxRowSelect As Boolean
    Public VymazDisabled As Boolean
    Public VymazAkOpravaDisabled As Boolean
    Public OpravaDisabled As Boolean
    Public PozeranieDisabled As Boolean
    Public NacitaneFocusedRowGuid As Guid
    Public NacitanyPrvyRiadokIndex As Integer
    Public NovyDisabled As Boolean
    Public MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Public TypLayout As String
    Public SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Public SplitterPosition As Integer
    Public GridColumnVersion As String
    ''' <summary>
    ''' Created with the instance, so it is never Nothing right after construction. The same holds
    ''' for Data, ChildPanels and FormatConditionsList.
    ''' </summary>
    Public ToolbarVyberPrvky As New List(Of ToolbarHelper)
    Public PrvyKratNacitavamRozlozenie As Boolean
    Public XmlNastavenieFileName As String
    Public VybranyObject As XPObjectObneDor
    Public VybranyObjectMulti As XPCollectionSun
    Public ColSpecialnePreTlac As XPCollectionSunDisplay
    ''' <summary>
    ''' Initializers run after the base constructor and in declaration order. When uPanelGridData
    ''' receives Me, the fields declared below this one are still unset: ChildPanels and
    ''' FormatConditionsList are Nothing and RobLogikuprechadzamGrid is still False.
    ''' </summary>
    Public Data As New uPanelGridData(Me)
    Public Rezim As ePanelRezim
    Public EditForm As System.Type
    Public AktualnyDrop As DropType
    Public DropData As Object
    Public oPomocnyObjekt As Object
    Public ParentObject As XPObjectObneDor
    Public DetailMember As String
    Public detailFilter As CriteriaOperator
    Public AktualnyRiadok As Object
    Public ChildPanels As New List(Of bPanelData)
    Friend SetGridStyles As Boolean
    Public ZakazEdit As Boolean
    Public AnotherAddEditHandler As Boolean
    Public VypniEdit As Boolean
    Public PanelLoaded As Boolean
    Public LayoutNacitany As Boolean
    Public UkladatBarLayout As Boolean
    Public LenPrehlad As Boolean
    ''' <summary>
    ''' None of the four report dictionaries has an initializer, so each is Nothing until it is
    ''' assigned.
    ''' </summary>
    Public CommonPrintReports As Dictionary(Of String, ObjektTlace)
    Public PrintReports As Dictionary(Of String, ObjektTlace)
    Public CommonSNAPReports As Dictionary(Of String, ObjektTlace)
    Public SnapReports As Dictionary(Of String, ObjektTlace)
    Public MaVXkovyStlpce As VXOznacAttribute.TypOznacovaniaVX
    Public FiltrovatSkoncenePP As Boolean
    Public PocetMesPreFiltrovaniePP As Integer
    Public oFwObrazkovyHelper As FwObrazkovyHelper
    Public VypniObrazkyNaStlpcoch As Boolean
    Public PribalitAjPrilohyKariet As Boolean
    Private _dC_Postfix As String
    Private jeChildpanel As Boolean
    ''' <summary>
    ''' Stays Nothing until a timer is created. The constant below is a compile-time value in
    ''' milliseconds, as a WinForms Timer interval expects.
    ''' </summary>
    Private RefreshTimer As System.Windows.Forms.Timer
    Private Const RefreshTimerInterval As Integer = 250
    Public FormatConditionsList As New List(Of bStyleFormatConditionStatic)
    Public oSunMapaGridHelper As SunMapaGridHelper
    Public ChildpanelOznacovanieVX As Boolean
    Private _dataSource As Object
    Private _AktivnyRowGriduOID As Guid
    Private _GridStatusBar As Integer
    Private _useQuickSearch As Boolean
    Private _loadFilterButtonRect As System.Drawing.Rectangle
    ''' <summary>
    ''' The only Boolean field here with a True default. Every other flag starts False.
    ''' </summary>
    Public RobLogikuprechadzamGrid As Boolean = True
    Private BolRefreshPodlaTimera As Boolean
    Public ZobrazovatHyperlinky As Boolean
    Private linkform As _frmEditDetail
    Public downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
    Public KategorieType As System.Type
    Private BolOtvorenyLink As Boolean
    Private prebiehaRefreshPocasKontrolyPohladu As Boolean
    Private VfpFind As Boolean
    Private FocusedObjectBeforeFind As XPObjectObneDor
    Private F12 As Boolean
    Public WordWrapStlpce As Boolean
    Public ObjektKategorieHelper As ObjektKategorieBase
    Public NechcemOznacX As Boolean
    Public itemLink As DevExpress.XtraBars.BarItemLink
    Public ConnectedDataSource As Boolean
    Public ForceConnectPanelDataSource As Boolean
    Public ActiveFixFilterPrehlad As String
    Private _BorderWidth As Integer
    Public JeTreeView As Boolean
    ''' <summary>
    ''' As a Color structure it starts as Color.Empty, whose IsEmpty is True, until a color is
    ''' assigned.
    ''' </summary>
    Private _barBackgroundColor As System.Drawing.Color
    Private _StlpcePostFixPivot As String
    Private _StlpcePostFix As String
    Private BatchUpdateInProgress As Boolean


#Region "Eventy"


    ''' <summary>
    ''' VB's RaiseEvent does nothing when no handler is attached to an event, so raising any of
    ''' these events needs no null check.
    ''' </summary>
    Public Event SelektovanieGrid As SelektovanieGridEventHandler
    Public Event FocusedRowChanged As FocusedRowChangedEventHandler
    Public Event AsyncHotovo As AsyncHotovoEventHandler
    Public Event PoInitPanelu As PoInitPaneluEventHandler
    Public Event NastavPivotPolia As NastavPivotPoliaEventHandler
    Public Event ZmenaGriduZEditFormu As ZmenaGriduZEditFormuEventHandler
    Public Event GridRowCountChanged As GridRowCountChangedEventHandler
    Public Event RefreshChildData As RefreshChildDataEventHandler
    Public Event RefreshDataFromParent As RefreshDataFromParentEventHandler
    Public Event OnNastavFilterPracPomerov As OnNastavFilterPracPomerovEventHandler


#Region "PredEditFormShow"
    Public Event PredEditFormShow As PredEditFormShowEventHandler
#End Region

#Region "PredEditFormCreate"
    Public Event PredEditFormCreate As PredEditFormCreateEventHandler
#End Region

#Region "PredEditFormCreateZLinku"
    Public Event PredEditFormCreateZLinku As PredEditFormCreateZLinkuEventHandler

#End Region

#Region "PredEditForm"
    Public Event PredEditForm As PredEditFormEventHandler
#End Region


#Region "BeforeDelete"
    ''' <summary>
    ''' Two separate events are declared, so a handler attached to one is not called when the other
    ''' is raised.
    ''' </summary>
    Public Event BeforeDelete As BeforeDeleteEventHandler

    Public Event BeforeDeleteSelection As BeforeDeleteSelectionEventHandler
#End Region

    Public Event AfterSetRowPosition As AfterSetRowPositionEventHandler

#End Region


#Region "Property"

    Public DropIdentityMap As Boolean
    Public NemenitSelection As Boolean
    Public NerobCommitPriDelete As Boolean


    ''' <summary>
    ''' Protected, so derived classes can read and replace it. Its elements are untyped and need a
    ''' cast.
    ''' </summary>
    Protected FocusedDataObjects As ArrayList

    ''' <summary>
    ''' Both tooltips on this line, and both title items on the next, are created with the instance.
    ''' This gives the criteria and the fixed-criteria tooltips separate objects that are never
    ''' Nothing at start.
    ''' </summary>
    Private SuperToolTipCriteria As New SuperToolTip, SuperToolTipFixCriteria As New SuperToolTip
    Private ToolTipTitleItemCriteria As New ToolTipTitleItem, ToolTipTitleItemFixCriteria As New ToolTipTitleItem

    Private _formatMnozstva As String
    Private _formatPredajCeny As String
    Private _formatNakupCeny As String
    Public ZablokujRightClickMenuNaRiadkoch As Boolean
    Public ZablokujRightClickMenuNaHlavicke As Boolean
    ''' <summary>
    ''' A Tuple cannot be changed after creation, so altering either value means assigning a new
    ''' tuple. The field starts as (False, ""): the type name goes into the column file's name.
    ''' </summary>
    Public NedavajTypObjektuDoNazvuDCSuboru As Tuple(Of Boolean, String) = Tuple.Create(False, "")
    ''' <summary>
    ''' Starts False, like the other flags in this group that have no initializer.
    ''' </summary>
    Public NerobSelectedRow As Boolean
    Private UzBolVymazCommit As Boolean
    Public NechcemEditEnter As Boolean
    Public NechcemNovyDvojklik As Boolean
    Public NieBaseGridDvojklik As Boolean
    ''' <summary>
    ''' Declared without an initializer, so it is Nothing until an ImageList is assigned.
    ''' </summary>
    Public ColumnImageList As ImageList

#End Region

End Class
