Option Strict On
Option Explicit On

Imports System.Xml
Imports System.Xml.Schema

Namespace EcoSun.Win.Pam
    Partial Public NotInheritable Class InformacnaKartaEuXmlExporter
        ' g003e: the schema check Export calls (no part held it): loads the schema through AddSchema (the given xsdPath,
        ' else the embedded one) and returns the validation messages, each formatted by FormatSchemaError; empty = valid.
        Private Shared Function ValidateXml(xml As String, Optional xsdPath As String = Nothing) As List(Of String)
            Dim errors As New List(Of String)
            Dim schemas As New XmlSchemaSet()
            If Not AddSchema(schemas, xsdPath, errors) Then Return errors
            Dim settings As New XmlReaderSettings With {.ValidationType = ValidationType.Schema, .Schemas = schemas, .DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing}
            AddHandler settings.ValidationEventHandler, Sub(sender, e) errors.Add(FormatSchemaError(e))
            Using reader As XmlReader = XmlReader.Create(New IO.StringReader(xml), settings)
                While reader.Read()
                End While
            End Using
            Return errors
        End Function
    End Class
End Namespace
