' Wrapper whose only mapped child is PhysicalPerson; an absent element leaves that property
' Nothing, so readers must check it before reaching the nested ID, name, sex, birth and
' citizenship.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PersonData

    <System.Xml.Serialization.XmlElementAttribute("PhysicalPerson")>
    Public Property PhysicalPerson() As eform_Ziadatel_PersonData_PhysicalPerson

End Class
End Namespace
