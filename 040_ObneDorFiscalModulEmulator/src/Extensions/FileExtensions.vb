' Ensures a directory exists by creating it when it is missing; on failure it returns False and
' writes the exception message to debug output.
Option Strict Off
Option Explicit On

Imports System.IO

Namespace Extensions
Friend Module FileExtensions

    <System.Runtime.CompilerServices.Extension()>
    Public Function VytvorAdresar(aAdresar As String) As Boolean

        If Directory.Exists(aAdresar) Then
            Return True
        End If

        Try
            Directory.CreateDirectory(aAdresar)
            Return True

        Catch e As Exception
            Debug.WriteLine(e.Message)
            Return False
        End Try
    End Function

End Module
End Namespace
