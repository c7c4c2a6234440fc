Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
''' <summary>
''' s17 g003o: the item of Codelist_type_1, as Codelist_type_4_CodelistItem (ItemCode and a language-tagged ItemName).
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class Codelist_type_1_CodelistItem

    <System.Xml.Serialization.XmlElementAttribute("ItemCode")>
    Public Property ItemCode() As String

    <System.Xml.Serialization.XmlElementAttribute("ItemName")>
    Public Property ItemName() As LangText

End Class
End Namespace
