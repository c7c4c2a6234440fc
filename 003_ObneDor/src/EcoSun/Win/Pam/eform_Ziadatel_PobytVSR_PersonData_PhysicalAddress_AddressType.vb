' Adds one nesting level between the address and its class: the only mapped child is AddressClass,
' whose codelist is Codelist_type_5, so code reading it must check AddressType, AddressClass and
' Codelist for Nothing in turn.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_AddressType

    <System.Xml.Serialization.XmlElementAttribute("AddressClass")>
    Public Property AddressClass() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress_AddressType_AddressClass

End Class
End Namespace
