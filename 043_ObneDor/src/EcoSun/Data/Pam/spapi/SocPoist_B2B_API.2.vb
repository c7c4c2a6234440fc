' Declares plain data classes with only auto-implemented properties and no behaviour, nested into
' one tree: B2bEkpOdvUploaddokumentrlfoVs holds a Post1, and Post holds a parameter, a request
' body and responses. Each response type leads through a ContentN and an ApplicationJsonN wrapper
' to either a schema reference or an example. Types with the same members, such as Info1 to Info4,
' are still distinct types, so a value of one cannot be assigned to another; it must be copied
' member by member.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Public Class Info1
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    ''' <summary>
    ''' Standalone response type whose Example1 has a data member, while _5001 under Responses1
    ''' reaches an Example3 that has code instead.
    ''' </summary>
    Public Class _500
        Public Property description() As String
        Public Property content() As Content2
    End Class

    Public Class Content2
        ''' <summary>
        ''' The numeric suffixes on ContentN and ApplicationJsonN only keep apart types of the same
        ''' shape; each points to a different example or schema type.
        ''' </summary>
        Public Property applicationjson() As ApplicationJson2
    End Class
    Public Class ApplicationJson2
        Public Property example() As Example1
    End Class

    Public Class Example1
        ''' <summary>
        ''' Declared As Object, so it accepts any value, and readers must check or cast it before
        ''' using it as a specific type.
        ''' </summary>
        Public Property data() As Object
        Public Property info() As Info2
    End Class

    Public Class Info2
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Public Class Parameter
        Public Property name() As String
        ''' <summary>
        ''' In is a reserved word in Visual Basic, so this property is named _in; any code that
        ''' matches property names to keys sees _in, not in.
        ''' </summary>
        Public Property _in() As String
        ''' <summary>
        ''' Boolean properties start as False, so an unset value cannot be told apart from an
        ''' explicit False; the same holds for required on Requestbody.
        ''' </summary>
        Public Property required() As Boolean
        Public Property schema() As Schema1
    End Class

    Public Class Schema1
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Post
        Public Property tags() As String
        Public Property operationId() As String
        ''' <summary>
        ''' Holds a single Parameter1 rather than a collection, and Parameter1 uses Schema4, which
        ''' has no format member.
        ''' </summary>
        Public Property parameters() As Parameter1
        Public Property requestBody() As Requestbody
        Public Property responses() As Responses1
    End Class

    Public Class Requestbody
        Public Property content() As Content3
        Public Property required() As Boolean
    End Class

    Public Class Content3
        Public Property applicationjson() As ApplicationJson3
    End Class
    Public Class ApplicationJson3
        Public Property schema() As Schema2
    End Class

    Public Class Schema2
        ''' <summary>
        ''' Holds one Oneof carrying a single ref string, not a list of alternatives.
        ''' </summary>
        Public Property oneOf() As Oneof
    End Class

    Public Class Oneof
        Public Property ref() As String
    End Class

    Public Class Responses1
        ''' <summary>
        ''' Identifiers cannot start with a digit, so each status-code property carries a leading
        ''' underscore.
        ''' </summary>
        Public Property _200() As _2001
        Public Property _401() As _4011
        Public Property _500() As _5001
    End Class

    Public Class _2001
        Public Property description() As String
        Public Property content() As Content4
    End Class

    Public Class Content4
        Public Property applicationjson() As ApplicationJson4
    End Class
    Public Class ApplicationJson4
        Public Property schema() As Schema3
    End Class

    Public Class Schema3
        Public Property ref() As String
    End Class

    Public Class _4011
        Public Property description() As String
        Public Property content() As Content5
    End Class

    Public Class Content5
        Public Property applicationjson() As ApplicationJson5
    End Class
    Public Class ApplicationJson5
        Public Property example() As Example2
    End Class

    Public Class Example2
        ''' <summary>
        ''' Typed As Object like data in Example1, so any value fits and the caller must cast it.
        ''' </summary>
        Public Property code() As Object
        Public Property info() As Info3
    End Class

    Public Class Info3
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Public Class _5001
        Public Property description() As String
        Public Property content() As Content6
    End Class

    Public Class Content6
        Public Property applicationjson() As ApplicationJson6
    End Class
    Public Class ApplicationJson6
        Public Property example() As Example3
    End Class

    Public Class Example3
        Public Property code() As Object
        Public Property info() As Info4
    End Class

    Public Class Info4
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Public Class Parameter1
        Public Property name() As String
        Public Property _in() As String
        Public Property required() As Boolean
        Public Property schema() As Schema4
    End Class

    Public Class Schema4
        Public Property type() As String
    End Class

    Public Class B2bEkpOdvUploaddokumentrlfoVs
        Public Property post() As Post1
    End Class

    Partial Public Class Post1
        ''' <summary>
        ''' Post1 is declared Partial, so its members may be split across several declarations of
        ''' the class.
        ''' </summary>
        Public Property tags() As String
    End Class

End Class
End Namespace
