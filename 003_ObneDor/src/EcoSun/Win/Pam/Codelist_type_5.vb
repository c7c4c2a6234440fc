' Codelist reference used by the address-class element, where CodelistCode names the list and
' CodelistItem, of type Codelist_type_5_CodelistItem, holds the selected entry.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class Codelist_type_5

    <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>
    Public Property CodelistCode() As String

    <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>
    Public Property CodelistItem() As Codelist_type_5_CodelistItem

End Class
End Namespace
