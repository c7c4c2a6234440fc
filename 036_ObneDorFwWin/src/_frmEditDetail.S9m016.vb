' Written from its caller (016 EditSluzobnaCesta.3: BindXpoRichEdit(UPanelRichEdit1, tPrikazSC.Fields.SpravaZoSC.FullName)):
' the rich text panel's editor bound to a member of the edited object through its RtfText, as BindXpoTextEdit binds
' a text editor's EditValue.
Partial Public Class _frmEditDetail

    ''' <summary>Binds the rich text panel's editor (its RTF text) to the edited object's member.</summary>
    Public Sub BindXpoRichEdit(ByVal panel As uPanelRichEdit, ByVal vlastnost As String)
        If panel Is Nothing Then Return
        Naviaz(panel.RichEditControl, "RtfText", vlastnost)
    End Sub

End Class
