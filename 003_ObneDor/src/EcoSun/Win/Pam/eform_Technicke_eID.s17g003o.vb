Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam
''' <summary>
''' s17 g003o: the form's technical element Technicke_eID, which the root class eform names and no part held. No code
''' reads or fills it (the exporters do not write it), so it has no members: when set it is written as an empty
''' element, when Nothing it is left out.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
Public Class eform_Technicke_eID

End Class
End Namespace
