''' <summary>
''' Written from its callers: the Czech caption of an enum member, beside Description (Slovak) and
''' DescriptionEN (English).
''' </summary>
Public Class DescriptionCS
    Inherits Attribute
    Implements IDescriptionML(Of String)

    Private _description As String
    Public ReadOnly Property Description As String Implements IDescriptionML(Of String).Description
        Get
            Return _description
        End Get
    End Property

    Public Sub New(lDescription As String)
        _description = lDescription
    End Sub
End Class
