' Eight funds numbered implicitly 0–7, so reordering members changes their values.
Namespace EcoSun.Data.Pam
Public Enum enumFondSP
  Nemocenské
  Starobné
  Invalidné
  VNezamestnanosti
  Úrazové
  Garančné
  RezervnýFond
  FinPodpora
End Enum
End Namespace
