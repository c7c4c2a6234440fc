Imports System.ComponentModel
Namespace EcoSun.Data.Pam
''' <summary>
''' Základné is 0, so an unset field reads as Základné.
''' </summary>
Public Enum enumSadzbyPoistneho
  <Description("Základné")> Základné = 0
  <Description("Znížené")> Znížené = 10
End Enum
End Namespace
