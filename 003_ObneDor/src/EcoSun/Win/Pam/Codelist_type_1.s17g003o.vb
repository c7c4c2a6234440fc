Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
''' <summary>
''' s17 g003o: the form's code-list type 1, which the e-form classes name and no part held; written in the shape of
''' its siblings Codelist_type_3/4/5 (a code-list code and one item), as the exporters write every Codelist element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class Codelist_type_1

    <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>
    Public Property CodelistCode() As String

    <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>
    Public Property CodelistItem() As Codelist_type_1_CodelistItem

End Class
End Namespace
