' Written from its caller (014 TlacakOblubeneHelper.NacitajOblubene: a favourites XML file that does not parse is
' deleted, so the XML data layer starts it again empty): whether an XML file can be read.
Partial Public Module Subory

    ''' <summary>
    ''' False, keď súbor existuje a nedá sa načítať ako XML. Súbor, ktorý neexistuje, nie je chybný
    ''' (volajúci by ho inak mazal), vráti True.
    ''' </summary>
    Public Function IsXmlFileValid(ByVal pSubor As String) As Boolean
        If String.IsNullOrEmpty(pSubor) OrElse Not System.IO.File.Exists(pSubor) Then Return True
        Try
            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(pSubor)
                While reader.Read()
                End While
            End Using
            Return True
        Catch ex As System.Xml.XmlException
            Return False
        End Try
    End Function

End Module
