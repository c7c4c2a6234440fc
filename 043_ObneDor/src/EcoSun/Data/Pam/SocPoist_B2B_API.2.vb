' Plain data classes nested inside SocPoist_B2B_API describe a tree of API description objects. An
' operation (Post) links to its parameters, its request body and its responses. Each response code
' links through content and schema objects to a reference string, and the 500 and 401 responses
' also carry an example with a status info block. The classes hold only auto-implemented
' properties with no logic or validation, so unset numbers read as 0, Booleans as False and
' objects as Nothing, and code reading the tree must check each link for Nothing as it walks down.
Imports System.Math
Imports System.Xml.XPath
Imports DevExpress.Xpo

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Info1, Info2, Info3 and Info4 have the same four members but are separate types, so a value
    ''' of one cannot be assigned to another without copying member by member, and changing one
    ''' shape leaves the others as they were.
    ''' </summary>
    Class Info1
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Class _500
        Public Property description() As String
        Public Property content() As Content2
    End Class

    Class Content2
        Public Property lipa() As Lipa2
    End Class

    Class Lipa2
        Public Property schema() As Schema2
        Public Property example() As Example1
    End Class

    Class Schema2
        Public Property ref() As String
    End Class

    Class Example1
        ''' <summary>
        ''' Declared As Object, so data takes any value, with value types boxed; Example2 and
        ''' Example3 use a slot named code instead.
        ''' </summary>
        Public Property data() As Object
        Public Property info() As Info2
    End Class

    Class Info2
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Class Parameter
        Public Property name() As String
        ''' <summary>
        ''' VB identifiers can't begin with a digit, and In and Enum are keywords, so these members
        ''' and the _200, _500 and _401 properties carry a leading underscore.
        ''' </summary>
        Public Property _in() As String
        Public Property required() As Boolean
        Public Property schema() As Schema3
    End Class


    Class Schema3
        Public Property type() As String
        Public Property _enum() As String
    End Class

    ''' <summary>
    ''' tags, parameters and requestBody each hold a single value rather than a collection, so one
    ''' operation carries one tag string and at most one parameter.
    ''' </summary>
    Class Post
        Public Property tags() As String
        Public Property operationId() As String
        Public Property parameters() As Parameter1
        Public Property requestBody() As Requestbody
        Public Property responses() As Responses1
    End Class

    Class Requestbody
        Public Property content() As Content3
        Public Property required() As Boolean
    End Class

    Class Content3
        Public Property applicationjson() As ApplicationJson
    End Class

    Class ApplicationJson
        Public Property schema() As Schema4
    End Class

    Class Schema4
        Public Property oneOf() As Oneof
    End Class

    Class Oneof
        Public Property ref() As String
    End Class

    ''' <summary>
    ''' Each status code has its own chain of types, and only the 500 and 401 branches include an
    ''' example object.
    ''' </summary>
    Class Responses1
        Public Property _200() As _2001
        Public Property _500() As _5001
        Public Property _401() As _4011
    End Class

    Class _2001
        Public Property description() As String
        Public Property content() As Content4
    End Class

    Class Content4
        Public Property lipa() As Lipa3
    End Class

    Class Lipa3
        Public Property schema() As Schema5
    End Class

    Class Schema5
        Public Property ref() As String
    End Class

    Class _5001
        Public Property description() As String
        Public Property content() As Content5
    End Class

    Class Content5
        Public Property lipa() As Lipa4
    End Class

    Class Lipa4
        Public Property schema() As Schema6
        Public Property example() As Example2
    End Class

    Class Schema6
        Public Property ref() As String
    End Class

    Class Example2
        Public Property code() As Object
        Public Property info() As Info3
    End Class

    Class Info3
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Class _4011
        Public Property description() As String
        Public Property content() As Content6
    End Class

    Class Content6
        Public Property lipa() As Lipa5
    End Class

    Class Lipa5
        Public Property schema() As Schema7
        Public Property example() As Example3
    End Class

    Class Schema7
        Public Property ref() As String
    End Class

    Class Example3
        Public Property code() As Object
        Public Property info() As Info4
    End Class

    Class Info4
        Public Property statusKod() As Integer
        Public Property trvanieMs() As Integer
        Public Property errorKod() As String
        Public Property errorSprava() As String
    End Class

    Class Parameter1
        Public Property name() As String
        Public Property _in() As String
        Public Property required() As Boolean
        Public Property schema() As Schema8
    End Class
End Class
End Namespace
