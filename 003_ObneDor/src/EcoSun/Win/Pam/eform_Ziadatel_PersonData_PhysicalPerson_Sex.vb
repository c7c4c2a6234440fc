' Wraps the sex value in a single Codelist element typed Codelist_type_2; it has no free-text
' fallback, unlike the address parts that add NonCodelistData.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PersonData_PhysicalPerson_Sex

    <System.Xml.Serialization.XmlElementAttribute("Codelist")>
    Public Property Codelist() As Codelist_type_2

End Class
End Namespace
