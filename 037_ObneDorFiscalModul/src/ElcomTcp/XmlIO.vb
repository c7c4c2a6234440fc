' Wraps an XML string in an XmlDocument with external resolution disabled and offers two ways to
' find an element's text by name. If parsing fails, the raw text is written to a fixed file on
' drive C, both properties are cleared, and a wrapping exception is thrown.
Option Explicit On

Imports System.Xml

Namespace ElcomTcp
Class XmlIO
    Public ReadOnly Property XmlDokumentString() As String

    Public ReadOnly Property XmlDokument() As XmlDocument

    Public Sub New(ByVal Dokument As String)
        XmlDokumentString = Dokument
        XmlDokument = New XmlDocument
        XmlDokument.XmlResolver = Nothing
        Try
            XmlDokument.LoadXml(Dokument)
        Catch ex As System.Exception
            My.Computer.FileSystem.WriteAllText("c:\xml_chyba.txt", Dokument, False)
            XmlDokumentString = String.Empty
            XmlDokument = Nothing
            Throw New Exception("Nie je možné spracovať XML!", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Searches depth-first in pre-order. It checks the node itself, then walks the children in
    ''' order, returning a child that matches directly or else the first match found inside that
    ''' child's subtree. It returns Nothing when no node has the name.
    ''' </summary>
    Private Function VratXmlNodePodlaNazvu(ByVal Node As XmlNode, ByVal HladanyNazov As String) As XmlNode
        Dim VyslednyNode As XmlNode
        Dim NAJ As XmlNode = Nothing
        If Node.Name <> HladanyNazov Then
            If Node.HasChildNodes Then
                For Each n As XmlNode In Node.ChildNodes
                    If n.Name = HladanyNazov Then
                        VyslednyNode = n
                        Return VyslednyNode
                    End If
                    NAJ = VratXmlNodePodlaNazvu(n, HladanyNazov)
                    If NAJ IsNot Nothing Then Exit For
                Next
            End If
        Else
            NAJ = Node
        End If
        VyslednyNode = NAJ
        Return VyslednyNode
    End Function

    Public Function VratHodnotaXmlNodePodlaNazov2(ByVal Nazov As String) As String
        ' Starts from the second top-level node, which is the root when a declaration precedes it.
        ' If the name is absent, InnerText is read from Nothing and a NullReferenceException
        ' results.
        Return VratXmlNodePodlaNazvu(XmlDokument.ChildNodes(1), Nazov).InnerText
    End Function

    Public Function VratHodnotaXmlNodePodlaNazov(ByVal Nazov As String) As String
        ' The indexer yields Nothing when no element has the tag, so the method returns an empty
        ' string instead of failing. The first element in document order wins.
        Dim N As XmlNode = XmlDokument.GetElementsByTagName(Nazov)(0)
        Dim Ret As String = ""
        If Not N Is Nothing Then Ret = N.InnerText
        Return Ret
    End Function

End Class
End Namespace
