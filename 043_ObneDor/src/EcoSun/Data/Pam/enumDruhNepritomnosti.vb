' Absence kinds for attendance records. Each Description ends with the member's own value in
' brackets, for example Riadna_dovolenka is 1009 and shows [1009]. Every member also carries an
' OrderByValueAttribute number; these run 0–37 in declaration order and are independent of the
' enum values, which are scattered and unsorted. Adding a member therefore needs three consistent
' pieces: an unused value, the same value in the bracket, and the next order number.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Public Enum enumDruhNepritomnosti
  ''' <summary>
  ''' Order numbers start at 0 here and rise by one per line; inserting a member in the middle means
  ''' renumbering every later attribute to keep the sequence unbroken.
  ''' </summary>
  <Description("Riadna dovolenka [1009]")> <OrderByValueAttribute(0)> Riadna_dovolenka = 1009
  <Description("Pracovné voľno s náhradou [1010]")> <OrderByValueAttribute(1)> Pracovné_voľno_s_náhradou = 1010
  ''' <summary>
  ''' Nemoc is 0, so an unassigned enumDruhNepritomnosti variable reads as Nemoc rather than as an
  ''' unset value.
  ''' </summary>
  <Description("Nemoc [0]")> <OrderByValueAttribute(2)> Nemoc = 0
  <Description("Ošetrovné 14d [514]")> <OrderByValueAttribute(3)> Ošetrovné14d = 514
  <Description("Ošetrovné 90d [590]")> <OrderByValueAttribute(4)> Ošetrovné90d = 590
  <Description("Ošetrovne bez obmedzenia [2046]")> <OrderByValueAttribute(5)> Ošetrovné_bez_obmedzenia = 2046
  <Description("Nepracovný úraz [2]")> <OrderByValueAttribute(6)> Nepracovný_úraz = 2
  <Description("Pracovný úraz [3]")> <OrderByValueAttribute(7)> Pracovný_úraz = 3
  <Description("Materské [4]")> <OrderByValueAttribute(8)> Materské = 4
  <Description("Rodičovská dovolenka [5]")> <OrderByValueAttribute(9)> Rodičovská_dovolenka = 5
  <Description("Otcovské - materské [3009]")> <OrderByValueAttribute(10)> Otcovské_materské = 3009
  <Description("Otcovské - materské bez nároku na dávku [3010]")> <OrderByValueAttribute(11)> Otcovské_materské_bezDavky = 3010
  <Description("Nemoc bez náhrady príjmu [7]")> <OrderByValueAttribute(12)> Nemoc_BezNP = 7
  <Description("Nemoc krátenie náhrady príjmu [707]")> <OrderByValueAttribute(13)> Nemoc_Kratenie_NP = 707
  <Description("PV s náhradou nesledované [1016]")> <OrderByValueAttribute(14)> PV_s_náhradou_nesledované = 1016
  <Description("PV odbory a zamestnanecká rada [1019]")> <OrderByValueAttribute(15)> PV_odbory_a_zamestnanecká_rada = 1019
  <Description("Pracovné voľno bez náhrady [1017]")> <OrderByValueAttribute(16)> Pracovné_voľno_bez_náhrady = 1017
  <Description("Sprevádzanie člena rodiny [1018]")> <OrderByValueAttribute(17)> Sprevádzanie_člena_rodiny = 1018
  <Description("Náhradné voľno [1011]")> <OrderByValueAttribute(18)> Náhradné_voľno = 1011
  <Description("Náhradné voľno bez náhrady [211]")> <OrderByValueAttribute(19)> Náhradné_voľno_bez_náhrady = 211
  <Description("Školské voľno [1012]")> <OrderByValueAttribute(20)> Školské_voľno = 1012
  <Description("Kĺzavé voľno [1013]")> <OrderByValueAttribute(21)> Kĺzavé_voľno = 1013
  <Description("Neplatené voľno [1014]")> <OrderByValueAttribute(22)> Neplatené_voľno = 1014
  <Description("Absencia [1015]")> <OrderByValueAttribute(23)> Absencia = 1015
  <Description("Absencia bez krátenia dovolenky [17]")> <OrderByValueAttribute(24)> Absencia_bez_krátenia_dovolenky = 17
  <Description("Absencia krátenie dovolenky 2 dni [18]")> <OrderByValueAttribute(25)> Absencia_krátenie_dovolenky_2_dni = 18
  <Description("Nariadené voľno 60 percent zamestnávateľom [1026]")> <OrderByValueAttribute(26)> Nariadené_voľno_60_percent_zamestnávateľom = 1026
  <Description("Nariadené voľno 80% zamestnávateľom [2026]")> <OrderByValueAttribute(27)> Nariadené_voľno_80_percent_zamestnávateľom = 2026
  <Description("Nariadené voľno 100% zamestnávateľom [2036]")> <OrderByValueAttribute(28)> Nariadené_voľno_100_percent_zamestnávateľom = 2036
  <Description("Prekážky v práci 80-100% (Kurzarbeit) [4046]")> <OrderByValueAttribute(29)> Nariadené_voľno_KurzArbeit_zamestnávateľom = 4046
  <Description("Prekážky v práci 80% (Kurzarbeit) [4050]")> <OrderByValueAttribute(30)> Nariadené_voľno_KurzArbeit80_zamestnávateľom = 4050
  <Description("Poveternostné vplyvy [36]")> <OrderByValueAttribute(31)> Poveternostné_vplyvy = 36
  <Description("Štrajk [1086]")> <OrderByValueAttribute(32)> Štrajk = 1086
  <Description("Výkon funkcie [61]")> <OrderByValueAttribute(33)> Výkon_funkcie = 61
  <Description("Väzba a odňatie slobody [221]")> <OrderByValueAttribute(34)> Väzba_a_odňatie_slobody = 221
  <Description("Zánik podporného obdobia [72]")> <OrderByValueAttribute(35)> Zánik_podporného_obdobia = 72
  ''' <summary>
  ''' Ošetrovné has the smallest non-zero value, 1, yet sits near the end of the ordering at 36,
  ''' which shows that order numbers do not follow values.
  ''' </summary>
  <Description("Ošetrovné - platné do 31.03.2021 [1]")> <OrderByValueAttribute(36)> Ošetrovné = 1

  ''' <summary>
  ''' Služobná_cesta holds the highest order number, 37, so the next member added would take 38.
  ''' </summary>
  <Description("Služobná cesta (FP) [900]")> <OrderByValueAttribute(37)> Služobná_cesta = 900

End Enum
End Namespace
