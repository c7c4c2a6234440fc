Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

' Written from its caller (014 EditSablonaMail, shown only in the Baz edition: "also take the body from the document
' type"): the template's flag.
Partial Public Class tSablonaMail

    Private _TeloZTypu As Boolean
    ''' <summary>The mail body is also taken from the document type's text.</summary>
    Public Property TeloZTypu As Boolean
        Get
            Return _TeloZTypu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TeloZTypu), _TeloZTypu, value)
        End Set
    End Property
End Class
