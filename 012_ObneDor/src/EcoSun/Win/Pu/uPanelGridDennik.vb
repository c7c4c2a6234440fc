' Declares the designer-side half of a grid panel that inherits from uPanelGrid. It holds the
' toolbar buttons, the bar editors backed by checked combo boxes, and the behavior manager the
' panel works with. It also holds public state that other code fills in: an account, an HS value,
' a grid caption, a UI-refresh callback and filter helper objects. Private criteria, batch and
' mode fields keep the panel's filtering state. The constructor builds the components, and Dispose
' releases the component container before the base class cleans up.
Imports DevExpress.XtraGrid.Images
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data.Asset
Imports ObneDor.EcoSun.Data.tDennikDoklad
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Namespace EcoSun.Win.Pu

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class uPanelGridDennik
        Inherits ObneDor.Fw.Win.uPanelGrid

        'UserControl overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Components are released only on an explicit dispose, and only if the container was
            ' created, so a finalizer call or a partly built control does not fail here.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' Runs whether or not disposing is true, so the base grid panel always gets to release
            ' its own resources.
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Each button is declared WithEvents so that Handles clauses can attach click handlers to
        ''' whichever instance the field holds.
        ''' </summary>
        Friend WithEvents BarButtonItemHlavnaKniha As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemPohNaUcte As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonObratNaUcetHS As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemObrZaSkupUctuHK As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonGenerHK As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonUdajoObchPartn As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemDefAnalUcet As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonPrehady As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonZrusGenDavku As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonZauctovanie As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarVyber As DevExpress.XtraBars.Bar
        Friend WithEvents BarEditItemUzivatel As DevExpress.XtraBars.BarEditItem
        ''' <summary>
        ''' The checked combo repository items are the editors behind the BarEditItem fields. Each
        ''' one lets the user tick several values at once instead of picking a single entry.
        ''' </summary>
        Friend WithEvents RepositoryItemCheckedComboBoxEditUzivatel As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Friend WithEvents RepositoryItemCheckedComboBoxEditUziv As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Friend WithEvents BarStaticItemObd As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents BarEditItemObdobie As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemCheckedComboBoxEditObd As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Friend WithEvents BarEditItemAgenda As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemCheckedComboBoxEditAgenda As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Friend WithEvents BarEditItemModul As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemCheckedComboBoxEditModul As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Friend WithEvents BarStaticItemPouz As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents BarStaticItemAgenda As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents BarStaticItemModul As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents BarEditItemDruhDok As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemCheckedComboBoxEditDruhDok As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Friend WithEvents BarButtonZrusitZauctovanie As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
        Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
        Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
        Friend WithEvents BarButtonItemSablony As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemZlucit As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemPrecislovatPolozky As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemZdrojoveDoklady As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
        Friend WithEvents BarButtonItemKontrolaSaldo As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemExportDBF As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemPrecislovanieDokladov As DevExpress.XtraBars.BarButtonItem

        Public Ucet As tUcetAnalytika
        Public HS As tHS
        Public NadpisGridu As String
        ''' <summary>
        ''' Starts as Nothing, so any code that calls this callback must check it first. It takes a
        ''' string and returns a Boolean.
        ''' </summary>
        Public FuncAktualizujUI As Func(Of String, Boolean) = Nothing


        ''' <summary>
        ''' These public helper fields are not created here and stay Nothing until something assigns
        ''' them.
        ''' </summary>
        Public VyberUzivatela As VyberUzivatelHelper
        Public VyberObdobia As VyberObdobieHelper
        Public VyberAgendy As VyberAgendaHelper
        Public VyberModulu As VyberModulHelper
        Public VyberDruhuDokladu As VyberDruhDokladuHelper

        Private oVyberObdobiePUHelper As VyberObdobiePUHelper

        Private oParamObjekt As ParametreObdobiaPreUow

        Public typZobrazenieDennika As Integer
        ''' <summary>
        ''' All three criteria fields start as Nothing, so the panel holds no filter condition until
        ''' one is assigned.
        ''' </summary>
        Private CriteriaSpojene As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Private CriteriaObdobieDialogu As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Private CriteriaVyberDialogu As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        Private vezobnyDoklad As tDennikDoklad

        Public styleConditionAktivny As bStyleFormatConditionStatic

        ''' <summary>
        ''' Because gv is WithEvents, assigning a different bGridView moves the event handlers from
        ''' the old view to the new one.
        ''' </summary>
        Private WithEvents gv As bGridView

        ''' <summary>
        ''' Dim at class level makes this list private. It is not created here, so it is Nothing
        ''' until assigned.
        ''' </summary>
        Dim DokladyNaZauctovanieOid As List(Of Guid)
        Public FunkcieNaUPanelGrideVisibility As Boolean

        ''' <summary>
        ''' A Long that defaults to 0 until it is set.
        ''' </summary>
        Public CisloDavky As Long

        ''' <summary>
        ''' Without an initializer this field starts at the enum member whose value is 0.
        ''' </summary>
        Private _RezimDennika As eRezimDennika


        ''' <summary>
        ''' Starts as False.
        ''' </summary>
        Private _Davka As Boolean


        ''' <summary>
        ''' Starts as Nothing, meaning no batch criterion is held.
        ''' </summary>
        Private _CriteriaDavkyDennik As DevExpress.Data.Filtering.CriteriaOperator


        ''' <summary>
        ''' InitializeComponent must run before any of the designer fields above are used, because
        ''' it is what creates and wires them.
        ''' </summary>
        Public Sub New()
            ' Toto volanie je vyžadované pre Windows Form Designer.
            InitializeComponent()
        End Sub

    End Class
End Namespace
