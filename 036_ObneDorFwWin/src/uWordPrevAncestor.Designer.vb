Partial Class uWordPrevAncestor
    Inherits bPanelInDock
    ''' <summary> 
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    Public richedit As DevExpress.XtraRichEdit.RichEditControl
End Class
