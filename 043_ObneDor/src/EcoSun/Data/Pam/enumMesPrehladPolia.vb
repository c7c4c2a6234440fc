' Monthly statement fields. The 32 members use every value from 0 to 31 exactly once, but
' declaration order differs from numeric order; for example, RocneZuctovanie is 2 and I_r2 is 3.
' The next free value is 32.
Namespace EcoSun.Data.Pam
Public Enum enumMesPrehladPolia
  I_r0 = 0
  I_r1 = 1
  RocneZuctovanie = 2
  I_r2 = 3
  I_r3 = 4
  I_r4 = 5
  I_r5 = 6
  I_r6 = 7
  I_r7 = 8
  I_r8 = 9
  II_A = 10
  II_B = 11
  II_C = 12
  II_D = 13
  II_E = 14
  II_F = 15
  DoNasledMesiaca = 18
  DBvMesiaci = 19
  DBdoNaslMesiaca = 20
  PreplatokDanBonus = 16
  VratitBonus = 23
  ZPvMesiaci = 21
  ZPdoNaslMesiaca = 22
  PreplatokZamPremia = 17
  VratitPremiu = 24
  UrokyVMesiaci = 28
  UrokyDoNaslMesiaca = 27
  PreplatokDBUroky = 25
  VratitBonusNaUroky = 26
  I_r1aMesiacRok = 29
  I_r1a = 30
  I_r8Par40 = 31
End Enum
End Namespace
