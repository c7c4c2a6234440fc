' Holds the designer-generated half of a DevExpress-based form, deriving from bXtraFormEcoSun,
' together with the state fields that the rest of the partial class reads and writes. It overrides
' Dispose to release the designer's component container and then the base form. It declares
' WithEvents fields for the bar buttons, popup menus, date and image-combo editors and layout
' items. It also declares public fields and properties that other code can set before or during
' the form's use. None of these members is initialized here, so each starts as Nothing, 0, False
' or the default Date.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraMap
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList
Imports FinstatApi
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.eProjektu
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Ekd
Imports ObneDor.EcoSun.Win.TlacakNodeNapln
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakForm
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from a finalizer, so managed components are released only
        ' on an explicit Dispose; the Nothing check covers a form whose designer created no
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always frees its own handles, even when components
        ' was Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to these controls;
    ''' assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents LayoutControlItemVyber As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemExport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemPridajNovyVlastny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDelVlastny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupExport As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonExpPdF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonExpWord As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonExpXls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPosielanieExportu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonNastaveniaExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemClasicDesigner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRibbonDesigner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuDesigner As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BDateEditDatumTlace As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BImageComboBoxEditEnumDatumuTlace As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemEnumDatumuTlace As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatumTlace As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Public fields are readable and writable by any code holding the form, so the counters and
    ''' flags below act as state shared with callers.
    ''' </summary>
    Public oNodeHelper As TlacakNodeHelper
    Public OblubeneHelper As TlacakOblubeneHelper
	Public PoslednePouzitePocasBehuSpolocne As Integer
	Public PoslednePouzitePocasBehuGridove As Integer
	Public PoslednePouzitePocasBehuOblubene As Integer
	''' <summary>
	''' Unlike the neighbouring fields, these are auto-implemented properties, so they can be
	''' reached through property reflection and data binding.
	''' </summary>
	Public Property typStuba As Integer
	Public Property SelectedDataSource As Object
	Public EditCollectionParametreReport As ObneDor.Fw.Data.XPCollectionSunDisplay
    Public objtParametreReport As tParametreReport
    Public VlastnyUow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Class-level Dim is Private in Visual Basic, so this and the other Dim fields are visible
    ''' only inside this partial class.
    ''' </summary>
    Dim textVlastne As String
	Public oTlacakObjekt As TlacakObjekt
	Public NeprepinajNic As Boolean
	Public ZmenaModulov As Boolean
	Public AktualneParametreZgridu As TlacakBase
    Public AktualnePomocneParametre As TlacakBase
	Public AktualneParametreTlace As TlacakEcoSunParam
	Public AktualneParametreTlaceLay As DevExpress.XtraLayout.LayoutControlItem
	Public AktualneParametreZGriduLay As DevExpress.XtraLayout.LayoutControlItem
    Public AktualneParametre As TlacakBase
    Public AktualneParametreLay As DevExpress.XtraLayout.LayoutControlItem
    Public oParamPreTlacak As paramPreTlacak
	Public NastaveniePoStarteSpolocne As Integer
    Public NastaveniePoStarteGridove As Integer
	Public NastaveniePoStarteOblubene As Integer

	Public oTypExportuRpt As TypExportuRpt
    Public DatumZistovaniaStavu As Date

	''' <summary>
	''' With no access modifier this property is Public by default, and typed Object, so any value
	''' can be assigned to it.
	''' </summary>
	Property EditObject As Object

	' Pre vytvorenie PopupMenu v TreeList
	Private NodePopup As DevExpress.XtraTreeList.Nodes.TreeListNode
    Private nechcemOblubene As Boolean

	Private UzJeShown As Boolean

	Public NeotvaratExportTlace As Boolean
    Public PribalitAjPrilohyKariet As Boolean
	Public NechcemGroupVsetky As Boolean

	Private _CestaMemo As String

	Public pTlacakParametreEcoSun As TlacakParametreEcoSun

	Private saveCursor As Cursor

	Dim LAke As TlacakTreeItem

    Dim lbTreeListSimpleParametre As bTreeListSimpleParametre
	Dim SelectPage As DevExpress.XtraTab.XtraTabPage

	Public MaVXkovyStlpce As VXOznacAttribute.TypOznacovaniaVX
	Public Prezerac As Boolean
	Public PovodnaNavigacia As Integer

	''' <summary>
	''' Declares two Private Boolean fields in one statement; both start False.
	''' </summary>
	Dim UzPrepolSpolocne As Boolean, UzPrepolAktualne As Boolean
	Public AktivnyTypParametrov As eGroupNastavenieTlace
	Public UzPrepolOblubene As Boolean

	Public UkonciLenTak As Boolean
End Class
