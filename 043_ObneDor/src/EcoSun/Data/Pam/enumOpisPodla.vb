' Listing basis: by employee (0, the default) or by kind (1).
Imports System.ComponentModel
Namespace EcoSun.Data.Pam
Public Enum enumOpisPodla
  <Description("Podľa zamestnanca")> Podľa_zamestnanca = 0
  <Description("Podľa druhu")> Podľa_druhu = 1
End Enum
End Namespace
