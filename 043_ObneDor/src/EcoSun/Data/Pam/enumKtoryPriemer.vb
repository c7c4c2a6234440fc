' Which average or rate applies: Žiaden (0), PPU average, annual coefficient, hourly rate, M003
' tariff rate or entered rate, valued 10–50.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumKtoryPriemer
  <Description("Žiaden")> Žiaden = 0
  <Description("Priemer PPU")> Priemer_PPU = 10
  <Description("Ročný koeficient")> Ročný_koeficient = 20
  <Description("Hodinová sadzba")> Hodinová_sadzba = 30
  <Description("Tarifná sadzba M003")> Tarifná_sadzba_M003 = 40
  <Description("Zadaná sadzba")> Zadaná_sadzba = 50
End Enum
End Namespace
