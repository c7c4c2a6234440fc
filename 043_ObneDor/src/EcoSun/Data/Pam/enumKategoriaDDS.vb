' Four DDS categories, valued 1–4 to match each name and description.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumKategoriaDDS
<Description("Kategória 1")> Kategória_1 = 1
<Description("Kategória 2")> Kategória_2 = 2
<Description("Kategória 3")> Kategória_3 = 3
<Description("Kategória 4")> Kategória_4 = 4
End Enum
End Namespace
