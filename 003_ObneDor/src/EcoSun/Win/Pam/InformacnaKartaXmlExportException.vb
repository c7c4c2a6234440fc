' Builds an export exception whose message appends each validation error on its own dash-prefixed
' line and keeps the errors as a read-only list.
Namespace EcoSun.Win.Pam
    Public Class InformacnaKartaXmlExportException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal errors As IEnumerable(Of String))
            MyBase.New(BuildMessage(message, errors))
            Me.Errors = errors.ToList().AsReadOnly()
        End Sub

        Public ReadOnly Property Errors As IList(Of String)

        Private Shared Function BuildMessage(ByVal message As String, ByVal errors As IEnumerable(Of String)) As String
            Dim errorList As List(Of String) = errors.ToList()
            If errorList.Count = 0 Then
                Return message
            End If

            ' For example, message "Chyba" with errors "a" and "b" gives "Chyba", then "- a", then
            ' "- b", each on its own line.
            Return message & Environment.NewLine & "- " & String.Join(Environment.NewLine & "- ", errorList)
        End Function
    End Class
End Namespace
