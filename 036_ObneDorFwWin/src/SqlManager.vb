' Declares the controls and state fields of the SqlManager form, a designer-generated partial
' class derived from bXtraForm. The controls are a toolbar, a tab control holding a tree and list
' boxes, a document tab control, a status strip, an object context menu and a timer. WithEvents
' lets handler methods elsewhere in the class attach with Handles clauses. The private flags and
' strings are shared state for the rest of the class.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SqlManager
    Inherits bXtraForm

    'Vyžaduje Návrhár systému Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each toolbar button is declared WithEvents, so a Click handler declared with Handles binds
    ''' automatically when the field is assigned.
    ''' </summary>
    Friend WithEvents Nastroje As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNovy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOtvorit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUlozit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnZavriet As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRun As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRunAll As System.Windows.Forms.ToolStripButton

    Friend WithEvents Navigacia As System.Windows.Forms.TabControl
    Friend WithEvents Strom As System.Windows.Forms.TreeView
    Friend WithEvents FilterObjektov As bTextEdit
    Friend WithEvents Historia As bListBox
    Friend WithEvents Snippety As bListBox
    Friend WithEvents Dokumenty As bXtraTabControl
    Friend WithEvents Stav As System.Windows.Forms.StatusStrip
    Friend WithEvents PopisStavu As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' The context menu and its items are WithEvents too, so each menu item can have its own
    ''' Handles-bound click handler.
    ''' </summary>
    Friend WithEvents KontextObjektu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuPrezerat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDefinicia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStlpce As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuIndexy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReferencie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGenInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGenUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGenDelete As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents CasovacUlozenia As System.Windows.Forms.Timer

    ''' <summary>
    ''' Holds a delegate rather than a session; each invocation returns a SqlPracovnaSession.
    ''' </summary>
    Private vytvorSession As Func(Of SqlPracovnaSession)

    Private nastrojeDb As SqlDbNastroje

    ''' <summary>
    ''' Private Boolean fields start as False until code in the class sets them.
    ''' </summary>
    Private metadataBezia As Boolean
    Private databazyBezia As Boolean
    Private nastavujemDatabazu As Boolean
    Private ukoncujem As Boolean
    Private nazovSpojenia As String
    Private explorerDatabaza As String
    Private inicializovane As Boolean
    Private pripravujemZatvorenie As Boolean

    ''' <summary>
    ''' Auto-implemented properties are public and settable from outside the form, and stay Nothing
    ''' until assigned.
    ''' </summary>
    Public Property SqlNaOtvorenie As String
    Public Property ZdrojovyGrid As uPanelGrid
    Private adresarWorkspace As String
    Private dirtyWorkspace As Boolean
    Private workspaceUkladam As Boolean
End Class
