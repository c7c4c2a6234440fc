' Web API controller deriving from ApiController that declares no action methods of its own.
Imports System.Net.Http
Imports System.Web.Http

Public Class ValuesController
    Inherits System.Web.Http.ApiController

End Class
