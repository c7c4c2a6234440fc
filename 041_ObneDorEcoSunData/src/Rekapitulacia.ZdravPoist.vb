' Written from its callers (VypocetRekapitulacieMiezd: a health-insurance row of the payroll summary
' carries its insurer and the insurer's code, which is part of the row's key).
Namespace Global.ObneDor.EcoSun.Data.Pam

  Partial Public Structure Rekapitulacia
    Public Property ZdravPoist As tZdravPoistovna
    Public Property ZdravPoistKod As String
  End Structure

End Namespace
