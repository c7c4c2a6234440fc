' Declares the designer-managed fields and the per-instance state of a grid panel derived from
' uPanelGrid: toolbar bar items wired for event handling, a search-lookup editor for the toolbar,
' and private fields holding a type, a related panel, a selected identifier, a list of warehouses
' and a grid column.
Imports System
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.NmvsApiClient
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGridKarta
   Inherits ObneDor.Fw.Win.uPanelGrid

    'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer



   ''' <summary>
   ''' WithEvents lets methods with Handles clauses bind to these items' events.
   ''' </summary>
   Friend WithEvents BarOrganizacie As DevExpress.XtraBars.Bar
   Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
   Friend WithEvents BarEditItemOrganizacie As DevExpress.XtraBars.BarEditItem
   Friend WithEvents RepositoryItemSearchLookUpEditOrganizacie As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
   ''' <summary>
   ''' The search lookup editor shows its dropdown rows through this GridView.
   ''' </summary>
   Friend WithEvents RepositoryItemSearchLookUpEditViewOrganizacie As DevExpress.XtraGrid.Views.Grid.GridView
   Friend WithEvents BarButtonItemHistoriaCien As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemHromadnePrecenenieCenovejHladiny2 As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemPrepocetPozicie As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemTlacHmotnostQR As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemVyraditZWebovehoObchodu As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemKartyRozdielPocStav As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemHromOdstanenieObr As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarSubItemExport As DevExpress.XtraBars.BarSubItem
   Friend WithEvents btnExportRalvevio As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemAktualizovaStlpceZKatalogu As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemRemotFullV2 As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents BarButtonItemRemoteFullV3 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level makes this field Private.
    ''' </summary>
    Dim EditFormOriginal As Type

   ''' <summary>
   ''' Typed as this same class, so one panel can hold a reference to another panel of its own kind.
   ''' </summary>
   Private ChildUPanelGridKarta As uPanelGridKarta


   ''' <summary>
   ''' Friend limits this constant to the declaring assembly.
   ''' </summary>
   Friend Const GUID_VSETKY As String = "596e38f6-d9d4-442e-84d7-98a331708606"

   Private RezimPredaja As Boolean

   ''' <summary>
   ''' It holds Guid.Empty until it is first assigned.
   ''' </summary>
   Private PoslednaVybrataKarta As System.Guid
   Public Charakter As eCharakterKarty



   Public VyberTypVariantov As VyberVariantovToolbarHelper

   ''' <summary>
   ''' RaiseEvent does nothing when no handler is attached.
   ''' </summary>
   Public Event ZmenaSkladu As ZmenaSkladuEventHandler
   ''' <summary>
   ''' It stays Nothing until a list is assigned.
   ''' </summary>
   Private _ZoznamSkladov As List(Of ListSklad)

   Private _lParametrePreCeny As CenyNaKarte

   ''' <summary>
   ''' It is not declared WithEvents, so no Handles clause can bind to this column.
   ''' </summary>
   Private StlpecRucneZadaneMnozstvo As DevExpress.XtraGrid.Columns.GridColumn


End Class
End Namespace
