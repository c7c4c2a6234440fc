' Declares the fields of a Windows Forms user control that implements IPanelRozlozenia and wraps a
' DevExpress print preview: a PrintControl, the PrintBarManager with its preview bars, items and
' dock controls, and the repository items that supply in-place editors for the toolbar's edit
' items. All control fields are Friend WithEvents, so a method with a Handles clause on one is
' wired up automatically whenever the field is assigned. The remaining fields hold report state
' that the control's methods share: report data and helper objects, command handlers, a printable
' link, a modified flag, a layout manager, print parameters and a progress form. No field has an
' initializer, so each starts at its type's default value, Nothing for object fields and False for
' Booleans.
Imports ObneDor.Fw.Data
Imports System.Data.OleDb
Imports system.xml
Imports System.ComponentModel.Design
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.API.Native


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelRpx
    Inherits System.Windows.Forms.UserControl
    Implements IPanelRozlozenia

    ''' <summary>
    ''' Holds the non-visual components the designer creates, so they can be released together with
    ''' the control.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Sub items group other bar items into drop-down menus.
    ''' </summary>
    Friend WithEvents PrintPreviewSubItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewBarItem22 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem23 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    ''' <summary>
    ''' Links the preview bars and their items to the print control, so the preview commands act on
    ''' whatever document that control shows.
    ''' </summary>
    Friend WithEvents PrintBarManager1 As DevExpress.XtraPrinting.Preview.PrintBarManager
    ''' <summary>
    ''' One of three preview bars declared here; bars dock into the four dock controls declared
    ''' further down.
    ''' </summary>
    Friend WithEvents PreviewBar1 As DevExpress.XtraPrinting.Preview.PreviewBar
    Friend WithEvents PrintPreviewBarItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem5 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem6 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem7 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    ''' <summary>
    ''' A bar edit item shows an editor on the toolbar; that editor is defined by a repository item,
    ''' such as the lookup edit declared next, which controls how values are listed and picked.
    ''' </summary>
    Friend WithEvents BarEditLookupRepx As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditRepx As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' A plain BarButtonItem rather than a preview item, so it runs no built-in preview command;
    ''' its action comes only from its own click handler.
    ''' </summary>
    Friend WithEvents BarButtonNavrhar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewBarItem8 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem9 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem10 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem11 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem12 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem13 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem14 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem15 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    ''' <summary>
    ''' A zoom bar edit item uses a combo box repository item as its editor, such as the one
    ''' declared next.
    ''' </summary>
    Friend WithEvents ZoomBarEditItem1 As DevExpress.XtraPrinting.Preview.ZoomBarEditItem
    Friend WithEvents PrintPreviewRepositoryItemComboBox1 As DevExpress.XtraPrinting.Preview.PrintPreviewRepositoryItemComboBox
    Friend WithEvents PrintPreviewBarItem16 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem17 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem18 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem19 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem20 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem21 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem24 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem25 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem26 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PreviewBar2 As DevExpress.XtraPrinting.Preview.PreviewBar
    Friend WithEvents PrintPreviewStaticItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Shows progress on a bar through a progress bar repository item.
    ''' </summary>
    Friend WithEvents ProgressBarEditItem1 As DevExpress.XtraPrinting.Preview.ProgressBarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents PrintPreviewBarItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewStaticItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PreviewBar3 As DevExpress.XtraPrinting.Preview.PreviewBar
    Friend WithEvents PrintPreviewSubItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewSubItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewSubItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewBarItem27 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem28 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents BarToolbarsListItem1 As DevExpress.XtraBars.BarToolbarsListItem
    ''' <summary>
    ''' A plain BarEditItem with a combo box editor, so changes to its value reach code only through
    ''' its own events.
    ''' </summary>
    Friend WithEvents BarEditItemRozlozenie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' The four dock controls are the top, bottom, left and right edges where the manager's bars
    ''' can dock.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Displays the document pages; the preview commands act on this control.
    ''' </summary>
    Friend WithEvents PrintControl1 As DevExpress.XtraPrinting.Control.PrintControl
    ''' <summary>
    ''' Check items keep a checked state, so a group of them can show which of several options is
    ''' active.
    ''' </summary>
    Friend WithEvents PrintPreviewBarCheckItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem5 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem6 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem7 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem8 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem9 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem10 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem11 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem12 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem13 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem14 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem15 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem16 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem17 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExpToSepratefile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemFunkcie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemSendAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGenerRpt4Upanelgrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSendAllRtf As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Public and without an initializer, so it holds its type's default until a caller assigns it.
    ''' </summary>
    Public oTypExportuRpt As TypExportuRpt
    ''' <summary>
    ''' Private cursor field, Nothing until a method assigns it.
    ''' </summary>
    Private SaveCursor As System.Windows.Forms.Cursor

#Region "reportovy designer"

    ''' <summary>
    ''' Nothing until set; VB's = operator treats a Nothing string as equal to "", but calling a
    ''' method on it while still Nothing throws.
    ''' </summary>
    Public RozlozenieReportu As String
    ''' <summary>
    ''' Public, so any caller can replace the report data; code that reads it has to allow for
    ''' Nothing.
    ''' </summary>
    Public ReportSun As ObneDor.Fw.Win.rptData
    ''' <summary>
    ''' Public helper fields, like the report data above, start as Nothing.
    ''' </summary>
    Public oReportHelperBase As ReportHelperBase
    Public oReportPrehladBase As ReportPrehladBase

#End Region

#Region "Handlers"

    ''' <summary>
    ''' Kept on the instance so the same handler object stays referenced between calls.
    ''' </summary>
    Private NewSaveCommandHandler As SaveCommandHandler
    ''' <summary>
    ''' A PrintableComponentLink builds a document from a component that implements IPrintable;
    ''' since the field is public, outside code can replace the link at any time.
    ''' </summary>
    Public _link As PrintableComponentLink

    ''' <summary>
    ''' Public flag, False until set; because nothing else guards it, whoever makes a change must
    ''' set it.
    ''' </summary>
    Public IsModified As Boolean
    ''' <summary>
    ''' Public layout manager field, Nothing until assigned.
    ''' </summary>
    Public SpravcaRozlozeni As SpravcaRozlozeniRepx

#End Region

#Region "tlacove kody"
    ''' <summary>
    ''' Public field that outside code can assign directly; Nothing until set.
    ''' </summary>
    Public oMemoryParametreRpt As MemoryParametreRpt

    ''' <summary>
    ''' Private flag, False by default.
    ''' </summary>
    Private PreskocitKontroluVyskladnovaciehoListu As Boolean

#End Region

#Region "Vyskladnovaci list"

    ''' <summary>
    ''' Private handler field, held on the instance for the control's lifetime once assigned.
    ''' </summary>
    Private VyskladnovaciListHandler As VyskladnovaciListCommandHandler

#End Region

    ''' <summary>
    ''' Private link field, Nothing until assigned.
    ''' </summary>
    Private lLinkTlacZGridu As LinkTlacZGridu

#Region "Originalny reporter"

    ''' <summary>
    ''' Private flag, False by default.
    ''' </summary>
    Private zvonka As Boolean

    ''' <summary>
    ''' Private bar field, Nothing until assigned.
    ''' </summary>
    Private reflectorBar As ReflectorBar

#End Region

#Region "Progress Form"
    ''' <summary>
    ''' Dim at class level declares a private field, the same as Private; the progress form is
    ''' Nothing until created.
    ''' </summary>
    Dim formProgress As FormReportProgress
#End Region

End Class
