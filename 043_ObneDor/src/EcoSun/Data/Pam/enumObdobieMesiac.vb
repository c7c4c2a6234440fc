' Months January–December numbered 1–12, matching DateTime.Month; 0 names no member.
Namespace EcoSun.Data.Pam
Public Enum enumObdobieMesiac
  Január = 1
  Február = 2
  Marec = 3
  Apríl = 4
  Máj = 5
  Jún = 6
  Júl = 7
  August = 8
  September = 9
  Október = 10
  November = 11
  December = 12
End Enum
End Namespace
