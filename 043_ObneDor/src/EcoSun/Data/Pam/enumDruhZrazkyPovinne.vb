' Mandatory deduction kinds valued 0–5: current and arrears maintenance for minor and adult
' children, then other priority and non-priority claims. Current maintenance for a minor child is
' 0, the default.
Imports System.ComponentModel
Namespace EcoSun.Data.Pam
Public Enum enumDruhZrazkyPovinne
  <Description("Bežné výživné na maloleté dieťa")> Bežné_výživné_na_maloleté_dieťa = 0
  <Description("Bežné výživné na plnoleté dieťa")> Bežné_výživné_na_plnoleté_dieťa = 1
  <Description("Dlžné výživné na maloleté dieťa")> Dlžné_výživné_na_maloleté_dieťa = 2
  <Description("Dlžné výživné na plnoleté dieťa")> Dlžné_výživné_na_plnoleté_dieťa = 3
  <Description("Ostatné prednostné pohľadávky")> Ostatné_prednostné_pohľadávky = 4
  <Description("Neprednostné pohľadávky")> Neprednostné_pohľadávky = 5
End Enum
End Namespace
