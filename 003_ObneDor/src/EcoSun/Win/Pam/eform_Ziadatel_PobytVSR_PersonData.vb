' Wrapper whose only mapped child is PhysicalAddress, so the address nests under a PersonData
' element of its own; a missing element leaves PhysicalAddress Nothing.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PobytVSR_PersonData

    <System.Xml.Serialization.XmlElementAttribute("PhysicalAddress")>
    Public Property PhysicalAddress() As eform_Ziadatel_PobytVSR_PersonData_PhysicalAddress

End Class
End Namespace
