''' <summary>
''' Contents of an ".eso" file: a pointer to one record (its class and Oid) that another instance of
''' the program opens. Stored as XML like other settings.
''' </summary>
Public Class OdkladaciObjektPreSosFiles
    Inherits Nastavenia

    Public Property TypeObjectu As String
    Public Property OidObjectu As String

    ''' <summary> True while nothing points to a record (nothing loaded or set). </summary>
    Public Function JeDefaultHodnota() As Boolean
        Return String.IsNullOrEmpty(TypeObjectu) AndAlso String.IsNullOrEmpty(OidObjectu)
    End Function
End Class
