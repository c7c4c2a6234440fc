' Designer-generated part of a grid panel class that derives from ObneDor.Fw.Win.uPanelGrid,
' declaring its toolbar button fields and a few public and private state fields. The constructor
' builds the controls through InitializeComponent, and Dispose releases the designer's component
' container before handing off to the base class.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.uFormEdit
Imports ObneDor.EcoSun.Win
Imports System.Runtime.InteropServices
Imports System.IO.Compression
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Layout
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports TaxisDrvAPI
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.XtraEditors.Drawing

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGridOVPFD
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these fields receive their events, and
    ''' assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents BarButtonItemNovaObjednavka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportdoXMLTypuOPENTRANS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObrarelObneDor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObrarelMailDodavatelovi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportHelios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem7 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Public and writable, so any holder of the panel can replace this DevExpress filter criteria.
    ''' </summary>
    Public CriteriaSpojene As DevExpress.Data.Filtering.CriteriaOperator
    Dim VyberStavOVPFD As VyberStavOVPFDHelper
    ''' <summary>
    ''' Starts as False for every new panel.
    ''' </summary>
    Private RobimStornoDokladu As Boolean = False

    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Defaults to False until a caller sets it.
    ''' </summary>
    Public SomVinomOkne As Boolean = False
    Private zoznamFA As String

    ''' <summary>
    ''' InitializeComponent must run here before any of the declared controls are used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container stays Nothing when the designer created no components, and disposing is
        ' False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always reached, whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
