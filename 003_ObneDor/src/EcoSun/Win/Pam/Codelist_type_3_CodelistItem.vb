' Describes one chosen codelist entry as three parts: its code, its display name and an optional
' note, with the last two held as LangText values.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class Codelist_type_3_CodelistItem

    <System.Xml.Serialization.XmlElementAttribute("ItemCode")>
    Public Property ItemCode() As String

    <System.Xml.Serialization.XmlElementAttribute("ItemName")>
    Public Property ItemName() As LangText

    ''' <summary>
    ''' Of the item types here, only this one maps Note; the type_4 and type_5 items carry just a
    ''' code and a name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Note")>
    Public Property Note() As LangText

End Class
End Namespace
