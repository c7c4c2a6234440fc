' Serves the employee list and one employee of the route's DataId through a new EmployeeHelper per
' request. Both actions call GetEmployees, with Guid.Empty for the list and the route's id for one
' employee. A thrown exception becomes a 500 with the innermost exception's message.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Namespace Controllers
    Public Class EmployeeController
        Inherits ApiController

        ' GET api/{DataId}/employees
        <Route("api/{DataId}/employees")>
        Public Function GetAllEmployees(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New EmployeeHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetEmployees(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/employees/5
        <Route("api/{DataId}/employees/{EmployeeId:guid}")>
        Public Function GetEmployee(ByVal DataId As String, ByVal EmployeeId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New EmployeeHelper(DataId)
                Dim Employees As List(Of Employee) = Helper.GetEmployees(EmployeeId)
                ' An empty list answers 404; a non-empty one sends only its first element,
                ' unwrapped.
                If Employees.Count = 0 Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Employees(0))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
