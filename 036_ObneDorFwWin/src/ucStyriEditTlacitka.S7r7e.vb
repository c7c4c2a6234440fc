' Written from its caller (014 EditPripadProjekt.4, which keeps it in step with the form's EditMod): the edit mode
' of the detail form the four buttons serve.
Partial Public Class ucStyriEditTlacitka

    ''' <summary>The edit mode of the form the buttons belong to (kept in step with _frmEditDetail.EditMod).</summary>
    Public Property EditMod As EditMod

End Class
