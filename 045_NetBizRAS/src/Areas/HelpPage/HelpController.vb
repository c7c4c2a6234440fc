' Serves the Web API help pages. Index lists the API descriptions from the configuration's API
' explorer. Api renders one API's model found by its id, and ResourceModel renders a generated
' model description found by name. Each action reads the HttpConfiguration stored at construction,
' and a null id or an unknown id or name falls back to the Error view.
Imports System.Web.Http
Imports System.Web.Mvc
Imports NetBizRAS.Areas.HelpPage.Models
Imports NetBizRAS.Areas.HelpPage.ModelDescriptions

Namespace Areas.HelpPage
    ''' <summary>
    ''' The controller that will handle requests for the help page.
    ''' </summary>
    Public Class HelpController
        Inherits Controller

        Private _defaultConfig As HttpConfiguration

        Public Sub New()
            ' Uses the global Web API configuration when no configuration is passed in.
            Me.New(GlobalConfiguration.Configuration)
        End Sub

        Public Sub New(config As HttpConfiguration)
            Me._defaultConfig = config
        End Sub

        Public Function Index() As ActionResult
            ' The documentation provider goes through ViewData because the view's model is the
            ' description collection.
            Me.ViewData(ViewDataConstants.DocumentationProvider) = Me._defaultConfig.[Services].GetDocumentationProvider()
            Return View(Me._defaultConfig.[Services].GetApiExplorer().ApiDescriptions)
        End Function

        Public Function Api(apiId As String) As ActionResult
            If apiId IsNot Nothing Then
                Dim apiModel = Me._defaultConfig.GetHelpPageApiModel(apiId)
                If apiModel IsNot Nothing Then
                    Return View(apiModel)
                End If
            End If

            Return View("Error")
        End Function

        Public Function ResourceModel(modelName As String) As ActionResult
            Dim modelDescriptionGenerator = Me._defaultConfig.GetModelDescriptionGenerator()
            Dim modelDescription As ModelDescription = Nothing
            If modelDescriptionGenerator.GeneratedModels.TryGetValue(modelName, modelDescription) Then
                Return View(modelDescription)
            End If

            Return View("Error")
        End Function
    End Class
End Namespace
