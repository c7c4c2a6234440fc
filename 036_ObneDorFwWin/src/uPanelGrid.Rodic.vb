Partial Public Class uPanelGrid
    ''' <summary>
    ''' The form that holds the panel, as the layout manager asks for it (late bound, next to the edit
    ''' form's own); uPanelGridFile lets its host set another one.
    ''' </summary>
    Public ReadOnly Property ParentForm1 As System.Windows.Forms.Form
        Get
            Return Me.ParentForm
        End Get
    End Property
End Class
