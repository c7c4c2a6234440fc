Partial Public Class uPanelKalendar
    ''' <summary>
    ''' The form that holds the calendar panel, as the layout manager asks for it (late bound in SpravcaRozlozeniPohlad,
    ''' as it asks uPanelGrid.ParentForm1).
    ''' </summary>
    Public ReadOnly Property ParentForm1 As System.Windows.Forms.Form
        Get
            Return Me.ParentForm
        End Get
    End Property
End Class
