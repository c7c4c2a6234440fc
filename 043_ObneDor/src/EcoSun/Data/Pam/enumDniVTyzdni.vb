' Weekday codes: Neurčený is 0, Nedeľa 10, Pondelok–Sobota 11–16.
Namespace EcoSun.Data.Pam
Public Enum enumDniVTyzdni
  Neurčený
  Pondelok = 11
  Utorok = 12
  Streda = 13
  Štvrtok = 14
  Piatok = 15
  Sobota = 16
  Nedeľa = 10
End Enum
End Namespace
