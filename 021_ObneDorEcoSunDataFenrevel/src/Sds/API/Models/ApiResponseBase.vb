' Generic response base where a non-empty Title marks failure, and GetAllErrors combines Title
' with the typed Errors text.
Namespace Sds.API.Models
Public Class ApiResponseBase(Of E As IErrorDescription)
    Public Property Title As String
    Public Property Errors As E

    Public ReadOnly Property HaveErrors As Boolean
        Get
            Return Not String.IsNullOrEmpty(Me.Title)
        End Get
    End Property

    Public Function GetAllErrors() As String
        If Not Me.HaveErrors Then
            Return "No errors!"
        Else
            Dim b As New System.Text.StringBuilder()
            b.AppendLine(Me.Title)
            ' Details are added only when Errors is set, so a Title alone still produces output.
            If Me.Errors IsNot Nothing Then b.AppendLine(Me.Errors.GetAllErrors())
            Return b.ToString()
        End If
    End Function
End Class
End Namespace
