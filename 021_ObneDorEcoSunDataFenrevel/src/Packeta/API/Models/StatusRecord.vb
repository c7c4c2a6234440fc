' One packet status entry read by XmlSerializer: a timestamp, a StatusCodeType code with its code
' text and status text, and the current and destination branch ids.
Imports System.Xml.Serialization

Namespace Packeta.API.Models
    Public Class StatusRecord
        ''' <summary>
        ''' The property is named Time but maps to the element dateTime.
        ''' </summary>
        <XmlElement("dateTime")>
        Public Property Time As Date
        <XmlElement("statusCode")>
        Public Property StatusCode As StatusCodeType
        <XmlElement("codeText")>
        Public Property CodeText As String
        <XmlElement("statusText")>
        Public Property StatusText As String
        <XmlElement("branchId")>
        Public Property BranchId As UInt32
        <XmlElement("destinationBranchId")>
        Public Property DestinationBranchId As UInt32
    End Class

End Namespace
