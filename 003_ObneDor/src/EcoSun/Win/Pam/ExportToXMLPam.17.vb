' Serializes a 2026 overview document into an indented UTF-8 XML file at the path held in the
' shared class field lCielovyXMLsubor.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

    Partial Public Class ExportToXMLPam

#Region "XmlExportPrehlad"

        Public Sub VytvorSuborXMLzObjektu2026(lXmlPrehlad As XmlSerializer, Prehlad As DuPrehlad2026.dokument)
            Dim lXmlSettings As New XmlWriterSettings
            Dim lFileStream As FileStream

            lXmlSettings.Indent = True
            lXmlSettings.Encoding = System.Text.Encoding.UTF8

            ' FileMode.Create replaces any existing file at that path.
            lFileStream = New FileStream(lCielovyXMLsubor, FileMode.Create)
            Dim lXmlWriterAItsSettings As XmlWriter = XmlWriter.Create(lFileStream, lXmlSettings)

            lXmlPrehlad.Serialize(lXmlWriterAItsSettings, Prehlad)
            ' The writer is closed before the stream so its buffered XML is flushed into the file.
            lXmlWriterAItsSettings.Close()
            lFileStream.Close()
        End Sub

#End Region

    End Class

End Namespace
