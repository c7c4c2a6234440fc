' Builds the message grid's entries: a replacement for the New item and a reply item. When the
' request carries Oid, the new-message script opens the edit page through OpenWindowVezba with a
' link parameter.
Imports System.Web

Namespace EcoSun.Web
Public Class menuSpravy
    Inherits menuDefault
    ''' <summary>
    ''' Without a request, oRequest stays Nothing and the new-message entry uses the plain script.
    ''' </summary>
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)


    End Sub

    Sub New(ByVal EditMod As Boolean, ByVal lRequest As HttpRequest)
        MyBase.New(EditMod, lRequest)


    End Sub


    Public Overrides Sub PridajPolozkyMenu()
        Dim param As String = ""
        If Not oRequest Is Nothing Then
            Dim zaznamOid = oRequest.Params.Item("Oid")
            If Not zaznamOid Is Nothing Then
                ' Example: Oid=42 gives &Command=VazbaUloha2&MainOid=42.
                param = "&Command=VazbaUloha2&MainOid=" + zaznamOid
            End If
        End If

        pol = GetstrucMenu()
        pol.Meno = "Novasprava"
        pol.Text = "Nová správa"
        pol.ObrazokUrl = "~/Images/Sprava16x16.png"
        If String.IsNullOrEmpty(param) Then
            pol.JavaScript = "OpenWindow(grid.cpEditPage, 1,'');"
        Else
            ' The parameter is encoded for a single-quoted JavaScript string before it is
            ' embedded.
            pol.JavaScript = "OpenWindowVezba(grid.cpEditPage, 0,'" + HttpUtility.JavaScriptStringEncode(param) + "');"
        End If
        pol.Rodic = "New"
        pol.Nahradnik = True
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Odpovedat"
        pol.Text = "Odpovedať"
        pol.ObrazokUrl = "~/Images/Sprava16x16Odpoved.png"
        pol.JavaScript = "OpenWindowVezba(grid.cpEditPage, 0,'?','Vezba');"
        Vrat.Add(pol)

    End Sub
End Class
End Namespace
