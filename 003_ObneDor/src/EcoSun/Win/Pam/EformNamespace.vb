' Publishes one URI string constant, usable unqualified wherever this module is visible.
Namespace EcoSun.Win.Pam
Module EformNamespace
    Public Const Ns As String = "http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14"
End Module
End Namespace
