' Renders the home page view with its title set in ViewData.
Imports System.Web.Mvc

Public Class HomeController
    Inherits System.Web.Mvc.Controller

    Function Index() As ActionResult

        ViewData("Title") = "Home Page"

        Return View()
    End Function

End Class
