' Written from its caller (014 EditPripadProjekt.4: a note of a case that is being looked at, not edited):
' the note panel switched to view mode.
Partial Public Class RTFpanel

    ''' <summary>View mode: the text cannot be changed and the formatting/template bar is off.</summary>
    Public Sub NastavPrezeraciMod()
        rtPad.ReadOnly = True
        Lista.Enabled = False
    End Sub

End Class
