' Holds the address class as a Codelist_type_5 reference, the only use of Codelist_type_5 in these
' files, and it has no free-text alternative.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_AddressType_AddressClass

    <System.Xml.Serialization.XmlElementAttribute("Codelist")>
    Public Property Codelist() As Codelist_type_5

End Class
End Namespace
