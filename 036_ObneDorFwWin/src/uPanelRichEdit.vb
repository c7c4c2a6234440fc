Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.UI

''' <summary>
''' Rich text panel of edit forms (mail signatures, descriptions, report texts): a bRichEditControl with a bar of
''' the usual editing commands, driven by a RichEditBarController. Callers bind RichEditControl's RtfText,
''' HtmlText or Text themselves.
''' </summary>
Public Class uPanelRichEdit
    Inherits bPanelData

    Public WithEvents RichEditControl As bRichEditControl
    Public BarManager1 As BarManager
    Public BarHlavny As Bar
    Public RichEditBarController1 As RichEditBarController

    Public Sub New()
        MyBase.New()
        RichEditControl = New bRichEditControl With {.Name = "RichEditControl", .Dock = DockStyle.Fill}
        BarManager1 = New BarManager()
        BarHlavny = New Bar(BarManager1, "RichEdit")
        RichEditBarController1 = New RichEditBarController With {.Control = RichEditControl}
        Dim polozky As BarItem() = {New FileOpenItem(), New FileSaveAsItem(), New UndoItem(), New RedoItem(), New CutItem(), New CopyItem(), New PasteItem(),
                                    New ToggleFontBoldItem(), New ToggleFontItalicItem(), New ToggleFontUnderlineItem()}
        Dim popisy As String() = {"Otvoriť", "Uložiť ako", "Späť", "Znova", "Vystrihnúť", "Kopírovať", "Vložiť", "B", "I", "U"}
        For i As Integer = 0 To polozky.Length - 1
            polozky(i).Caption = popisy(i)
            BarManager1.Items.Add(polozky(i))
        Next
        RichEditBarController1.BarItems.AddRange(polozky)
        BarHlavny.AddItems(polozky)
        Controls.Add(RichEditControl)
        BarManager1.Form = Me
    End Sub
End Class
