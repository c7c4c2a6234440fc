' Gives the region as either a Codelist_type_1 reference or NonCodelistData text; each is written
' only when it is not Nothing, so a Region object with neither set serializes as an empty element.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_Region

    <System.Xml.Serialization.XmlElementAttribute("Codelist")>
    Public Property Codelist() As Codelist_type_1

    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>
    Public Property NonCodelistData() As String

End Class
End Namespace
