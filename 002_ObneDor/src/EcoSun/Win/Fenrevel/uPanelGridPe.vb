' Designer-generated half of a grid panel user control built on Fw.Win.uPanelGrid. It declares
' DevExpress toolbar, header and static items as WithEvents fields, so Handles clauses elsewhere
' in the class can attach to their events. It also holds a few state fields per instance. The
' constructor runs InitializeComponent, and Dispose releases the designer's component container
' before handing off to the base control.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGridPe
    Inherits Fw.Win.uPanelGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these items' events, and Friend makes
    ''' them reachable anywhere in the assembly. Assigning a new object to one of these fields moves
    ''' its handlers to that object.
    ''' </summary>
    Friend WithEvents BarButtonItemTestPamate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyraditZoSkladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemTlac As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemPrepravnyDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBartenderUDI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitSchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemExporty As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemKrosOmegaT00Txt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKrosOmegaT01Txt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravaVaziebPolNaObj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportSzamlakXml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportPohodaXml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStornoMinRok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportXmlEcosunPE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportXmlEcosunOtoceny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemImporty As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemBlockyScan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPelmevexFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportLiraPrijemka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemShellCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovanieFVASAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportEdiDodaciList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOberonXml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStiahnutEFakturyDoPrijatych As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnePrecislovanieDokladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNaimportovatEfakturaXmlDoPrijatych As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemEfaktura As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents btnImportovatStiahnuteEFakturyDoFaktur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStiahnutPrijateANaimportovatEfaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Public field that any caller can overwrite; it holds Nothing until something assigns it.
    ''' </summary>
    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Both Boolean fields start False on each new instance, and every panel keeps its own values.
    ''' </summary>
    Private robimStornoDokladu As Boolean = False
    Private robimStornoDokladuMinRok As Boolean = False
    ''' <summary>
    ''' Defaults to Nothing, so code reading it must allow for no value being assigned.
    ''' </summary>
    Private EditDokladMinRok As tDoklad
    ''' <summary>
    ''' Public and False by default, so the creating code has to set it to True explicitly.
    ''' </summary>
    Public SomVinomOkne As Boolean = False
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so string calls on it need a null check
    ''' first.
    ''' </summary>
    Private zoznamFA As String

    ''' <summary>
    ''' Items declared above stay Nothing until InitializeComponent assigns them, so no other setup
    ''' should come before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and the container may be
        ' Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both the explicit and finalizer paths, so the base control always cleans up its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
