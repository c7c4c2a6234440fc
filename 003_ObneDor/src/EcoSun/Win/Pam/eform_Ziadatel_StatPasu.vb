' Wraps a single Codelist element of type Codelist_type_3, the same shape as the citizenship
' wrapper, so the same item type with its optional Note applies.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_StatPasu

    <System.Xml.Serialization.XmlElementAttribute("Codelist")>
    Public Property Codelist() As Codelist_type_3

End Class
End Namespace
