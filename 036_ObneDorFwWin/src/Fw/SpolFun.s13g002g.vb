' g002g: the rich text binding 002's catalogue card (uPanelKatalogRichEdit: the e-shop description) calls, the uPanelRichEdit
' counterpart of BindXpoTextEdit (uPanelRichEdit's note: callers bind its RichEditControl's RtfText).
Partial Public Module SpolFun
    ''' <summary>Binds the rich text panel's RtfText to a member of the data source (a binding source or the object).</summary>
    Public Sub BindXpoRichEdit(ByVal lPanel As uPanelRichEdit, ByVal lDataMember As String, ByVal lEditCollection As Object)
        If lPanel Is Nothing Then Return
        Naviaz(lPanel.RichEditControl, "RtfText", lEditCollection, lDataMember)
    End Sub
End Module
