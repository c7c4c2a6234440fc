' Builds the rich-text editor window's ribbon and links it to BRichEditControl1.
' InitializeComponent creates the items and captions them from one table. Most items go to
' RichEditBarController1, which runs them against the editor, and are placed in groups on four
' pages. The merge-field item is given only the controller; its click is handled here and lists
' the data source's fields as a context menu. BarButtonItem1 is captioned and placed but has no
' controller and no handler in this part.
Imports DevExpress.XtraRichEdit.UI

''' <summary>
''' The form's controls (RichEditor.vb and RichEditor.2.vb declare them and use them): the ribbon with the rich
''' text pages, the editor, the bar controller joining them, and the state the constructors set.
''' </summary>
Partial Public Class RichEditor

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents FileSaveItem1 As FileSaveItem
    Friend WithEvents FileSaveAsItem1 As FileSaveAsItem
    Friend WithEvents UndoItem1 As UndoItem
    Friend WithEvents RedoItem1 As RedoItem
    Friend WithEvents CutItem1 As CutItem
    Friend WithEvents CopyItem1 As CopyItem
    Friend WithEvents PasteItem1 As PasteItem
    Friend WithEvents ToggleFontBoldItem1 As ToggleFontBoldItem
    Friend WithEvents ToggleFontItalicItem1 As ToggleFontItalicItem
    Friend WithEvents ToggleFontUnderlineItem1 As ToggleFontUnderlineItem
    Friend WithEvents InsertMergeFieldItem1 As InsertMergeFieldItem
    Friend WithEvents ToggleViewMergedDataItem1 As ToggleViewMergedDataItem

    ''' <summary>The file edited (full path, or the name of a new file in the documents folder).</summary>
    Public SuborOtvor As String
    ''' <summary>The mail-merge data source.</summary>
    Public xpc As Object
    ''' <summary>Open with the merged data shown.</summary>
    Public ShowMerged As Boolean
    Private lSunVirtualPanel As SunVirtualPanel
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BRichEditControl1 = New bRichEditControl()
        Me.RichEditBarController1 = New RichEditBarController(Me.components)
        Me.FileRibbonPage1 = New FileRibbonPage()
        Me.CommonRibbonPageGroup1 = New CommonRibbonPageGroup()
        Me.HomeRibbonPage1 = New HomeRibbonPage()
        Me.ClipboardRibbonPageGroup1 = New ClipboardRibbonPageGroup()
        Me.FontRibbonPageGroup1 = New FontRibbonPageGroup()
        Me.InsertRibbonPage1 = New InsertRibbonPage()
        Me.PagesRibbonPageGroup1 = New PagesRibbonPageGroup()
        Me.MailingsRibbonPage1 = New MailingsRibbonPage()
        Me.MailMergeRibbonPageGroup1 = New MailMergeRibbonPageGroup()
        Me.FileSaveItem1 = New FileSaveItem()
        Me.FileSaveAsItem1 = New FileSaveAsItem()
        Me.UndoItem1 = New UndoItem()
        Me.RedoItem1 = New RedoItem()
        Me.CutItem1 = New CutItem()
        Me.CopyItem1 = New CopyItem()
        Me.PasteItem1 = New PasteItem()
        Me.ToggleFontBoldItem1 = New ToggleFontBoldItem()
        Me.ToggleFontItalicItem1 = New ToggleFontItalicItem()
        Me.ToggleFontUnderlineItem1 = New ToggleFontUnderlineItem()
        Me.InsertPageBreakItem2 = New InsertPageBreakItem()
        Me.InsertMergeFieldItem1 = New InsertMergeFieldItem()
        Me.ToggleViewMergedDataItem1 = New ToggleViewMergedDataItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.SuspendLayout()
        '
        'Items and their pages
        '
        Dim popisy As New Dictionary(Of DevExpress.XtraBars.BarItem, String) From {
            {FileSaveItem1, My.Resources.Uložiť}, {FileSaveAsItem1, "Uložiť ako"}, {UndoItem1, "Späť"}, {RedoItem1, "Znova"},
            {CutItem1, "Vystrihnúť"}, {CopyItem1, "Kopírovať"}, {PasteItem1, "Vložiť"}, {ToggleFontBoldItem1, "B"},
            {ToggleFontItalicItem1, "I"}, {ToggleFontUnderlineItem1, "U"}, {InsertPageBreakItem2, "Zlom strany"},
            {InsertMergeFieldItem1, "Vložiť pole"}, {ToggleViewMergedDataItem1, "Zobraziť údaje"}, {BarButtonItem1, "Definovanie stĺpcov"}}
        For Each p In popisy
            p.Key.Caption = p.Value
            Me.RibbonControl1.Items.Add(p.Key)
        Next
        Me.RichEditBarController1.BarItems.AddRange(New DevExpress.XtraBars.BarItem() {FileSaveItem1, FileSaveAsItem1, UndoItem1, RedoItem1, CutItem1, CopyItem1, PasteItem1,
            ToggleFontBoldItem1, ToggleFontItalicItem1, ToggleFontUnderlineItem1, InsertPageBreakItem2, ToggleViewMergedDataItem1})
        Me.InsertMergeFieldItem1.Controller = Me.RichEditBarController1
        Me.RichEditBarController1.Control = Me.BRichEditControl1
        Me.CommonRibbonPageGroup1.ItemLinks.Add(FileSaveItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(FileSaveAsItem1)
        Me.FileRibbonPage1.Groups.Add(Me.CommonRibbonPageGroup1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(UndoItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(RedoItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(CutItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(CopyItem1)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(PasteItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(ToggleFontBoldItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(ToggleFontItalicItem1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(ToggleFontUnderlineItem1)
        Me.HomeRibbonPage1.Groups.Add(Me.ClipboardRibbonPageGroup1)
        Me.HomeRibbonPage1.Groups.Add(Me.FontRibbonPageGroup1)
        Me.PagesRibbonPageGroup1.ItemLinks.Add(InsertPageBreakItem2)
        Me.InsertRibbonPage1.Groups.Add(Me.PagesRibbonPageGroup1)
        Me.MailMergeRibbonPageGroup1.ItemLinks.Add(InsertMergeFieldItem1)
        Me.MailMergeRibbonPageGroup1.ItemLinks.Add(ToggleViewMergedDataItem1)
        Me.MailMergeRibbonPageGroup1.ItemLinks.Add(BarButtonItem1)
        Me.MailingsRibbonPage1.Groups.Add(Me.MailMergeRibbonPageGroup1)
        Me.FileRibbonPage1.Text = "Súbor"
        Me.HomeRibbonPage1.Text = "Domov"
        Me.InsertRibbonPage1.Text = "Vložiť"
        Me.MailingsRibbonPage1.Text = My.Resources.Údaje
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FileRibbonPage1, Me.HomeRibbonPage1, Me.InsertRibbonPage1, Me.MailingsRibbonPage1})
        Me.RibbonControl1.SelectedPage = Me.HomeRibbonPage1
        Me.RibbonControl1.Dock = DockStyle.Top
        Me.RibbonControl1.Name = "RibbonControl1"
        '
        'BRichEditControl1
        '
        Me.BRichEditControl1.Dock = DockStyle.Fill
        Me.BRichEditControl1.Name = "BRichEditControl1"
        '
        'RichEditor
        '
        Me.ClientSize = New Size(900, 650)
        Me.Controls.Add(Me.BRichEditControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "RichEditor"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>A merge field picked from the field list goes in at the caret.</summary>
    Private Sub InsertMergeFieldItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles InsertMergeFieldItem1.ItemClick
        Dim polia As DevExpress.XtraRichEdit.MergeFieldName() = InsertMergeFieldItem1.Fields
        ' Fields is empty when no merge data is bound; then no menu opens.
        If polia.Length = 0 Then Exit Sub
        Dim menu As New ContextMenuStrip()
        For Each pole In polia
            ' Each entry captures its own meno, so clicking it inserts that entry's field, not the
            ' last one in the loop.
            Dim meno As String = pole.Name
            menu.Items.Add(pole.DisplayName, Nothing, Sub() InsertMergeFieldItem1.InsertField(meno))
        Next
        ' The menu opens at the editor's top-left corner, not at the caret; the field still goes
        ' in at the caret.
        menu.Show(Me.BRichEditControl1, New Point(0, 0))
    End Sub
End Class
