' Wraps one Codelist element typed Codelist_type_4, the only user of that type in these files, so
' its selected item carries a code and a name but no Note.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_Vzdelanie

    <System.Xml.Serialization.XmlElementAttribute("Codelist")>
    Public Property Codelist() As Codelist_type_4

End Class
End Namespace
