' Employee record status, valued in steps of ten from 10 to 90: employment, maternity and parental
' leave, three agreement kinds, office holding, custody, and contract. Výstup (exit) is set apart
' at 900. Values 40–60 match the agreement members of enumDruhPracovnehoPomeru.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumEvidencnyStav
  <Description("Pracovný pomer")> Pracovný_pomer = 10
  <Description("Materská dovolenka")> Materská_dovolenka = 20
  <Description("Rodičovská dovolenka")> Rodičovská_dovolenka = 30
  <Description("Dohoda o vykonaní práce")> Dohoda_o_vykonaní_práce = 40
  <Description("Dohoda o pracovnej činnosti")> Dohoda_o_pracovnej_činnosti = 50
  <Description("Dohoda o brigádnickej činnosti študenta")> Dohoda_o_brigádnickej_činnosti_študenta = 60
  <Description("Výkon funkcie")> Výkon_funkcie = 70
  <Description("Väzba odňatie slovody")> Väzba_odňatie_slovody = 80
  <Description("Zmluva")> Zmluva = 90
  <Description("Výstup")> Výstup = 900
End Enum
End Namespace
