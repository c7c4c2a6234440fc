' Declares the designer part of a user control that edits SQL in a rich text box. Around the box
' sit a left panel for line numbers, a hidden list box for completions, a 400 ms timer and a
' hidden find/replace toolbar. It also holds the completion, inline-suggestion and undo/redo
' state.
Option Strict On

Imports ObneDor.Fw.Data, System.ComponentModel, System.Runtime.InteropServices

Partial Public Class SqlManager
  <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
  Partial Public Class SqlTextEditor
    Inherits UserControl

    Friend WithEvents Casovac As Timer
    Friend WithEvents Hladanie As ToolStrip
    Friend WithEvents NajstText As ToolStripTextBox
    Friend WithEvents NahraditText As ToolStripTextBox
    Friend WithEvents NajstDalej As ToolStripButton
    Friend WithEvents Nahradit As ToolStripButton
    Friend WithEvents NahraditVsetko As ToolStripButton
    Friend WithEvents ZavrietHladanie As ToolStripButton

    Private components As IContainer
    <DllImportAttribute("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)>
    Private Shared Function SendMessage(ByVal h As IntPtr, ByVal msg As Int32, ByVal w As IntPtr, ByVal l As IntPtr) As IntPtr : End Function
    ''' <summary>
    ''' The CharFormat structure is passed by reference so the native call can read it, or fill it,
    ''' in place.
    ''' </summary>
    <DllImportAttribute("user32.dll", EntryPoint:="SendMessageW", CharSet:=CharSet.Unicode)>
    Private Shared Function SendCharFormat(h As IntPtr, msg As Int32, w As IntPtr, ByRef format As CharFormat) As IntPtr : End Function


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      ' Disposing the container also disposes the timer, which was created inside it.
      If disposing AndAlso components IsNot Nothing Then components.Dispose()
      MyBase.Dispose(disposing)
    End Sub
    Private Sub InitializeComponent()
      components = New Container
      TextSql = New SqlRichTextBox With {.Name = "TextSql", .Dock = DockStyle.Fill, .AcceptsTab = True, .DetectUrls = False, .WordWrap = False, .Font = New Font("Consolas", 10), .HideSelection = False, .BorderStyle = BorderStyle.None, .MaxLength = 16000000}
      CislaRiadkov = New Panel With {.Name = "CislaRiadkov", .Dock = DockStyle.Left, .Width = 58, .BackColor = Color.FromArgb(240, 242, 245)}
      Doplnanie = New ListBox With {.Name = "Doplnanie", .Visible = False, .IntegralHeight = False, .Size = New Size(300, 160), .Font = TextSql.Font}
      Casovac = New Timer(components) With {.Interval = 400}
      Hladanie = New ToolStrip With {.Name = "Hladanie", .Dock = DockStyle.Top, .Visible = False, .GripStyle = ToolStripGripStyle.Hidden}
      NajstText = New ToolStripTextBox With {.Name = "NajstText", .ToolTipText = "Hľadaný text", .AutoSize = False, .Width = 160}
      NahraditText = New ToolStripTextBox With {.Name = "NahraditText", .ToolTipText = "Nahradiť textom", .AutoSize = False, .Width = 160}
      NajstDalej = New ToolStripButton("Nájsť ďalší") With {.Name = "NajstDalej"}
      Nahradit = New ToolStripButton("Nahradiť") With {.Name = "Nahradit"}
      NahraditVsetko = New ToolStripButton("Nahradiť všetko") With {.Name = "NahraditVsetko"}
      ZavrietHladanie = New ToolStripButton("×") With {.Name = "ZavrietHladanie"}
      Hladanie.Items.AddRange(New ToolStripItem() {New ToolStripLabel("Nájsť:"), NajstText, NajstDalej, New ToolStripLabel("Nahradiť:"), NahraditText, Nahradit, NahraditVsetko, ZavrietHladanie})
      Controls.Add(TextSql) : Controls.Add(CislaRiadkov) : Controls.Add(Hladanie) : Controls.Add(Doplnanie) : Doplnanie.BringToFront()
      Name = "SqlTextEditor"
      Size = New Size(850, 350)
    End Sub


    Public Property Engine As eSQLEngineType
    Private navrhyEditor As List(Of String)
    Public Property Navrhy As List(Of String)
      Get
        Return navrhyEditor
      End Get
      Set(value As List(Of String))
        ' Assigning Nothing stores an empty list, so the getter never returns Nothing after a set.
        ' Completion is refreshed only once TextSql exists.
        navrhyEditor = If(value, New List(Of String))
        If TextSql IsNot Nothing Then ObnovitDoplnanie()
      End Set
    End Property
    Public Property StlpceTabuliek As Dictionary(Of String, List(Of String))
    Private farbim As Boolean, doplnanieOd As Integer, zoznamPozadovany As Boolean, inlineOd As Integer, inlinePozicia As Integer, inlineHodnota As String, odmietnutyText As String,
      odmietnutaPozicia As Integer, predoslyText As String
    ''' <summary>
    ''' Undo and redo entries pair a text with an integer, kept in separate lists.
    ''' </summary>
    Private ReadOnly undoText As List(Of Tuple(Of String, Integer)), redoText As List(Of Tuple(Of String, Integer))
    Private obnovujemText As Boolean, poslednaUprava As DateTime
    Private ReadOnly zbalene As List(Of Tuple(Of Int32, Int32))
    Public Event ZmenaTextu As EventHandler
    Public Event DoplnaniePozadovane As EventHandler

  End Class
End Class
