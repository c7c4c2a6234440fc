' Carries five free-form text parameters, Parameter1 through Parameter5; each stays Nothing until
' a caller assigns it.
Imports ObneDor.Fw.Data.DbObject

Namespace Sds.API.Models

    Public Class SpecialParametersData

        Public Property Parameter1 As String
        Public Property Parameter2 As String
        Public Property Parameter3 As String
        Public Property Parameter4 As String
        Public Property Parameter5 As String

    End Class

End Namespace
