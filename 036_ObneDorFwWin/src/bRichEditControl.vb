''' <summary>
''' The framework's rich text editor control (RichEditor, RichEditorN, uPanelRichEdit, mail templates).
''' </summary>
<Global.System.ComponentModel.ToolboxItem(True)>
Partial Public Class bRichEditControl
    Inherits DevExpress.XtraRichEdit.RichEditControl
End Class
