Option Strict On
Option Explicit On

Imports System.Xml
Imports System.Xml.Schema

Namespace EcoSun.Win.Pam
    Partial Public NotInheritable Class InformacnaKartaKoniecXmlExporter
        ' g003e: the schema check ExportCore/ValidateEuXml/ValidateThirdCountryXml call (no part held it): loads the EU
        ' (1.11) or third-country (1.9) schema through AddSchema (the given xsdPath, else the embedded one) and returns
        ' the validation messages, each formatted by FormatSchemaError; empty = valid.
        Private Shared Function ValidateXmlCore(xml As String, thirdCountry As Boolean, xsdPath As String) As List(Of String)
            Dim errors As New List(Of String)
            Dim schemas As New XmlSchemaSet()
            Dim added As Boolean = If(thirdCountry,
                AddSchema(schemas, ThirdCountrySchemaNamespace, ThirdCountrySchemaResourceName, xsdPath, errors),
                AddSchema(schemas, EuSchemaNamespace, EuSchemaResourceName, xsdPath, errors))
            If Not added Then Return errors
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
