Imports ObneDor.Fw.Data.DbObject

Namespace Sds.API.Models

    ''' <summary>
    ''' Plain holder with no validation; nothing checks that Code and Code3 have two and three
    ''' characters.
    ''' </summary>
    Public Class CountryData

        ''' <summary>
        ''' Country Name
        ''' </summary>
        Public Property Name As String
        ''' <summary>
        ''' Country 2-digits code
        ''' </summary>
        Public Property Code As String
        ''' <summary>
        ''' Country 3-digits code
        ''' </summary>
        Public Property Code3 As String

    End Class

End Namespace
