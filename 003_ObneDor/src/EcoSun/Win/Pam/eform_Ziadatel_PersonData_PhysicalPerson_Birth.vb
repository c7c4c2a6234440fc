' Holds the date of birth; DataType "date" makes XmlSerializer write only the yyyy-MM-dd part, so
' an unset value is written as 0001-01-01.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Ziadatel_PersonData_PhysicalPerson_Birth

    <System.Xml.Serialization.XmlElementAttribute("DateOfBirth", DataType:="date")>
    Public Property DateOfBirth() As Date

End Class
End Namespace
