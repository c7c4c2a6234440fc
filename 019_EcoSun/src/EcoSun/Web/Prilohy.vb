' Saves the current request path, and for PridajOrganizacia also an organization, then redirects
' to the attachment form. The two read-only properties expose what was saved.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
  Public Class Prilohy
    Private _organizacia As tOrganizacia
    Private _povodnaUrl As String

    Public ReadOnly Property Organizacia As tOrganizacia
      Get
        Return _organizacia
      End Get
 
    End Property

    Public ReadOnly Property PovodnaUrl As String
      Get
        Return _povodnaUrl
      End Get

    End Property

    Public Sub Pridaj()

      ' Pridaj keeps any organization stored by an earlier PridajOrganizacia call.
      _povodnaUrl = System.Web.HttpContext.Current.Request.Url.AbsolutePath
      System.Web.HttpContext.Current.Response.Redirect("~/Forms/PrilohaBase.aspx")
    End Sub

    Public Sub PridajOrganizacia(lOrganizacia As tOrganizacia)
      _povodnaUrl = System.Web.HttpContext.Current.Request.Url.AbsolutePath
      _organizacia = lOrganizacia
      System.Web.HttpContext.Current.Response.Redirect("~/Forms/PrilohaBase.aspx")
    End Sub

  End Class
End Namespace
