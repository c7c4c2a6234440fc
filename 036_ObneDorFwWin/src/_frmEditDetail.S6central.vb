' OvalidujRozpisaneVeci existed in no part; its callers (edit forms in 002, 014, 027 and 014's uPanelGridFileSelneRix)
' call it before they use the edited object (make a task from it, show its history or attachments, save a pallet).
Partial Public Class _frmEditDetail

    ''' <summary>Validates the editor the user is in, so what was typed there is written into the edited object.</summary>
    Public Overridable Sub OvalidujRozpisaneVeci()
        Me.Validate()
    End Sub

End Class
