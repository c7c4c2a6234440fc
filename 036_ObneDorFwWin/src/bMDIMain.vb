Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class bMDIMain
    Inherits bXtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItemLanguage As BarButtonItem
    Friend WithEvents BarButtonItemSystemLock As BarButtonItem

    Friend WithEvents BarSYSTEMSystemNaplnCiselniky As BarButtonItem

    Friend WithEvents BarButtonItemZalohaDatabazy As BarButtonItem

    Friend WithEvents BarSYSTEMSystemKonverziaRocnych As BarButtonItem

    Friend WithEvents BarSYSTEMSystemColorMixer As BarButtonItem

    Friend WithEvents BarButtonItemFontvApp As BarButtonItem

    Friend WithEvents BarButtonItemPurgeDelete As BarButtonItem

    Friend WithEvents BarSYSTEMSystemSpecialneFunkcie As BarSubItem

    Friend WithEvents BarButtonItemCT As BarButtonItem

    Friend WithEvents BarButtonItemCAT As BarButtonItem

    Friend WithEvents BarButtonItemCATBT As BarButtonItem

    Friend WithEvents BarButtonItemTH As BarButtonItem

    Friend WithEvents BarButtonItemTV As BarButtonItem

    Friend WithEvents BarButtonItemPAP As BarButtonItem

    Friend WithEvents BarButtonItemCPNP As BarButtonItem

    Friend WithEvents BarSYSTEMSystemSpravaKonfSuborov As BarButtonItem

    Friend WithEvents BarSYSTEMSystemVymazanieWindowsTemp As BarButtonItem

    Friend WithEvents BarCheckItem1 As BarCheckItem

    Friend WithEvents BarButtonItemDelDxDll As BarButtonItem

    Friend WithEvents BarSYSTEMSystemDeleteConstraints As BarButtonItem

    Friend WithEvents BarStaticItemServisVyvojarMod As BarStaticItem
    Friend WithEvents BarButtonItemServisnyMod As BarButtonItem

    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager

    Friend WithEvents DockPanelNavigacia As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents hideContainerLeft As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents BarButtonItemDxExcel As BarButtonItem

    Friend WithEvents BarSubItemZastupovanie As BarSubItem
    Friend WithEvents BarButtonItemSqlQueryBuilder As BarButtonItem
    Friend WithEvents BarButtonItemSkinRDP As BarButtonItem
    Friend WithEvents SkinDropDownButtonItem1 As SkinDropDownButtonItem
    Friend WithEvents SkinPaletteDropDownButtonItem1 As SkinPaletteDropDownButtonItem
    Friend WithEvents BarHeaderItem1 As BarHeaderItem
    Friend WithEvents BarHeaderItem2 As BarHeaderItem
    Friend WithEvents BarHeaderItem3 As BarHeaderItem
    Friend WithEvents BarButtonItemResetProstredia As BarButtonItem
    Friend WithEvents BarButtonItemHistoriaEmailov As BarButtonItem
    Friend WithEvents BarButtonItemHistoriaVseobecnychNotifikacii As BarButtonItem
    Friend WithEvents BarButtonItemResetFontu As BarButtonItem
    Friend WithEvents btnSynchronizovatRemoteZCentraly As BarButtonItem
    Friend WithEvents BarButtonItem2 As BarButtonItem

    ' # Premenné spustenia#
    ' (declared in another part of bMDIMain) Public lListenForm As SQLMonitorForm
    ' (declared in another part of bMDIMain) Public KontrolaVerzie As AktualizaciaZWebu
    ' (declared in another part of bMDIMain) Private NovaVerzia As WebVerzia

    Public Splash As Form

    ' (declared in another part of bMDIMain) Public ShowProgressForm As Boolean

    ''' <summary>
    ''' Stays Nothing until it is assigned, so callers must create it before appending.
    ''' </summary>
    Public ZoznamChyb As StringBuilder
    ' (declared in another part of bMDIMain) Public Problem As Boolean
    ' (declared in another part of bMDIMain) Public MenuText As String
    ''' <summary>
    ''' Boolean fields start as False, so this and CloseButtonIsSilentMode are off until set
    ''' explicitly.
    ''' </summary>
    ' (declared in another part of bMDIMain) Public VynutenyKoniecApp As Boolean
    ' (declared in another part of bMDIMain) Public CloseButtonIsSilentMode As Boolean

    ' Pomocka na uchovanie posledne klikient polorky v menu aplikacie
    ' (declared in another part of bMDIMain) Public LastClickedBar As Dictionary(Of String, String)
    Public MenuMain As MenuMain
    Public ResetMenuLayout As Boolean
    Public VymazTVLayout As Boolean
    ''' <summary>
    ''' Holds a document reference that stays Nothing until assigned; check it before use.
    ''' </summary>
    Public BlankDocument As BaseDocument

    Private bolWaitSplash As Boolean
    Private zamenaFakeokna As Boolean

    '--------------------------------------------------
    '	# Premenné pre Metro Tabs #
    '--------------------------------------------------
    Public activateDocument As BaseDocument
    Dim OriginalImageState As DevExpress.Skins.SkinImageState
    Public MouseRight As Boolean
    Public robiVymenuOkna As Boolean

    ''' <summary>
    ''' Windows sends this message when activation moves between this application and another one.
    ''' Its wParam is nonzero when this application becomes active and zero when it loses
    ''' activation.
    ''' </summary>
    Private Const WM_ACTIVATEAPP As Integer = &H1C
    Public AplikaciaAktivna As Boolean
    Public vyvolavacrocne As Boolean

    ' (declared in another part of bMDIMain) Private _akeDemo As ObneDor.Fw.Base.eAplikaciaTyp
    Private ZoznamSuborov As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    Public NavBarClick As Boolean
    Public KlickaNoNavbar As Boolean
    Public NavigaciaTyp As Integer
    ''' <summary>
    ''' Integer fields start at 0, which is also the first valid index, so an unset value cannot be
    ''' told apart from the first group.
    ''' </summary>
    Private NavBarExpandedIndex As Integer
    Private _aktivnyMenuHelper As MdiMenuHelper
    Private lMdiHelper As MdiMenuHelper
    Private lTreeMdiHelper As MenuTreeMdiListHelper
    Private lMenuNavBarMdiListHelper As MenuNavBarMdiListHelper
    ''' <summary>
    ''' Enum fields start at their zero value, FormWindowState.Normal. This applies here and to
    ''' akyBolStav until they are assigned.
    ''' </summary>
    Private povodneWindowState As FormWindowState
    ' (declared in another part of bMDIMain) Private _InfoFloatWindowParam As InfoWindPram
    Private zapamatasflijsd As Integer
    ' (declared in another part of bMDIMain) Private schovane As Integer
    ''' <summary>
    ''' This timer is not declared WithEvents, so a Handles clause cannot bind to it. Its Tick
    ''' handler must be attached with AddHandler and detached again when the timer is replaced.
    ''' </summary>
    ' (declared in another part of bMDIMain) Public SilentModeTimer As System.Windows.Forms.Timer
    Public akyBolStav As FormWindowState
    Private aktualnaPage As DevExpress.XtraTabbedMdi.XtraMdiTabPage
    Public BarToolCrmVarManager As DevExpress.XtraBars.BarManager
    Public PoslednyLink As DevExpress.XtraBars.BarSubItemLink

    ''' <summary>
    ''' Registers the text Windows shows beside this window when shutdown or logoff is held up. It
    ''' does not block anything by itself. The block only takes effect while the window also refuses
    ''' the end-session query. CharSet.Unicode is required because the API accepts only a wide
    ''' string. SetLastError lets Marshal.GetLastWin32Error report why a False result occurred.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="ShutdownBlockReasonCreate", SetLastError:=True, CharSet:=CharSet.Unicode)>
    Private Shared Function ShutdownBlockReasonCreate(ByVal hWnd As IntPtr, ByVal reason As String) As Boolean
    End Function

    ''' <summary>
    ''' Removes the reason set by ShutdownBlockReasonCreate and must be called with the same window
    ''' handle. While the reason stays registered, Windows keeps listing this window as one that
    ''' blocks shutdown. Both functions must be called on the thread that created the window.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="ShutdownBlockReasonDestroy", SetLastError:=True)>
    Private Shared Function ShutdownBlockReasonDestroy(ByVal hWnd As IntPtr) As Boolean
    End Function

End Class
