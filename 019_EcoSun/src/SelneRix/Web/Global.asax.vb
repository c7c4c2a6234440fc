' Logs lifecycle events and prepares per-session state. Application start, application errors and
' session starts each append a timestamped line to App_Data/GlobalAsax.log. Session_Start records
' the client IP in the shared session object, sets Slovak culture on the request thread, and
' stores a per-session image directory path. Session_End later reads that stored path and deletes
' the directory, so it depends on Session_Start having run first.
Imports System.Web.SessionState
Imports ObneDor.Fw.Data
Imports DevExpress.Web.ASPxClasses

Namespace SelneRix.Web
Public Class Global_asax
    Inherits System.Web.HttpApplication

    ''' <summary>
    ''' Starts True and is set to False by Application_Start, so it reads True only until the
    ''' application has started.
    ''' </summary>
    Public Shared IsDesignModeWeb As Boolean = True

#Region "JEDNODUCHY SYSTEM LOGGING MECHANSIM"
    ''' <summary>
    ''' REMOTE_ADDR is the address of the directly connected client, so a proxy in front of the site
    ''' shows up as the proxy's address.
    ''' </summary>
    Private Function VratIP() As String
        Return Request.ServerVariables("REMOTE_ADDR")
    End Function
    Private Sub ZapisLOG(ByVal Text As String)
        ' The file is opened in append mode with code page 1250 and closed again on every call;
        ' any exception is swallowed, so a logging failure never reaches the event handler.
        Dim suborCesta As String = System.Web.HttpContext.Current.Server.MapPath("~/App_Data/GlobalAsax.log")
        Dim text1 As String = ""
        Dim cudzi_subor As IO.StreamWriter
        Dim OK As Boolean = True

        ' For example, ZapisLOG("Application_Start") writes "<current time> - Application_Start"
        ' followed by CRLF.
        text1 = String.Format("{0} - {1}{2}", Now.ToString, Text, vbCrLf)
        Try
            cudzi_subor = New IO.StreamWriter(suborCesta, True, System.Text.Encoding.GetEncoding(1250))
            cudzi_subor.Write(text1)
            cudzi_subor.Close()
        Catch ex As Exception
            OK = False
        End Try
    End Sub
#End Region


    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        ZapisLOG("Application_Start")

        IsDesignModeWeb = False
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs

        ZapisLOG("Application_Error")
    End Sub

    ' uzivatelske data - NIE user:userko.ini 
    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the session is started

        SessionSelneRix.Aktualna.IP = VratIP()
        ZapisLOG(String.Format("Session_Start, IP: {0}", SessionSelneRix.Aktualna.IP))

        ' This sets the culture only on the thread serving the request that starts the session.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("sk-SK")
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("sk")

        ' The folder is keyed by SessionID, so each session gets its own image folder under
        ' ~/Temp.
        Session("HtmlImageDir") = String.Format("~/Temp/{0}/HtmlEdit/Images/", Session.SessionID)
        ' The physical path is stored because Session_End has no HttpContext through which to call
        ' MapPath.
        Session("HtmlImageDirServer") = System.Web.HttpContext.Current.Server.MapPath(String.Format("~/Temp/{0}/HtmlEdit/Images/", Session.SessionID))
    End Sub

    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
        ' vymazat premenne specificke pre session
        Dim HtmlImageDirServer As String = Session("HtmlImageDirServer").ToString
        ' The directory is deleted only if it was actually created, and all of its contents are
        ' removed with it.
        If Not String.IsNullOrEmpty(HtmlImageDirServer) Then
            If My.Computer.FileSystem.DirectoryExists(HtmlImageDirServer) Then
                My.Computer.FileSystem.DeleteDirectory(HtmlImageDirServer, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End If
    End Sub

End Class
End Namespace
