Imports ObneDor.Fw.Data.DbObject

Namespace Sds.API.Models

    ''' <summary>
    ''' Plain holder; both values are free strings with no format check.
    ''' </summary>
    Public Class CurrencyData

        ''' <summary>
        ''' Currency code
        ''' </summary>
        Public Property Name As String
        ''' <summary>
        ''' Currency name code
        ''' </summary>
        Public Property Code As String

    End Class

End Namespace
