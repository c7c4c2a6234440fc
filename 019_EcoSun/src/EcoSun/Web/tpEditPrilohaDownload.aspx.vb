' Sends an attachment's stored bytes to the browser as a download. It writes them to a per-user
' folder under App_Data/DownloadTemp, named by the user's Oid. It then streams that file with an
' attachment Content-Disposition header and ends the response.
Imports System.Web
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class tpEditPrilohaDownload
    Inherits tpEdit

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim b As tPriloha = DirectCast(EditControl.EditObject, tPriloha)
        Dim adresar As New System.IO.DirectoryInfo(Server.MapPath(String.Format("~/App_Data/DownloadTemp/{0}", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid)))
        Dim nazov As String = System.IO.Path.GetFileName(b.NazovSuboru)
        Dim c As New System.IO.FileInfo(System.IO.Path.Combine(adresar.FullName, nazov))
        ' The stored name is cut to its file part, and the combined path must sit directly in the
        ' user folder. Empty names and names that would resolve elsewhere are refused with HTTP
        ' 400 before anything touches the disk.
        If String.IsNullOrEmpty(nazov) OrElse Not String.Equals(c.DirectoryName, adresar.FullName.TrimEnd(System.IO.Path.DirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then
            Throw New HttpException(400, "Neplatný názov súboru.")
        End If
        If Not My.Computer.FileSystem.DirectoryExists(c.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(c.DirectoryName)
        End If
        If c.Exists Then
            c.Delete()
        End If
        My.Computer.FileSystem.WriteAllBytes(c.FullName, b.Data, False)

        Response.Clear()
        Response.AddHeader("Content-Disposition", String.Format("attachment; filename={0}", HttpUtility.UrlPathEncode(b.NazovSuboru)))
        ' The length comes from the byte array just written, so it matches the transmitted file.
        Response.AppendHeader("Content-Length", b.Data.Length.ToString)
        Response.ContentType = "image/x-png"

        Response.TransmitFile(c.FullName)
        ' Ending the response stops further page processing once the file has been sent.
        Response.End()
    End Sub
End Class
End Namespace
