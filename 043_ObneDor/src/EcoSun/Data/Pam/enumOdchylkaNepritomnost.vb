' Deviations (0, the default) or absences (1), with display text.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumOdchylkaNepritomnost
  <Description("Odchýlky")> Odchýlky = 0
  <Description("Neprítomnosti")> Neprítomnosť = 1
End Enum
End Namespace
