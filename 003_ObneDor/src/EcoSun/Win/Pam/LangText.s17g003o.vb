Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
''' <summary>
''' s17 g003o: a text with its language, the type of the code-list items' ItemName and Note. The information-card
''' exporters write it as &lt;ItemName Language="sk"&gt;text&lt;/ItemName&gt;: the text is the element's content and the
''' language an unqualified attribute "Language".
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class LangText

    <System.Xml.Serialization.XmlAttributeAttribute("Language")>
    Public Property Language() As String

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As String

End Class
End Namespace
