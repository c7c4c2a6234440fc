' Serves customer reads and a customer write for the data set named by DataId, delegating each
' call to a CustomerHelper built per request.
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web
Imports System.Web.Http
Imports System.Web.Http.Description


Namespace Controllers
    Public Class CustomerController
        Inherits ApiController

        ' GET api/{DataId}/customers
        <Route("api/{DataId}/customers")>
        Public Function GetAllCustomers(ByVal DataId As String) As List(Of Customer)
            Dim Helper As New CustomerHelper(DataId)
            Return Helper.GetCustomers(Guid.Empty)
        End Function

        ' GET api/{DataId}/customers/5
        <Route("api/{DataId}/customers/{CustomerId}")>
        Public Function GetCustomer(ByVal DataId As String, ByVal CustomerId As String) As Customer
            Dim Helper As New CustomerHelper(DataId)
            Dim Oid As Guid = Guid.Parse(CustomerId)
            Dim Customers As List(Of Customer) = Helper.GetCustomers(Oid)
            ' An id with no match gives Nothing; if several entries come back, only the first is
            ' returned.
            If Customers.Count = 0 Then Return Nothing
            Return Customers(0)
        End Function

        ' PUT api/{DataId}/customer
        <Route("api/{DataId}/customer")>
        <ResponseType(GetType(Boolean))>
        Public Function PutCustomer(ByVal DataId As String, <FromBody> ByVal customer As CustomerWriteModel) As HttpResponseMessage
            ' A body that did not bind leaves customer as Nothing, and ApiHelper.GetErrors builds
            ' the response from ModelState under the key Customer before any helper is created.
            If customer Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Customer")
            Dim Helper As New CustomerHelper(DataId)
            Dim Result As Boolean = Helper.UlozZakaznika(customer)
            ' The Boolean from UlozZakaznika is sent with status 200; the ResponseType attribute
            ' documents that body type, since the signature only says HttpResponseMessage.
            Return Request.CreateResponse(HttpStatusCode.OK, Result)
        End Function

    End Class
End Namespace
