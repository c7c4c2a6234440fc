' Payroll item groups: base, hourly, overtime, on-call and other wages, personal and management
' allowances, premiums, bonuses and compensation groups, each with Slovak display text. Values
' climb in declaration order in steps of 50 from 1000 to 2800, leaving 1050, 1100 and 2100 unused.
' A new group can take one of those gaps or a value above 2800 without disturbing existing values.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumPolozkovaSkupina
  <Description("Základná mzda")> Základná_mzda = 1000 'JZD
  <Description("Hodinová mzda")> Hodinová_mzda = 1150 'kvota v mesiaci
  <Description("Nadčasová mzda")> Načasová_mzda = 1200
  <Description("Mzda za neaktívnu poh.")> Neaktivna_pohotovost = 1250
  <Description("Mzda za pohotovosť na prac.")> Pohotovosť_mzda = 1300
  <Description("Mzda za pohotovosť mimo prac.")> Pohotovosť_mimo_prac_mzda = 1350
  <Description("Naturálna mzda")> Naturálna_mzda = 1400 'jednotlive polozky
  <Description("Ostatná mzda")> Ostatná_mzda = 1450
  <Description("Osobné ohodnotenie")> Osobné_ohodnotenie = 1500
  <Description("Príplatky osobné")> Príplatky_osobné = 1550
  <Description("Príplatky za riadenie")> Príplatky_riadenie = 1600
  <Description("Priplatky osobitné")> Príplatky_osobitné = 1650
  <Description("Príplatky za zmennosť")> Priplatky_zmennosť = 1700
  <Description("Príplatok za rozvoj a kredit")> Priplatky_rozvoj_kredit = 1750
  <Description("Výkonnostný príplatok")> Príplatok_výkonnostný = 1800

  ''' <summary>
  ''' Overtime, Saturday, Sunday and night premiums form a consecutive block at 1850–2000.
  ''' </summary>
  <Description("Príplatok za nadčas")> Príplatok_nadčas = 1850
  <Description("Príplatok za So")> Príplatok_So = 1900
  <Description("Príplatok za Ne")> Príplatok_Ne = 1950
  <Description("Príplatok za nočné")> Príplatok_noc = 2000

  ''' <summary>
  ''' 2100 is skipped between the holiday premium (2050) and the hardship premium (2150).
  ''' </summary>
  <Description("Príplatok za sviatok")> Príplatok_sviatok = 2050
  <Description("Príplatok za sťažené prostr.")> Príplatok_stažené = 2150
  <Description("Príplatok ostatný")> Príplatok_ostatný = 2200
  <Description("Prémie")> Prémie = 2250
  <Description("Odmeny")> Odmeny = 2300
  <Description("Jubileá")> Jubileá = 2350
  <Description("Fond vedúceho")> Fond_vedúceho = 2400
  <Description("Ostatné")> Ostatné = 2450
  <Description("Krúžky")> Krúžky = 2500
  ''' <summary>
  ''' From Dovolenka to Ostatné_náhrady (2550–2800), the groups cover compensation for leave, public
  ''' holidays, training, and personal or employer-side obstacles to work.
  ''' </summary>
  <Description("Dovolenka")> Dovolenka = 2550
  <Description("Sviatok")> Sviatok = 2600
  <Description("Školenie")> Školenie = 2650
  <Description("Osobné prekážky")> Osobné_prekazky = 2700
  <Description("Prekážky zamestnávateľ")> Prekážky_zamestnavatel = 2750
  <Description("Ostatné náhrady")> Ostatné_náhrady = 2800
End Enum
End Namespace
