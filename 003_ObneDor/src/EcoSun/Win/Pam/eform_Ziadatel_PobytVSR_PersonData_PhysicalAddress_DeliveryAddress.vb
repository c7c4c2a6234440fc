' Holds only the postal code, as a string rather than a number, so leading zeros and spacing
' survive a round trip through the XML.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_DeliveryAddress

    <System.Xml.Serialization.XmlElementAttribute("PostalCode")>
    Public Property PostalCode() As String

End Class
End Namespace
