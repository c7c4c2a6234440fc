' Web API controller class that declares no members of its own.
Imports System.Net.Http
Imports System.Web.Http
Public Class ValuesController
    Inherits ApiController

End Class
