<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class ShowInGridAttribute
    Inherits Attribute

    Public Visible As InGrid

    ''' <summary>
    ''' With no argument the member is marked InGrid.Visible.
    ''' </summary>
    Sub New()
        Visible = InGrid.Visible
    End Sub

    Sub New(IsVisible As InGrid)
        Visible = IsVisible
    End Sub
End Class
