Imports System.IO
Imports System.IO.Compression
Imports System.Xml.Linq
Imports ObneDor.EcoSun.Data

' Written from the caller (SpolFunES.8 OdosliStavyDoClickEshopCoreAsync: the order states sent to ClickEshop as
' orders.zip in the form field file_data). The exchange format is not in the code: the XML carries what the
' caller logs for each order (VS_OBJ, the state's IdNaBase) under the project name.
Partial Module SpolFunES

    ''' <summary>The states of the orders as XML: orders(project) / order(vs_obj, state_id).</summary>
    Friend Function VytvorClickEshopXml(objednavky As IEnumerable(Of tDokladODPFV), projectName As String) As String
        Dim lXml As New XDocument(New XDeclaration("1.0", "utf-8", Nothing),
            New XElement("orders", New XAttribute("project", If(projectName, "")),
                objednavky.Select(Function(o) New XElement("order",
                    New XElement("vs_obj", If(o.VS_OBJ, "")),
                    New XElement("state_id", If(o.StavOD?.IdNaBase, ""))))))
        Return lXml.Declaration.ToString() & Environment.NewLine & lXml.Root.ToString()
    End Function

    ''' <summary>The XML text (UTF-8) packed as the one entry orders.xml of a zip archive.</summary>
    Friend Function VytvorZip(xml As String) As Byte()
        Using ms As New MemoryStream()
            Using archiv As New ZipArchive(ms, ZipArchiveMode.Create, True)
                Using w As New StreamWriter(archiv.CreateEntry("orders.xml").Open(), New Text.UTF8Encoding(False))
                    w.Write(xml)
                End Using
            End Using
            Return ms.ToArray()
        End Using
    End Function

End Module
