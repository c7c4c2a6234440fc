' Holds the endpoint's JSON reply, plus local factories for a plain success or a failure with
' error code 1000.
Imports Newtonsoft.Json
Public Class CustomerResponse
    <JsonProperty("prestaCustomerId")>
    Public Property PrestaCustomerId As Long
    <JsonProperty("errorCode")>
    Public Property ErrorCode As Integer
    <JsonProperty("errorMessage")>
    Public Property ErrorMessage As String
    <JsonProperty("success")>
    Public Property Success As Boolean

    Public Shared Function CreateWithSuccess() As CustomerResponse
        Return New CustomerResponse() With {
            .Success = True
        }
    End Function
    ''' <summary>
    ''' SyncCustomer reads code 1000 as a definite failure and returns False.
    ''' </summary>
    Public Shared Function CreateWithErrorMessage(errorMessage As String) As CustomerResponse
        Return New CustomerResponse() With {
            .ErrorCode = 1000,
            .ErrorMessage = errorMessage,
            .Success = False
        }
    End Function
End Class
