' s13g002h: the column-name constants (C_<member> = "<member>", as tOrganizacia.C_Oid and tOrganizaciaRelacia.C_Organizacia)
' that 002's EditVykonovaNorma binds its editors and lookups by; each names the member of that class (or, for the lookup
' display members on tVykonovaNorma, of the lookup's row class: tPracaTrieda.IdSadzba, tNormaUroven.NazovKod,
' tKoeficientObsluhy.NazovKoeficient).

Partial Public Class tVykonovaNorma
    Public Const C_Finalna As String = "Finalna"
    Public Const C_IdSadzba As String = "IdSadzba"
    Public Const C_JednotkovyCas As String = "JednotkovyCas"
    Public Const C_KusyZaHod As String = "KusyZaHod"
    Public Const C_Nazov As String = "Nazov"
    Public Const C_NazovKod As String = "NazovKod"
    Public Const C_NazovKoeficient As String = "NazovKoeficient"
    Public Const C_NormoMinuty As String = "NormoMinuty"
    Public Const C_NormoMinutyDavka As String = "NormoMinutyDavka"
    Public Const C_NormoMinutyDavkaOptimalna As String = "NormoMinutyDavkaOptimalna"
    Public Const C_NormoSadzba As String = "NormoSadzba"
    Public Const C_NormoSadzbaDavka As String = "NormoSadzbaDavka"
    Public Const C_NormoSadzbaDavkaOptimalna As String = "NormoSadzbaDavkaOptimalna"
    Public Const C_PocetRezov As String = "PocetRezov"
    Public Const C_Popis As String = "Popis"
    Public Const C_PripravnyCas As String = "PripravnyCas"
    Public Const C_Sadzba As String = "Sadzba"
End Class

Partial Public Class tVyrobnaOperacia
    Public Const C_Kod As String = "Kod"
    Public Const C_KodNazov As String = "KodNazov"
    Public Const C_Nazov As String = "Nazov"
End Class

Partial Public Class tPracaTrieda
    Public Const C_IDTriedy As String = "IDTriedy"
    Public Const C_Sadzba As String = "Sadzba"
End Class

Partial Public Class tNormaUroven
    Public Const C_Kod As String = "Kod"
    Public Const C_Nazov As String = "Nazov"
End Class

Partial Public Class tKoeficientObsluhy
    Public Const C_Koeficient As String = "Koeficient"
    Public Const C_Nazov As String = "Nazov"
End Class
