' Binds one entry of Codelist_type_4 to an ItemCode string and a LangText ItemName; XmlSerializer
' skips a Note element by default, since no property here can receive it.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class Codelist_type_4_CodelistItem

    <System.Xml.Serialization.XmlElementAttribute("ItemCode")>
    Public Property ItemCode() As String

    <System.Xml.Serialization.XmlElementAttribute("ItemName")>
    Public Property ItemName() As LangText

End Class
End Namespace
