' Groups a person's identity elements, each mapped to its own wrapper class: ID, PersonName, Sex,
' Birth and Citizenship. Sex and Citizenship lead to codelists through Codelist_type_2 and
' Codelist_type_3, while Birth holds a plain date.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PersonData_PhysicalPerson

    <System.Xml.Serialization.XmlElementAttribute("ID")>
    Public Property ID() As eform_Ziadatel_PersonData_PhysicalPerson_ID

    <System.Xml.Serialization.XmlElementAttribute("PersonName")>
    Public Property PersonName() As eform_Ziadatel_PersonData_PhysicalPerson_PersonName

    <System.Xml.Serialization.XmlElementAttribute("Sex")>
    Public Property Sex() As eform_Ziadatel_PersonData_PhysicalPerson_Sex

    ''' <summary>
    ''' Birth wraps DateOfBirth, a value type, so once a Birth object exists its date is always
    ''' written, even if it was never set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Birth")>
    Public Property Birth() As eform_Ziadatel_PersonData_PhysicalPerson_Birth

    <System.Xml.Serialization.XmlElementAttribute("Citizenship")>
    Public Property Citizenship() As eform_Ziadatel_PersonData_PhysicalPerson_Citizenship

End Class
End Namespace
