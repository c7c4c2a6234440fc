' Designer-side partial of the main MDI form, which inherits bMDIMain. It declares the form's menu
' bar items, message and task grids, timers and form-type slots as fields. It also releases the
' designer's component container when the form is disposed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Igraf
Imports ObneDor.EcoSun.Data.Igraf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any method whose Handles clause names one of these items is attached
    ''' to it as soon as the field is assigned.
    ''' </summary>
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemImportExportNastaveni As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportGlobal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportUzivatel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportInyUser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportGlobal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportUzivatel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHLAVNE_BI As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemCPU As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticText1 As BarStaticItem
    Friend WithEvents BarStaticText2 As BarStaticItem

    Public oManageTimersEcoSun As EcoSunTimers

    ''utility umoznujuci blikania v alertcontrole podla hlasky v db
    Public oXapiAlerter As XapiAlerter

    Private CpuOkno As VyuzitieCpuVarovanie

    Private VykazMeranieCasu As MeranieCasuBase
    Private TermEanAutomat As TerminalEanAutomat

    Public lTBGWUlohySpravy1 As TBGWNoveUlohySpravy

    Public aRokOobTyp As Dictionary(Of eAplikaciaTyp, String)

    ''' <summary>
    ''' Visual Basic lets only this class raise NovaSprava through RaiseEvent; outside code can only
    ''' subscribe.
    ''' </summary>
    Public Event NovaSprava As EventHandler

    ''@43570 0

    Dim lgridulohy As GridUloha

    Public lgridspravy As GridSpravy

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update controls
    ''' directly.
    ''' </summary>
    Dim SpravaTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Holds Guid.Empty until a value is assigned.
    ''' </summary>
    Dim lAktualnaSpravaOid As Guid

    ''@45013
    Dim SOSOpenFileTimer As System.Windows.Forms.Timer

#Region "LOG"
    ''@50084
    ''@50084
    Public LogCriteria As DevExpress.Data.Filtering.CriteriaOperator

    ''@50084

#End Region

#Region "PREPINANIE FORIEM"

    ''' <summary>
    ''' These fields hold form types, not open instances, and stay Nothing until they are set.
    ''' </summary>
    Dim GridProjektyForm As Type
    Dim GridObchodneForm As Type
    ''@51924
    Dim GridServisneForm As Type
    ''BCM
    Dim GridZakazkyForm As Type
    Dim GridReklamacieForm As Type
    Dim GridSchvalovanieForm As Type
    Dim GridHodnoteniaForm As Type
    Dim GridOrganizaciaForm As Type
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Managed components are released only when disposing is True, because they must not be
        ' touched during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so that the base form's own cleanup always happens.
        MyBase.Dispose(disposing)
    End Sub
End Class
