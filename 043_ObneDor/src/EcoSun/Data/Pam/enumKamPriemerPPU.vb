' Žiaden (0), monthly (1) or quarterly (2) choice, with display text.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumKamPriemerPPU
  <Description("Žiaden")> Žiaden = 0
  <Description("Mesačne")> Mesačne = 1
  <Description("Štvrťročne")> Štvrťročne = 2
End Enum
End Namespace
