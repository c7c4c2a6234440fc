' Steps of the attachment opener that a module's own opener (014 OtvorPrilohuEcoSun, called by
' uPanelGridFileSelneRix) overrides: merge a template file, send the focused attachment by mail, send a merged
' template by mail. The framework has no data to merge nor a mail window, so here they do nothing.
Partial Public Class OtvorPrilohu

    ''' <summary>Fills the template file Subor with the focused record before it is used; nothing more to do here.</summary>
    Public Overridable Sub SpravSablonuMerge(Subor As String)
    End Sub

    ''' <summary>Sends the focused attachment by mail (SkrytaKopia: as blind copy; CrmOknom: through the CRM mail window).</summary>
    Public Overridable Sub PosliPrilohuMailom(ByVal SkrytaKopia As Boolean, ByVal CrmOknom As Boolean)
    End Sub

    ''' <summary>Merges the focused template attachment and sends it by mail (CrmOknom: through the CRM mail window).</summary>
    Public Overridable Sub PosliMailMergeMailom(CrmOknom As Boolean)
    End Sub

End Class
