Partial Public Class uPanelGrid

    ''' <summary>
    ''' The form the panel stands on, as its views' layout manager (SpravcaRozlozeniPohlad) reads it;
    ''' uPanelGridFile overloads it with a form set from its designer.
    ''' </summary>
    Public ReadOnly Property ParentForm1 As Form
        Get
            Return Me.ParentForm
        End Get
    End Property
End Class
