''' <summary>
''' Describes a product variant; the constructor sets Stock to an empty list, so a new variant never
''' starts with Stock as Nothing.
''' </summary>
Public NotInheritable Class ProductVariant
    Public Sub New()
        Me.Stock = New List(Of ProductStock)()
    End Sub
    Friend Property Katalog As System.Guid
    Public Property VariantId As System.Guid
    Public Property Code As String
    Public Property Name As String
    Public Property Stock As IReadOnlyList(Of ProductStock)
End Class
