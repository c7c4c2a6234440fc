' Same shape as Codelist_type_3, but its CodelistItem is Codelist_type_4_CodelistItem, which has
' no Note; in these files only eform_Ziadatel_Vzdelanie refers to it.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class Codelist_type_4

    <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>
    Public Property CodelistCode() As String

    <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>
    Public Property CodelistItem() As Codelist_type_4_CodelistItem

End Class
End Namespace
