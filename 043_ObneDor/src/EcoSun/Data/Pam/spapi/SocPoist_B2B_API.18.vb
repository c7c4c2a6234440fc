' Nested data classes inside the partial SocPoist_B2B_API class, each exposing a type string;
' Enumerations and Riadokprilohyvppdbdto also hold a second object through items and properties.
Imports ObneDor.EcoSun.Data.Pam.spapi
Namespace EcoSun.Data.Pam.spapi

Partial Public Class SocPoist_B2B_API

#Region "DataContracts"
	Partial Public Class Pjcpobocka
	End Class
    ''' <summary>
    ''' Pairs its own type string with an Items14 instance, whose only member is another type
    ''' string.
    ''' </summary>
    Public Class Enumerations

        Public Property type() As String

        Public Property items As Items14

    End Class

    Public Class Items14

        Public Property type() As String

    End Class


    Public Class Pobockapscobec

        Public Property type() As String

    End Class


    Public Class Pobockakod3

        Public Property type() As String

    End Class


    Public Class Pobockaorcislo

        Public Property type() As String

    End Class


    Public Class Pobockaulica

        Public Property type() As String

    End Class


    Public Class Pobockakod2

        Public Property type() As String

    End Class


    Public Class Pobockanazov

        Public Property type() As String

    End Class


    Public Class Pobockaobec

        Public Property type() As String

    End Class


    Public Class Pobockasupcislo

        Public Property type() As String

    End Class


    Public Class Riadokprilohyvppdbdto

        Public Property type() As String

        ''' <summary>
        ''' Holds a Properties37 object next to the type string; it stays Nothing until assigned,
        ''' like every reference property here.
        ''' </summary>
        Public Property properties As Properties37

    End Class
#End Region
End Class
End Namespace
